' A child window of the LanbeRen MDI parent that declares its buttons, lists, text boxes and
' labels and the running totals and flags its other parts work with. Two shared fields track
' instances: m_vb6FormDefInstance holds a default instance set during construction, while
' frmInstance backs Instance(), which reuses the open form or creates a new one. The private
' constructor builds the controls, attaches the form to the MDI parent and shows both windows, so
' creating an instance also displays it.
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form

    Public WithEvents BotonExportacionSIJP As System.Windows.Forms.Button
    Public WithEvents BotonHijoSueldo As System.Windows.Forms.Button
    Public WithEvents BotonLibro As System.Windows.Forms.Button
    Public WithEvents ListaSueldo As System.Windows.Forms.ListBox
    Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
    Public WithEvents TextoLiqInvisible As System.Windows.Forms.TextBox
    Public WithEvents CheckConfirmada As CheckBox
        Public WithEvents TextoFechaPeriodo As TextBox
        Public WithEvents TextoFecha As TextBox
        Public WithEvents BotonEliminar As Button
        Public WithEvents TextoLiqNeto As TextBox
        Public WithEvents TextoLiqDeduccion As TextBox
        Public WithEvents TextoLiqAdicional As TextBox
        Public WithEvents TextoLiqBruto As TextBox
        Public WithEvents BotonCalculo As Button
        Public WithEvents BotonEliminarConcepto As Button
        Public WithEvents TextoInvisible As TextBox
        Public WithEvents BotonAdicion As Button
        Public WithEvents BotonModificar As Button
        Public WithEvents TextoHistorico As TextBox
        Public WithEvents TextoNeto As TextBox
        Public WithEvents TextoDeduccion As TextBox
        Public WithEvents EtiquetaDeduccion As Label
        Public WithEvents EtiquetaNeto As Label
        Public WithEvents ListaEmpleado As ListBox
        Public WithEvents TextoBruto As TextBox
        Public WithEvents TextoAdicional As TextBox
        Public WithEvents EtiquetaHistorico As Label
        Public WithEvents EtiquetaInvisible As Label

	Public ToolTip1 As ToolTip

	Private Shared m_vb6FormDefInstance As ISueldos
	Private Shared m_InitializingDefInstance As Boolean

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Private Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' While this flag is set, the form under construction becomes the default instance,
            ' whether or not it is the start-up form.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' If the reflection lookup throws, the empty Catch swallows it and the default
                ' instance stays unset, so construction still continues.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If

                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The parent is assigned before Me.Show, so the form opens as an MDI child and the parent
        ' window is displayed first.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

	'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Shared frmInstance As ISueldos = Nothing

    ''' <summary>
    ''' The only public way to get the form, because the constructor is private.
    ''' </summary>
    Public Shared Function Instance() As ISueldos

        ' A closed form is disposed, so after the user closes the window, the next call builds a
        ' fresh instance instead of returning the dead one.
        If frmInstance Is Nothing OrElse frmInstance.IsDisposed() Then
            frmInstance = New ISueldos()
        End If

        ' An instance that is already open is raised above the other child windows rather than
        ' opened again.
        frmInstance.BringToFront()

        Return frmInstance
    End Function
#End Region

    Dim CantidadHojas As Integer
    Dim CambioInterno As Boolean
    Dim ResultadoFormulaCondicional As Boolean
    ''' <summary>
    ''' These Single totals live per instance and keep their values across uses of the same open
    ''' form.
    ''' </summary>
    Dim TotalInvisible As Single
    Dim TotalBruto As Single
    Dim TotalAdicional As Single
    Dim TotalDeduccion As Single
    Dim ResultadoFormula As Single
    Dim ResultadoFuncion As Single
    Dim CalculoCampo As Boolean

    Dim InformacionImpresion As String
End Class
