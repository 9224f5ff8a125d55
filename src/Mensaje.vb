''' <summary>
''' Informs the user, on load, that the program will start in Demo mode and shows a contact email.
''' Clicking that email label asks the Windows shell to open a mailto: link for it. The Accept
''' button closes the form.
''' </summary>
Public Class Mensaje

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Const SW_SHOW As Short = 5
    Private Declare Function ShellExecute Lib "shell32.dll" _
            Alias "ShellExecuteA" (ByVal hWnd As Integer, _
            ByVal lpOperation As String, ByVal lpFile As String, _
            ByVal lpParameters As String, ByVal lpDirectory As String, _
            ByVal nShowCmd As Integer) As Integer

    Private Sub EtiquetaEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaEmail.Click

        On Error Resume Next

        ' ShellExecute returns a value above 32 on success, so 32 or less means the shell could
        ' not open the link.
        Dim Resultado As Integer = ShellExecute(Me.Handle.ToInt32, "open", "mailto:" & EtiquetaEmail.Text, Nothing, vbNullString, SW_SHOW)
        ' Err is also checked because Resume Next swallows call failures. When only the return
        ' code fails, Err.Description is empty.
        If Err.Number <> 0 OrElse Resultado <= 32 Then MsgBox("No es posible realizar el enlace con el correo electrónico.   Error : " & Err.Description, vbCritical)

        ' Restores normal error handling for the rest of the form.
        On Error GoTo 0

    End Sub

    Private Sub Mensaje_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Icono.SubIconGenerico(Image3, "LanbeRen400")

        EtiquetaMensaje.Text = Variable.LeyendaExpiro & ". El programa se iniciará en estado Demo. Para poder seguir usando LanbeRen en estado Profesional debe contactarse a:"
    End Sub


    Private Sub BotonAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonAceptar.Click
        Me.Close()
    End Sub
End Class
