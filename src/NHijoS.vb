' Adds one child record to the Hijos table for the employee chosen on MHijoS, under the salary
' file selected on ISueldos. On load it reads that salary file's Descripcion row and uses its four
' document captions as the labels of the option buttons. On register it opens Hijos, Empleado and
' Descripcion, then reads the rows from TTablaSueldo, TTablaSueldo2 and TTablaSueldo3, builds the
' new row, saves it with BDTablaSueldo.Update and refreshes the list on MHijoS. Edits set
' DatosNoGuardados, and the Closing handler checks it to offer saving before the window closes.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class NHijoS
    Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()
        ' The first instance becomes the default only when DefInstance is creating it (the flag is
        ' set) or when this form is the program's entry form. Later instances made with New leave
        ' the stored default unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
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
        ' Wired by hand rather than with Handles, so each KeyUp in the birth date box passes the
        ' box and its key code to Operacion.SubCondicionFecha.
        AddHandler TextoNacimientoHijo.KeyUp, AddressOf TextoNacimientoHijo_KeyUp
    End Sub
    Private Shared m_vb6FormDefInstance As NHijoS
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Builds a new form when none exists or the previous one was disposed, for example after
    ''' Close. The flag is set around New so the constructor stores that instance as the default.
    ''' </summary>
    Public Shared Property DefInstance() As NHijoS
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New NHijoS()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As NHijoS)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    ''' <summary>
    ''' Set to True by typing and option changes, and cleared on load and after a successful save;
    ''' the Closing handler reads it.
    ''' </summary>
    Dim DatosNoGuardados As Boolean
    Private Sub BotonRegistrarHijo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarHijo.Click
        Dim TRegistroSueldo As DataRow
        Dim TRegistroSueldo2 As DataRow
        Dim TRegistroSueldo3 As DataRow

        ' The child's name is the only field checked before saving.
        If TextoNombreHijo.Text = "" Then
            MsgBox("Faltan datos requeridos.", 16)
        Else
            LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
            ' From here on, each failure only sets Err. The code tests it after opening the
            ' tables, after reading the employee row, after filling the new row and after the
            ' save.
            On Error Resume Next
            SubAbrirTablaBDSueldo("SELECT * FROM Hijos")
            ' The Legajo is the text before the first space, searched from position 2. For "125
            ' GARCIA", InStr gives 4, Left gives "125 " and Val gives 125. Single quotes in the
            ' salary name are doubled to keep the SQL literal valid.
            SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo FROM Empleado WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Val(Microsoft.VisualBasic.Left(MHijoS.DefInstance.CombinadaEmpleado.Text, InStr(2, MHijoS.DefInstance.CombinadaEmpleado.Text, " "))))
            SubAbrirTablaBDSueldo3("SELECT NombreSueldo, DocEmpleado1, DocEmpleado2, DocEmpleado3, DocEmpleado4 FROM Descripcion WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")
            If FunErrorADONET() = True Then
                Exit Sub
            End If
            TRegistroSueldo2 = TTablaSueldo2.Rows(0)
            ' When the Empleado query returns no row, Rows(0) raises an error that Resume Next
            ' turns into a nonzero Err, reported as employee not found.
            If Err.Number Then
                MsgBox("El empleado seleccionado no puede ser encontrado.", 16)
            Else
                TRegistroSueldo = TTablaSueldo.NewRow
                TRegistroSueldo2 = TTablaSueldo2.Rows(0)
                TRegistroSueldo3 = TTablaSueldo3.Rows(0)
                TRegistroSueldo("NombreSueldo") = ISueldos.DefInstance.ListaSueldo.Text
                TRegistroSueldo("Legajo") = Val(Microsoft.VisualBasic.Left(MHijoS.DefInstance.CombinadaEmpleado.Text, InStr(2, MHijoS.DefInstance.CombinadaEmpleado.Text, " ")))
                TRegistroSueldo("ApellidoNombreHijo") = TextoNombreHijo.Text
                ' The checked option picks which Descripcion caption is stored as DocumentoHijo.
                ' LE maps to DocEmpleado4 and LC to DocEmpleado3, matching how Load labels those
                ' buttons. If no option is checked, the column is not assigned.
                If OpcionDNIHijo.Checked = True Then TRegistroSueldo("DocumentoHijo") = TRegistroSueldo3("DocEmpleado1").ToString
                If OpcionCIHijo.Checked = True Then TRegistroSueldo("DocumentoHijo") = TRegistroSueldo3("DocEmpleado2").ToString
                If OpcionLEHijo.Checked = True Then TRegistroSueldo("DocumentoHijo") = TRegistroSueldo3("DocEmpleado4").ToString
                If OpcionLCHijo.Checked = True Then TRegistroSueldo("DocumentoHijo") = TRegistroSueldo3("DocEmpleado3").ToString
                TRegistroSueldo("NumeroHijo") = TextoNumeroHijo.Text
                ' The date is only assigned when typed. A value the column cannot take sets Err,
                ' which the next test reports.
                If TextoNacimientoHijo.Text <> "" Then TRegistroSueldo("NacimientoHijo") = TextoNacimientoHijo.Text
                If Err.Number Then
                    MsgBox("Los datos no son correctos.   Error : " & [Err].Description, 16)
                Else
                    TTablaSueldo.Rows.Add(TRegistroSueldo)
                    ' AcceptChanges runs after Update, so the added row is marked unchanged only
                    ' once the adapter has written it.
                    BDTablaSueldo.Update(TTablaSueldo)
                    TTablaSueldo.AcceptChanges()
                    If Err.Number Then
                        MsgBox("Los datos no pueden ser registrados.   Error : " & [Err].Description, 16)
                    Else
                        If BorrarDatoNuevoRegistro = True Then
                            SubLimpiarTexto()
                        End If
                        ' Cleared before Close so the Closing handler does not ask again. MHijoS
                        ' is then refreshed by calling its selection handler directly.
                        DatosNoGuardados = False
                        MHijoS.DefInstance.CombinadaEmpleado_SelectedIndexChanged(eventSender, eventArgs)
                        Me.Close()
                    End If
                End If
            End If
            On Error GoTo 0
            LanbeRen.DefInstance.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub BotonRegistrarHijo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarHijo.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Hint for the button, shown in the first panel of the main form's status bar.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
    End Sub
    Private Sub NHijoS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim TRegistroSueldo As DataRow

        SubIconSalir(Image2)
        SubIconRegistrar(Image3)
        DatosNoGuardados = False
        NHijoS.DefInstance.Text = "Nuevo hijo" & "   " & "Sueldo : " & ISueldos.DefInstance.ListaSueldo.Text
        EtiquetaEmpleado.Text = "Empleado seleccionado (R) : " & MHijoS.DefInstance.CombinadaEmpleado.Text
        On Error Resume Next
        ' Load fills TTablaSueldo from Descripcion and labels the four options from its first row.
        ' Errors stay suppressed until the first row has been taken.
        SubAbrirTablaBDSueldo("SELECT NombreSueldo, DocEmpleado1, DocEmpleado2, DocEmpleado3, DocEmpleado4 FROM Descripcion WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")
        TRegistroSueldo = TTablaSueldo.Rows(0)
        If FunErrorADONET() = True Then
            Exit Sub
        End If
        On Error GoTo 0
        OpcionDNIHijo.Text = TRegistroSueldo("DocEmpleado1").ToString
        OpcionCIHijo.Text = TRegistroSueldo("DocEmpleado2").ToString
        OpcionLCHijo.Text = TRegistroSueldo("DocEmpleado3").ToString
        OpcionLEHijo.Text = TRegistroSueldo("DocEmpleado4").ToString
    End Sub
    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub
    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub
    Private Sub NHijoS_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub
    Private Sub OpcionCIHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionCIHijo.CheckedChanged
        ' Late-bound Checked works because Option Strict is Off. Only the option becoming checked
        ' marks a change, because unchecking the previous option fires this event too.
        If eventSender.Checked Then DatosNoGuardados = True
    End Sub
    Private Sub OpcionDNIHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionDNIHijo.CheckedChanged
        If eventSender.Checked Then DatosNoGuardados = True
    End Sub
    Private Sub OpcionLCHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionLCHijo.CheckedChanged
        If eventSender.Checked Then DatosNoGuardados = True
    End Sub
    Private Sub OpcionLEHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionLEHijo.CheckedChanged
        If eventSender.Checked Then DatosNoGuardados = True
    End Sub
    Private Sub TextoNombreHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreHijo.KeyPress
        ' Passes the key to SubMayuscula, then marks a change even when the key leaves the text
        ' the same.
        SubMayuscula(eventArgs)
        DatosNoGuardados = True
    End Sub
    Private Sub TextoNumeroHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNumeroHijo.KeyPress
        ' Only a character with code 0 is suppressed; every other key reaches the box.
        Dim KeyAscii As Short = Microsoft.VisualBasic.Asc(eventArgs.KeyChar)
        DatosNoGuardados = True
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub NHijoS_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        If DatosNoGuardados = True Then
            ' 36 is Yes/No buttons with a question icon. On Yes the save runs and this close is
            ' cancelled; a successful save has already cleared the flag and called Close again,
            ' and that second close proceeds. On No the form closes without saving.
            If MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", 36) = vbYes Then
                BotonRegistrarHijo_Click(BotonRegistrarHijo, New System.EventArgs())
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub DiseñoHijo_MouseMove(sender As Object, e As MouseEventArgs) Handles DiseñoHijo.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub
    Private Sub SubLimpiarTexto()
        ' Clears only the text boxes placed directly inside DiseñoHijo, then TextoNumeroHijo
        ' explicitly.
        For Each c As Control In Me.DiseñoHijo.Controls
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        TextoNumeroHijo.Text = ""
    End Sub
    Private Sub TextoNacimientoHijo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Passes the box and the released key code to Operacion.SubCondicionFecha.
        Call Operacion.SubCondicionFecha(TextoNacimientoHijo, e.KeyCode)
    End Sub
End Class
