Partial Class CEmpleado

    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Friend WithEvents BotonListadoP As System.Windows.Forms.Button
    Friend WithEvents BotonListadoE As System.Windows.Forms.Button
    Friend WithEvents BotonListadoF As System.Windows.Forms.Button
    Friend WithEvents PrintDocumentoF As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentoE As System.Drawing.Printing.PrintDocument
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Friend WithEvents BotonConfigF As System.Windows.Forms.Button
    Friend WithEvents BotonConfigE As System.Windows.Forms.Button
    Friend WithEvents CheckPrevisualizarP As System.Windows.Forms.CheckBox
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Friend WithEvents CheckPrevisualizarE As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPrevisualizarF As System.Windows.Forms.CheckBox
    Friend WithEvents TablaHijos As System.Windows.Forms.ListView
    Friend WithEvents TablaConceptoActual As System.Windows.Forms.ListView
    Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
    Public WithEvents CombinadaEmpleado As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaApellido As System.Windows.Forms.Label
    Public WithEvents EtiquetaDomicilio As System.Windows.Forms.Label
    Public WithEvents EtiquetaLocalidad As System.Windows.Forms.Label
    Public WithEvents EtiquetaCP As System.Windows.Forms.Label
    Public WithEvents EtiquetaProvincia As System.Windows.Forms.Label
    Public WithEvents EtiquetaTelefono As System.Windows.Forms.Label
    Dim lvwColumnSorter As ListViewColumnSorter
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region

    Private Shared m_vb6FormDefInstance As CEmpleado
    Private Shared m_InitializingDefInstance As Boolean
    Private InformacionImpresion As String
    Private Const SW_SHOW As Short = 5

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
        lvwColumnSorter = New ListViewColumnSorter()
        TablaHijos.ListViewItemSorter = lvwColumnSorter
        lvwColumnSorter = New ListViewColumnSorter()
        TablaConceptoActual.ListViewItemSorter = lvwColumnSorter
        MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
End Class
