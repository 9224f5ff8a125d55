' Declares the controls and startup logic of LSueldos, a child window holding option buttons,
' check boxes, list boxes, a list view, a progress bar, a print document and buttons, most
' declared WithEvents so handlers can bind to them with Handles. The constructor may record itself
' as the shared default instance, builds the controls, and attaches the window to the MDI parent
' LanbeRen.DefInstance before showing both. DefInstance creates a new window lazily whenever the
' stored one is missing or disposed. While doing so it sets m_InitializingDefInstance, which tells
' the constructor to store the instance being built as the default.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports ADODB
Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first instance becomes the default, so later instances made with New leave the
		' stored default untouched.
		If m_vb6FormDefInstance Is Nothing Then
			' This flag is true only while the DefInstance getter is constructing the window, so
			' that window is stored directly.
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception raised while inspecting the entry point is swallowed, which leaves
				' the default unset.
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
        ' Reading LanbeRen.DefInstance may itself create the parent window. Because Show is called
        ' in the constructor, building this form opens it at once inside the parent, so
        ' DefInstance always hands back a window that has already been shown.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
	End Sub
	''form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' The component container is released only on explicit disposal, not on the finalizer
		' path.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents OpcionTabla As System.Windows.Forms.RadioButton
    Public WithEvents OpcionTotal As System.Windows.Forms.RadioButton
    Public WithEvents OpcionEmpleado As System.Windows.Forms.RadioButton
    Public WithEvents OpcionSueldo As System.Windows.Forms.RadioButton
    Public WithEvents CheckDatoEmpleado As System.Windows.Forms.CheckBox
    Public WithEvents CheckTotal As System.Windows.Forms.CheckBox
    Public WithEvents CheckDescripcion As System.Windows.Forms.CheckBox
    Public WithEvents DisenoOpcion As System.Windows.Forms.GroupBox
    Public WithEvents ListaSueldo As System.Windows.Forms.ListBox
    Public WithEvents DisenoSueldos As System.Windows.Forms.GroupBox
    Public WithEvents OpcionRetencion As System.Windows.Forms.RadioButton
    Public WithEvents OpcionExenta As System.Windows.Forms.RadioButton
    Public WithEvents OpcionDeduccion As System.Windows.Forms.RadioButton
    Public WithEvents OpcionInvisible As System.Windows.Forms.RadioButton
    Public WithEvents DisenoTipo As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents ListaConcepto As System.Windows.Forms.ListBox
    Public WithEvents OpcionNoseleccionConcepto As System.Windows.Forms.RadioButton
    Public WithEvents OpcionSeleccionConcepto As System.Windows.Forms.RadioButton
    Public WithEvents DisenoConcepto As System.Windows.Forms.GroupBox
    Public WithEvents ListaEmpleado As System.Windows.Forms.ListBox
    Public WithEvents disenoEmpleado As System.Windows.Forms.GroupBox
    Public WithEvents BotonImprimirLista As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
    Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
    Friend WithEvents DisenoExcel As System.Windows.Forms.GroupBox
    Friend WithEvents TablaExportacion As System.Windows.Forms.ListView
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Public WithEvents BotonExportarExcel As System.Windows.Forms.Button
    Public WithEvents Imagen3 As System.Windows.Forms.PictureBox
    Public WithEvents OpcionCentro As System.Windows.Forms.RadioButton
#End Region
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As LSueldos
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As LSueldos
        Get
            ' Thanks to the IsDisposed check, reading DefInstance after the window is closed
            ' yields a fresh, newly shown window instead of a disposed one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New LSueldos
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As LSueldos)
            ' Assigning Nothing here makes the next read create a new window.
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
	Private InformacionImpresion As String
End Class
