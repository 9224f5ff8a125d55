Partial Friend Class MEmpleado
    Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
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

        'Add any initialization after the InitializeComponent() call
        lvwColumnSorter = New ListViewColumnSorter
        'Asigna un ordenador a la lista
        Me.TablaCampo.ListViewItemSorter = lvwColumnSorter
        Me.TablaConceptoActual.ListViewItemSorter = lvwColumnSorter
        Me.TablaConceptoDisponible.ListViewItemSorter = lvwColumnSorter

        MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents CombinadaEmpleado As System.Windows.Forms.ComboBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
    Public WithEvents EtiquetaCivil As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacionalidad As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormatoNacimiento As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacimiento As System.Windows.Forms.Label
    Public WithEvents EtiquetaTelefono As System.Windows.Forms.Label
    Public WithEvents EtiquetaProvincia As System.Windows.Forms.Label
    Public WithEvents EtiquetaCP As System.Windows.Forms.Label
    Public WithEvents EtiquetaLocalidad As System.Windows.Forms.Label
    Public WithEvents EtiquetaDomicilio As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents EtiquetaApellido As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmail As System.Windows.Forms.Label
    Public WithEvents CombinadaCivil As System.Windows.Forms.ComboBox
    Public WithEvents TextoNacionalidad As System.Windows.Forms.TextBox
    Public WithEvents TextoNacimiento As System.Windows.Forms.TextBox
    Public WithEvents TextoTelefono As System.Windows.Forms.TextBox
    Public WithEvents TextoCP As System.Windows.Forms.TextBox
    Public WithEvents TextoLocalidad As System.Windows.Forms.TextBox
    Public WithEvents TextoDomicilio As System.Windows.Forms.TextBox
    Public WithEvents _OpcionEmpleado_0 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionEmpleado_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionEmpleado_2 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionEmpleado_3 As System.Windows.Forms.RadioButton
    Public WithEvents TextoNumero As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNumero As System.Windows.Forms.Label
    Public WithEvents EtiquetaTipoDocumento As System.Windows.Forms.Label
    Public WithEvents DiseñoDocumento As System.Windows.Forms.GroupBox
    Public WithEvents TextoApellido As System.Windows.Forms.TextBox
    Public WithEvents TextoNombre As System.Windows.Forms.TextBox
    Public WithEvents TextoEmail As System.Windows.Forms.TextBox
    Public WithEvents CombinadaProvincia As System.Windows.Forms.ComboBox
    Public WithEvents _OrejaEmpleado_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents TextoEgreso As System.Windows.Forms.TextBox
    Public WithEvents CombinadaTurno As System.Windows.Forms.ComboBox
    Public WithEvents TextoSector As System.Windows.Forms.TextBox
    Public WithEvents TextoSindicato As System.Windows.Forms.TextBox
    Public WithEvents CombinadaCategoria As System.Windows.Forms.ComboBox
    Public WithEvents TextoObra As System.Windows.Forms.TextBox
    Public WithEvents TextoCUIL As System.Windows.Forms.TextBox
    Public WithEvents TextoAFJP As System.Windows.Forms.TextBox
    Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
End Class
