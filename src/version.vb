' Shows an about dialog whose labels are filled on load from application metadata (company,
' product, version), from the program state held in the shared Variable module, and from fixed
' contact text. Clicking an email label or a link label passes a mailto or web address to the
' Windows shell, which opens the default mail client or browser. DefInstance keeps one shared form
' instance, created on demand, so other code can show it without holding its own reference.
Option Strict Off
Option Explicit On
Friend Class version
	Inherits System.Windows.Forms.Form

    ' ---------------------------------------------------------------------------------------------------------------- ' 
    ' DESCRIPCION:
    ' Formulario de informacion de la version del software.
    ' ---------------------------------------------------------------------------------------------------------------- ' 

    Private Shared m_vb6FormDefInstance As version
    ''' <summary>
    ''' Set only while DefInstance builds a new form, so the constructor knows to register that
    ''' object as the shared instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' ShellExecute and ShellExecute2 map to the same ANSI shell entry point and are declared with
    ''' identical parameters.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Const SW_SHOW As Short = 5

    Private Declare Function GetActiveWindow Lib "user32" () As Integer
    Private Declare Function ShellExecute2 Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'MODULO  : VERSION
	'FECHA   : 16/04/2011
	'OBJETIVO: Informar acerca de la versión actual de
	'          LanbeRen y derechos reservados
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

	Public Sub New()
		MyBase.New()
		' Only the first form created can become the shared instance; any later instance built
		' directly with New stays independent.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' EntryPoint is Nothing when the assembly has no entry point, so reading
				' DeclaringType would throw; the empty Catch then leaves no shared instance.
				Try
					'Para el formulario de inicio, la primera instancia creada es la instancia predeterminada.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'Llamada requerida por el Diseñador de Windows Forms.
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As version
		Get
			' A form that was shown modelessly and closed is disposed, so it is replaced by a
			' fresh form rather than returned.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New version()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As version)
			' Assigning Nothing makes the next Get build a new form.
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub aceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles aceptar.Click
		Close()
	End Sub

    Private Sub EtiquetaEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EtiquetaEmail.Click
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'MODULO  : EtiquetaEmail_Click
        'FECHA   : 16/04/2011
        'OBJETIVO: Enlace con correo electrónico
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim Dato As String

        ' EtiquetaEmail is a control array, so this one handler serves both address labels and
        ' looks up which one raised the click.
        Dim Index As Short = EtiquetaEmail.GetIndex(eventSender)
        On Error Resume Next
        Dim Resultado As Integer = ShellExecute(Me.Handle.ToInt32, "open", "mailto:" & EtiquetaEmail(Index).Text, vbNullChar, vbNullChar, SW_SHOW)
        ' ShellExecute returns a value of 32 or less on failure, for example when no mail client
        ' is registered for mailto; in that case no exception is raised and Err.Description may be
        ' empty.
        If Err.Number <> 0 OrElse Resultado <= 32 Then
            Dato = MsgBox("No es posible realizar el enlace con el correo electrónico.   Error : " & Err.Description, MsgBoxStyle.Critical)
        End If
        ' Restores normal error handling so later errors in the method are no longer ignored.
        On Error GoTo 0

    End Sub

    Public Sub EtiquetaURL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EtiquetaURL.Click
        On Error Resume Next
        Dim tmp5 As String
        Dim tmp2 As String
        Dim tmp3 As String
        ' The active window's handle is passed to the shell as the owner window.
        tmp5 = GetActiveWindow
        Dim tmp4 As String = "Open"
        tmp3 = "http://www.orbisoft.example"
        tmp2 = ""
        ' A show command of 1 opens the browser window normally; the result is not checked and any
        ' error is ignored under Resume Next.
        tmp5 = ShellExecute2(tmp5, tmp4, tmp3, tmp2, CStr(0), 1)

        On Error GoTo 0
    End Sub

    Private Sub version_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'MODULO  : Form_Load
        'FECHA   : 16/04/2011
        'OBJETIVO: Carga de inicio del formulario de acerca de...
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        EtiquetaEmpresa.Text = System.Windows.Forms.Application.CompanyName
        EtiquetaPrograma.Text = System.Windows.Forms.Application.ProductName

        ' In evaluation mode the state text gets a test-mode suffix, for example the state
        ' followed by " modo prueba".
        If Variable.Evaluacion = True Then
            EtiquetaEstado.Text = "Estado actual : " & Variable.EstadoPrograma & " modo prueba"
        Else
            EtiquetaEstado.Text = "Estado actual : " & Variable.EstadoPrograma
        End If

        EtiquetaCopy.Text = "Copyright 2010 TelteRix®"
        ' ProductVersion comes from the assembly's version attributes, so it changes with the
        ' build rather than with this form.
        EtiquetaVersion.Text = " Versión " & System.Windows.Forms.Application.ProductVersion

        EtiquetaNombre.Text = "Ing. Juan Pérez"
        EtiquetaTelefono.Text = "Tel. : +54 +11 +15-0000-0000"
        EtiquetaEmail(0).Text = "info@orbisoft.example"
        EtiquetaEmail(1).Text = "jperez@correo.example"
        EtiquetaURL.Text = "http://www.orbisoft.example"
        EtiquetaURLVentaTec.Text = "Sistema VentaTec de Gestión"

        EtiquetaDerecho.Text = "Reservados todos los derechos"
        EtiquetaLugar.Text = "Buenos Aires - Argentina"

    End Sub

    Private Sub EtiquetaURLVentaTec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiquetaURLVentaTec.Click
        On Error Resume Next
        Dim tmp5 As String
        Dim tmp2 As String
        Dim tmp3 As String
        tmp5 = GetActiveWindow
        Dim tmp4 As String = "Open"
        tmp3 = "http://www.orbisoft.example/ventatec.htm"
        tmp2 = ""
        ' Same shell call as the main link, but it opens the product page address.
        tmp5 = ShellExecute2(tmp5, tmp4, tmp3, tmp2, CStr(0), 1)

        On Error GoTo 0
    End Sub
End Class
