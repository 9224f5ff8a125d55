Option Strict Off
Option Explicit On
Imports OleDb
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Asks for a numeric code of up to four digits and checks it against a value stored in the
''' database. Digits come from an indexed button array, or from key presses that SubCondicionClave
''' lets through, and build up in TextoClave. On accept, the shared BDConfiguracion adapter loads
''' the Configuracion table into TConfiguracion, and the stored Clave is compared with the square of
''' the entry minus 257. A match sets the shared ClaveAcceso flag, which Load resets to False, so
''' callers read it after the form closes. DefInstance keeps one reusable default instance and
''' rebuilds it once the previous one is disposed.
''' </summary>
Friend Class IClave
    Inherits System.Windows.Forms.Form

#Region "Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()
        ' Only the first instance becomes the default: either one built by DefInstance, or one
        ' whose type declares the entry point. Errors from that lookup are swallowed.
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
    End Sub

#End Region

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As IClave
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As IClave
        Get
            ' A closed form is disposed, so a new one is built, and the flag lets the constructor
            ' register it.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New IClave()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As IClave)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub BotonAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonAceptar.Click

        If TextoClave.Text = "" Then
            MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        ' Errors while opening and filling are held back until FunErrorADONET decides whether to
        ' abandon the check.
        On Error Resume Next
        BDConfiguracion = New OleDbDataAdapter("SELECT * FROM Configuracion", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=<database-password>")
        ' The builder makes update, insert and delete commands with bracket-quoted names, so the
        ' shared adapter can later write changes back.
        Dim ConstructorComandosProteger As New OleDbCommandBuilder(BDConfiguracion)
        ConstructorComandosProteger.QuotePrefix = "["
        ConstructorComandosProteger.QuoteSuffix = "]"
        BDConfiguracion.UpdateCommand = ConstructorComandosProteger.GetUpdateCommand
        BDConfiguracion.InsertCommand = ConstructorComandosProteger.GetInsertCommand
        BDConfiguracion.DeleteCommand = ConstructorComandosProteger.GetDeleteCommand
        TConfiguracion = New DataTable
        BDConfiguracion.Fill(TConfiguracion)
        ' Only the first configuration row is consulted.
        Dim RConfiguracion As DataRow = TConfiguracion.Rows(0)
        If FunErrorADONET() Then Exit Sub
        On Error GoTo 0
        ' Example: entering 12 gives 12^2 - 257 = -113, and access needs the stored Clave to equal
        ' that.
        If CDbl(RConfiguracion.Item("Clave").ToString) = (CDbl(TextoClave.Text) ^ 2) - 257 Then
            ClaveAcceso = True
        Else
            MsgBox("La clave no es correcta.", MsgBoxStyle.Critical)
        End If
        LanbeRen.DefInstance.Cursor = Cursors.Default
        ' Closes on both outcomes, and callers then check ClaveAcceso.
        Me.Close()

    End Sub
    Private Sub BotonCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCancelar.Click

        Me.Close()

    End Sub

    Private Sub BotonNumero_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonNumero.Click
        Dim Indice As Short = BotonNumero.GetIndex(eventSender)

        ' Caps entry at four digits, and each button's array index is the digit appended.
        If Len(TextoClave.Text) < 4 Then
            TextoClave.Text = TextoClave.Text & Indice
        End If

    End Sub

    Private Sub IClave_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ClaveAcceso = False
        SubIconRegistrar(Image2)
        SubIconSalir(Image3)
        Me.Show()
        TextoClave.Focus()

    End Sub

    Private Sub TextoClave_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoClave.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        SubCondicionClave(KeyAscii)
        ' SubCondicionClave sets KeyAscii to zero to reject a key, and marking it handled keeps it
        ' out of the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub IClave_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Clearing the entry means a reused default instance does not show the last code.
        TextoClave.Text = ""
    End Sub

End Class
