Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Module Operacion

    ''' <summary>
    ''' Shown when the user tries to type into a read-only formula box; both
    ''' SubCondicionNumeroConDecimal and SubCondicionVentanaEcuacion use it so the message stays the
    ''' same in both places.
    ''' </summary>
    Private Const LeyendaNoEditarEcuacion As String = "Para modificar este valor, presione el botón correspondiente para editar la ecuación."
    ''' <summary>
    ''' Caption used by every MessageBox that the arithmetic and comparison evaluators show.
    ''' </summary>
    Private Const LeyendaTituloError As String = "Error en ecuación"
    ''' <summary>
    ''' Generic prefix for evaluator failures that SubCalculoSigno cannot name more precisely; the
    ''' original expression is appended to it.
    ''' </summary>
    Private Const LeyendaError As String = "Existe un error en la ecuación : "

    ''' <summary>
    ''' Copy of the expression as it was received, kept so error messages show the user's text after
    ''' ExpresionAccess has been rewritten in place. SubInterpreteEcuacion and
    ''' SubCalculoEcuacionCondicional overwrite it, so during a comparison the messages show
    ''' whichever side is being evaluated.
    ''' </summary>
    Private ExpresionAccessOriginal As String
    ''' <summary>
    ''' Win32 call that writes the Windows directory into the caller's buffer and returns the number
    ''' of characters written, or 0 on failure.
    ''' </summary>
    Private Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer

    ''' <summary>
    ''' Checks an 11-digit tax number (CUIT) with hyphens allowed anywhere. The first ten digits are
    ''' weighted 5,4,3,2,7,6,5,4,3,2 and the last digit by 1, and the number is valid when the total
    ''' divides by 11. For example, if the first ten digits weigh 148, a final 6 gives 154 = 14*11
    ''' and is accepted, while a final 7 gives 155 and is rejected.
    ''' </summary>
    Public Function FnCUITValido(ByVal Numero As String) As Boolean

        ' Hyphens are removed before the numeric and length tests, so the formatted and the plain
        ' forms of the same number give the same result.
        Numero = Numero.Replace("-", "")

        ' A non-numeric string goes straight to the False branch without reaching the digit
        ' arithmetic.
        If IsNumeric(Numero) Then
            ' Exactly 11 characters must remain after removing hyphens; shorter or longer numbers
            ' are rejected before any Substring call could go out of range.
            If Numero.Length <> 11 Then
                FnCUITValido = False
                Exit Function
            End If

            Dim Suma As Integer
            Suma = 0

            Suma = Suma + CInt(Numero.Substring(0, 1)) * 5
            Suma = Suma + CInt(Numero.Substring(1, 1)) * 4
            Suma = Suma + CInt(Numero.Substring(2, 1)) * 3
            Suma = Suma + CInt(Numero.Substring(3, 1)) * 2
            Suma = Suma + CInt(Numero.Substring(4, 1)) * 7
            Suma = Suma + CInt(Numero.Substring(5, 1)) * 6
            Suma = Suma + CInt(Numero.Substring(6, 1)) * 5
            Suma = Suma + CInt(Numero.Substring(7, 1)) * 4
            Suma = Suma + CInt(Numero.Substring(8, 1)) * 3
            Suma = Suma + CInt(Numero.Substring(9, 1)) * 2
            Suma = Suma + CInt(Numero.Substring(10, 1)) * 1

            ' The rounded quotient equals the exact quotient only when Suma divides by 11, which
            ' is the same as testing Suma Mod 11 = 0.
            If Math.Round(Suma / 11, 0) = Suma / 11 Then
                FnCUITValido = True
            Else
                FnCUITValido = False
            End If
        Else
            FnCUITValido = False
            Exit Function
        End If
        Exit Function

    End Function

    ''' <summary>
    ''' Creates the trial start file in the Windows Fonts folder the first time; if the file already
    ''' exists it is left unchanged, so the stored start date is written only once. On Error Resume
    ''' Next means a failed write goes unnoticed here, and FnDiasPrueba will then fail when it opens
    ''' the file.
    ''' </summary>
    Private Sub SubFechaRegistro()

        On Error Resume Next
        ' Opening for Input fails when the file is missing, and that error is what selects the
        ' branch that writes it.
        FileOpen(1, FnPathWin() & "\Fonts\Impact.txt", OpenMode.Input)
        If Err.Number <> 0 Then
            FileOpen(2, FnPathWin() & "\Fonts\Impact.txt", OpenMode.Output)
            ' Splits the text of today's date into day, month and year by position (characters
            ' 1-2, 4-5 and the last four), shifts each part by a fixed amount, and writes the
            ' parts joined together. FnDiasPrueba reads the fields back at the same positions and
            ' reverses the shifts, so the two routines must stay in step.
            PrintLine(2, Trim(Str(Val(Left(Today, 2)) + 136)) & Trim(Str(Val(Mid(Today, 4, 2)) + 10)) & Trim(Str(Val(Right(Today, 4)) * 2 - 262)))
            FileClose(2)
        Else
            ' FileClose with no arguments closes every file opened through FileOpen, including
            ' file 1 opened by the successful test above.
            FileClose()
        End If
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Shows or hides the email and note labels on the main form and stores the state text in
    ''' EstadoPrograma, which SubComunicarEstado later displays.
    ''' </summary>
    Private Sub SubRegistro(ByRef Estado As String, ByRef Condicion As Boolean)

        With Maestro.DefInstance
            .EtiquetaEmail.Visible = Condicion
            .EtiquetaNota.Visible = Condicion
        End With

        EstadoPrograma = Estado

    End Sub

    ''' <summary>
    ''' Decides whether the program runs registered, in a limited trial, or as a demo, using the
    ''' first row of the companies table and of the configuration table. Evaluacion is cleared first
    ''' and is set to True only on the path where the trial is still running.
    ''' </summary>
    Public Sub SubDeterminarEstado(ByRef TEmpresasLocal As DataTable, ByRef TConfiguracionLocal As DataTable)

        Evaluacion = False

        On Error Resume Next
        Dim rempresas, rconfiguracion As DataRow
        ' Rows(0) raises when either table is empty; the error is caught by On Error Resume Next
        ' and handled by the check below.
        rempresas = TEmpresasLocal.Rows(0)
        rconfiguracion = TConfiguracionLocal.Rows(0)
        ' Leaving here keeps Evaluacion False and leaves the form labels and EstadoPrograma as
        ' they were.
        If FunErrorADONET() Then
            Exit Sub
        End If
        On Error GoTo 0

        ' Both registration tests use the same right-hand expression, built from the configuration
        ' row and from the employer's name length and CUIT characters 7-8; only the constant added
        ' on the left differs. So a stored value matches at most one of the two branches. This
        ' first branch also needs Directorio to be "0".
        If Val(rempresas.Item("DocEmpleador").ToString) + 15 = Val(rconfiguracion.Item("DocEmpleado").ToString) * (Len(rempresas.Item("Empleador").ToString) + 13) + Val(Mid(rempresas.Item("CUIT").ToString, 7, 2)) And rempresas.Item("Directorio").ToString = "0" Then

            ' Makes sure the trial start file exists before FnDiasPrueba reads it, because
            ' FnDiasPrueba has no error handling of its own.
            Call SubFechaRegistro()

            ' Zero or fewer days left means the one-month trial has ended, and the program falls
            ' back to the demo state with the labels visible.
            If FnDiasPrueba((Today)) <= 0 Then
                LeyendaExpiro = "ATENCION: Han terminado los 30 días de prueba"
                Dim VentanaMensaje As New Mensaje
                VentanaMensaje.ShowDialog()
                Call SubRegistro("Demo", True)
                Maestro.DefInstance.EtiquetaDiasPrueba.Text = ""
            ElseIf FnDiasPrueba((Today)) > 32 Then
                LeyendaExpiro = "ATENCION: La fecha de registración del software es mayor a la fecha de la PC, evidenciando un error"
                Dim VentanaMensaje As New Mensaje
                VentanaMensaje.ShowDialog()
                Call SubRegistro("Demo", True)
                Maestro.DefInstance.EtiquetaDiasPrueba.Text = ""
            Else
                ' Inside the trial the state text is "Profesional", but Evaluacion is True, so
                ' SubComunicarEstado adds "modo prueba" when it reports the state.
                Call SubRegistro("Profesional", False)
                Evaluacion = True
                ' FnDiasPrueba is called again here, so the file is read a third time to build the
                ' label text.
                Maestro.DefInstance.EtiquetaDiasPrueba.Text = "Restan " & FnDiasPrueba((Today)) & " días de prueba de LanbeRen 2010."
            End If

        ElseIf Val(rempresas.Item("DocEmpleador").ToString) + 48 = Val(rconfiguracion.Item("DocEmpleado").ToString) * (Len(rempresas.Item("Empleador").ToString) + 13) + Val(Mid(rempresas.Item("CUIT").ToString, 7, 2)) Then

            ' Full registration: the labels are hidden and no trial counter is shown.
            Call SubRegistro("Profesional", False)
            Maestro.DefInstance.EtiquetaDiasPrueba.Text = ""

        Else

            Call SubRegistro("Demo", True)
            ' The registration invitation appears only for the company whose Directorio is "0";
            ' other unregistered companies get an empty label.
            If rempresas.Item("Directorio").ToString = "0" Then
                Maestro.DefInstance.EtiquetaDiasPrueba.Text = "Registre gratis LanbeRen 2010 para su prueba por tiempo limitado por única vez, para la empresa raíz."
            Else
                Maestro.DefInstance.EtiquetaDiasPrueba.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reads the first field of the trial start file and reverses the shifts applied by
    ''' SubFechaRegistro to rebuild a day/month/year string. It converts that string to a Date with
    ''' the current culture, adds one calendar month, and returns the number of days from DiaTope to
    ''' that end date. For example, a trial that started on day 10 ends on day 10 of the next month,
    ''' and on day 1 of that month 9 days remain. The function raises if the file is missing.
    ''' </summary>
    Public Function FnDiasPrueba(ByRef DiaTope As Date) As Short

        FileOpen(1, FnPathWin() & "\Fonts\Impact.txt", OpenMode.Input)
        Dim DiasTotal As String
        Input(1, DiasTotal)
        FnDiasPrueba = DateDiff(DateInterval.Day, DiaTope, DateAdd(DateInterval.Month, 1, CType((Trim(Str(Val(Left(DiasTotal, 3)) - 136)) & "/" & Trim(Str(Val(Mid(DiasTotal, 4, 2)) - 10)) & "/" & Trim(Str((Val(Right(DiasTotal, 4)) + 262) / 2))), Date)))
        FileClose()

    End Function

    ''' <summary>
    ''' Returns the Windows folder path. A 260-character buffer filled with NULs is passed to the
    ''' API, and the returned length cuts off the unused part. If the call fails the length is 0 and
    ''' the result is an empty string.
    ''' </summary>
    Public Function FnPathWin() As String

        Dim VarTrabajoParcial As String
        Dim VarTrabajoParcialDos As Integer
        VarTrabajoParcial = New String(Chr(0), 260)
        VarTrabajoParcialDos = GetWindowsDirectory(VarTrabajoParcial, Len(VarTrabajoParcial))
        FnPathWin = Left(VarTrabajoParcial, VarTrabajoParcialDos)

    End Function

    ''' <summary>
    ''' Turns a number written with dot thousands separators and a comma decimal into the
    ''' dot-decimal form that Val reads. First every "." is removed, then every "," becomes ".":
    ''' "1.234,56" becomes "1234,56" and then "1234.56". Doing the steps the other way round would
    ''' delete the decimal point that was just created.
    ''' </summary>
    Public Function FnFormulaNumeroComaPorPunto(ByVal FormulaNumero As String) As String

        Dim NumeroLetra As Integer
        NumeroLetra = InStr(1, FormulaNumero, ".")
        Do While Not NumeroLetra = 0
            FormulaNumero = Left(FormulaNumero, NumeroLetra - 1) + Right(FormulaNumero, Len(FormulaNumero) - NumeroLetra)
            NumeroLetra = InStr(1, FormulaNumero, ".")
        Loop

        NumeroLetra = InStr(1, FormulaNumero, ",")
        Do While Not NumeroLetra = 0
            FormulaNumero = Left(FormulaNumero, NumeroLetra - 1) + "." + Right(FormulaNumero, Len(FormulaNumero) - NumeroLetra)
            NumeroLetra = InStr(1, FormulaNumero, ",")
        Loop

        FnFormulaNumeroComaPorPunto = FormulaNumero

    End Function

    ''' <summary>
    ''' Sets ResolucionMinima from the primary screen size and optionally warns when the screen is
    ''' smaller than 800x600. The flag is True only when the screen is not smaller than 800x600 but
    ''' one side is exactly 800 or 600. For example, 800x600 and 800x1024 give True, 1024x768 gives
    ''' False, and 640x480 gives False with the warning when Cartel is set.
    ''' </summary>
    Public Sub SubResolucion(Optional ByRef Cartel As Boolean = False)

        ' Converting pixels to twips and dividing by twips-per-pixel gives the pixel count back,
        ' using integer division.
        Dim Screen_width As Short = PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) \ TwipsPerPixelX()
        Dim Screen_height As Short = PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) \ TwipsPerPixelY()

        If Screen_width < 800 Or Screen_height < 600 Then
            If Cartel Then
                ' Style 16 is the critical-error icon with an OK button; the same style is used
                ' for the validation messages throughout this module.
                MsgBox("ATENCION: La resolución de pantalla es menor a 800x600." & vbCrLf & vbCrLf & "El programa está diseñado para una resolución, al menos, de 800x600. Por favor, para un funcionamiento óptimo cambie la resolución al valor citado.", 16)
            End If
            ResolucionMinima = False
        ElseIf Screen_width = 800 Or Screen_height = 600 Then
            ResolucionMinima = True
        Else
            ResolucionMinima = False
        End If

    End Sub

    ''' <summary>
    ''' Returns True, after telling the user, when the menu item at index 12 under top menu 2 is
    ''' disabled. That disabled state is read as the Compactar window being open, so the caller
    ''' should not open the requested window. The menu indexes must match the menu layout of the
    ''' LanbeRen form.
    ''' </summary>
    Public Function FnRestriccionVentanaCompactar(ByRef NombreVentana As String) As Boolean

        If LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(12).Enabled = False Then
            MsgBox("Si la ventana Compactar bases de datos está abierta, no es posible ingresar a la ventana " & NombreVentana & ".", 16)
            FnRestriccionVentanaCompactar = True
        Else
            FnRestriccionVentanaCompactar = False
        End If

    End Function

    ''' <summary>
    ''' Same check as FnRestriccionVentanaCompactar, but for the item at index 6, which stands for
    ''' the Empresa window being open.
    ''' </summary>
    Public Function FnRestriccionVentana(ByRef NombreVentana As String) As Boolean

        If LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(6).Enabled = False Then
            MsgBox("Si la ventana Empresa está abierta, no es posible ingresar a la ventana " & NombreVentana & ".", 16)
            FnRestriccionVentana = True
        Else
            FnRestriccionVentana = False
        End If

    End Function

    ''' <summary>
    ''' Blocks other windows while the shared BloqueoTabla flag says a payroll run is in progress;
    ''' returns True when the caller must not continue.
    ''' </summary>
    Public Function FnRestriccionVentanaGSueldos(ByRef NombreVentana As String) As Boolean

        If BloqueoTabla = True Then
            MsgBox("Si una liquidación de sueldos está en curso, no es posible ingresar a la ventana " & NombreVentana & ".", 16)
            FnRestriccionVentanaGSueldos = True
        Else
            FnRestriccionVentanaGSueldos = False
        End If

    End Function

    ''' <summary>
    ''' Filters key codes typed into a formula box. It allows backspace, enter and escape, the
    ''' character range 40 to 62 (parentheses, arithmetic signs, comma, dot, digits, colon,
    ''' semicolon and the comparison signs), and a fixed set of letters and square brackets. Any
    ''' other code shows a message and sets the ByRef code to False, which converts to 0, so a
    ''' caller that writes the code back into its key event drops the character.
    ''' </summary>
    Public Sub SubCondicionEcuacion(ByRef CodigoTecla As Short)

        Select Case CodigoTecla

            Case 8, 13, 27, 40 To 62, 65, 69, 77, 80, 83, 91, 93, 97, 101, 109, 112, 115
                ' An allowed dot may still be replaced with a comma by SubCambioPuntoPorComa when
                ' CambiarPunto is set.
                Call SubCambioPuntoPorComa(CodigoTecla)

            Case Else
                MsgBox("Recuerde que los caracteres permitidos son los numéricos, aritméticos y lógicos. Si desea ingresar una función o concepto, seleccionelo y haga doble click de las listas correspondientes.", 16)
                CodigoTecla = False

        End Select

    End Sub

    ''' <summary>
    ''' Blocks double quotes, "#" and "|" anywhere in a concept name, and a space at the start. "32
    ''' And (SelectionStart = 0)" is a bitwise And with a Boolean (-1 or 0), so the case value is 32
    ''' only while the caret is at position 0 and is 0 otherwise. Other keys fall through with the
    ''' code unchanged.
    ''' </summary>
    Public Sub SubCondicionNombreConcepto(ByRef ControlTexto As System.Windows.Forms.TextBox, ByRef CodigoTecla As Short)

        Select Case CodigoTecla

            Case 35, 34, 124, 32 And ControlTexto.SelectionStart = 0
                MsgBox("No está permitido ingresar comillas, el simbolo ""|"", numeral, ni espacios iniciales.", 16)
                CodigoTecla = False

        End Select

    End Sub

    ''' <summary>
    ''' Filters key codes for a date box and inserts the "/" separators automatically. A key outside
    ''' the allowed list is removed after the fact: the character just before the caret is cut out
    ''' and the caret moves to the end, so this routine must run after the character has been
    ''' inserted.
    ''' </summary>
    Public Sub SubCondicionFecha(ByRef ControlTexto As System.Windows.Forms.TextBox, ByRef CodigoTecla As Short)

        With ControlTexto

            Select Case CodigoTecla

                Case 8, 9, 13, 16 To 20, 33 To 46, 48 To 57, 92, 93, 96 To 105, 144, 145

                Case Else
                    MsgBox("Recuerde que los caracteres permitidos son solo numéricos." & Chr(13) & "La barra se genera automáticamente.", 16)
                    On Error Resume Next
                    ' Removes the character at 1-based position SelectionStart, which is the one
                    ' just typed. When the caret is at 0, Left raises and On Error Resume Next
                    ' skips the edit.
                    ControlTexto.Text = Left(ControlTexto.Text, .SelectionStart - 1) + Right(ControlTexto.Text, Len(ControlTexto.Text) - .SelectionStart)
                    .SelectionStart = Len(ControlTexto.Text)
                    On Error GoTo 0
                    Exit Sub

            End Select

            ' Backspace (8) and code 45 do not add a separator, so deleting back past a "/" does
            ' not bring it back at once.
            If Not CodigoTecla = 8 And Not CodigoTecla = 45 Then
                ' When the caret is at the end of a 2- or 5-character text, a "/" is added, so
                ' typing "12" gives "12/" and then "12/05" gives "12/05/".
                If .SelectionStart = 2 And Len(ControlTexto.Text) = 2 Or .SelectionStart = 5 And Len(ControlTexto.Text) = 5 Then
                    ControlTexto.Text = ControlTexto.Text & "/"
                    .SelectionStart = Len(ControlTexto.Text)
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Allows only digits, enter, backspace and escape in a key field; any other code is set to 0
    ''' after the message.
    ''' </summary>
    Public Sub SubCondicionClave(ByRef CodigoTecla As Short)

        Select Case CodigoTecla

            Case 48 To 57, 13, 8, 27

            Case Else
                MsgBox("Recuerde que los caracteres permitidos son solo numéricos.", 16)
                CodigoTecla = False

        End Select

    End Sub

    ''' <summary>
    ''' Filters key codes for a decimal number box; read-only boxes only show
    ''' LeyendaNoEditarEcuacion. The first Case uses bitwise And with a Boolean: "44 And (no comma
    ''' yet)" equals 44 only when the text has no comma, and equals 0 otherwise. So a second comma
    ''' falls to Case Else. The dot is allowed once, counted as a dot when CambiarPunto is off and
    ''' as a comma when it is on, because in that mode the dot is turned into a comma.
    ''' </summary>
    Public Sub SubCondicionNumeroConDecimal(ByRef ControlTexto As System.Windows.Forms.TextBox, ByRef CodigoTecla As Short)

        If Not CType(ControlTexto, System.Windows.Forms.TextBox).ReadOnly Then

            Select Case CodigoTecla

                Case 44 And InStr(ControlTexto.Text, ",") = 0, 46 And (InStr(ControlTexto.Text, ".") = 0 And Not CambiarPunto Or InStr(ControlTexto.Text, ",") = 0 And CambiarPunto)
                    ' Sends the dot to SubCambioPuntoPorComa so that, in comma mode, it is
                    ' replaced by a comma key press.
                    Call SubCambioPuntoPorComa(CodigoTecla)

                Case 48 To 57, 13, 8, 27
                    Call SubCambioPuntoPorComa(CodigoTecla)

                Case Else
                    MsgBox("Recuerde que los caracteres permitidos son solo numéricos Reales.", 16)
                    CodigoTecla = False

            End Select
        Else
            MsgBox(LeyendaNoEditarEcuacion, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        End If

    End Sub

    Public Sub SubCondicionVentanaEcuacion()
        MsgBox(LeyendaNoEditarEcuacion, MsgBoxStyle.OkOnly + vbExclamation)
    End Sub


    ''' <summary>
    ''' Allows only digits, enter, backspace and escape in an integer field; the code is an Integer
    ''' here, unlike the Short used by the other filters.
    ''' </summary>
    Public Sub SubCondicionNumeroEntero(ByRef ControlTexto As System.Windows.Forms.TextBox, ByRef CodigoTecla As Integer)

        Select Case CodigoTecla

            Case 48 To 57, 13, 8, 27

            Case Else
                MsgBox("Recuerde que los caracteres permitidos son solo numéricos Enteros.", 16)
                CodigoTecla = False

        End Select

    End Sub

    ''' <summary>
    ''' When the shared Mayuscula flag is set, a lowercase a-z key press is marked handled and its
    ''' uppercase form is sent again through SendKeys. The resent letter is outside a-z, so it is
    ''' not converted a second time. Letters outside a-z, such as accented ones, pass through
    ''' unchanged.
    ''' </summary>
    Public Sub SubMayuscula(ByVal Letra As System.Windows.Forms.KeyPressEventArgs)

        If Mayuscula = True Then
            If Letra.KeyChar >= "a"c And Letra.KeyChar <= "z"c Then
                Letra.Handled = True
                System.Windows.Forms.SendKeys.Send(StrConv(Letra.KeyChar.ToString, VbStrConv.Uppercase))
            End If
        End If

    End Sub

    ''' <summary>
    ''' When CambiarPunto is on, a "." key code is cleared and a "," is sent instead. The sent comma
    ''' arrives as a new key press and goes through the same filter as code 44.
    ''' </summary>
    Private Sub SubCambioPuntoPorComa(ByRef CodigoTecla As Short)
        If CambiarPunto And CodigoTecla = 46 Then
            CodigoTecla = False
            System.Windows.Forms.SendKeys.Send(",")
        End If
    End Sub

    ''' <summary>
    ''' Checks a formula without a condition. Comparison signs are rejected first, then
    ''' SubVerificarVariableFuncion replaces every variable and function with 32, and finally the
    ''' interpreter parses the arithmetic. FormulaValor is ByVal and the numeric result stays in a
    ''' local variable, so the only output is Cancelar and the messages shown.
    ''' </summary>
    Private Sub SubEvaluacionFormula(ByRef ControlListaConcepto As System.Windows.Forms.ListBox, ByVal FormulaValor As String)

        If InStr(FormulaValor, "<") <> 0 Or InStr(FormulaValor, ">") <> 0 Or InStr(FormulaValor, "=") <> 0 Then
            MsgBox("Existe un operador lógico no válido.", 16)
            Cancelar = True
            Exit Sub
        End If

        Call SubVerificarVariableFuncion(ControlListaConcepto, FormulaValor)
        ' Stops before the interpreter, which would otherwise report quotes or brackets left in
        ' the text as a second error.
        If Cancelar Then Exit Sub

        Dim FormulaValorFloat As Single = 0
        Call SubInterpreteEcuacion(FormulaValor, FormulaValorFloat)

    End Sub

    ''' <summary>
    ''' Repeatedly takes the first function (text starting with "#") or, if there is none, the first
    ''' quoted name. It checks that token's syntax or that it exists in ControlListaConcepto, and
    ''' replaces it with "32", so that after the loop only numbers and signs remain. Any failure
    ''' shows a message, sets Cancelar and exits, leaving FormulaValor partly replaced.
    ''' </summary>
    Private Sub SubVerificarVariableFuncion(ByRef ControlListaConcepto As System.Windows.Forms.ListBox, ByRef FormulaValor As String)

        Dim CuentaCiclos As Short
        Dim CuentaCiclos2 As Short
        Dim NumeroLetra As Integer
        Dim FinComilla As Integer
        Dim NombreComilla As String
        Dim ExisteVariable As Boolean
        Dim Variable As String
        CuentaCiclos = 0
        Do
            If InStr(FormulaValor, """") <> 0 Or InStr(FormulaValor, "#") <> 0 Then

                If InStr(FormulaValor, "#") <> 0 Then

                    ' A "#" function takes priority over a quoted variable on each pass, even when
                    ' the quote appears earlier in the text.
                    NumeroLetra = InStr(FormulaValor, "#")

                    On Error Resume Next
                    ' A "#" function ends at the first ']"]'. Without one, or when Mid raises, it is
                    ' reported as bad syntax.
                    NombreComilla = Mid(FormulaValor, NumeroLetra, InStr(FormulaValor, "]""]") - NumeroLetra + 3)
                    If Err.Number <> 0 OrElse InStr(FormulaValor, "]""]") = 0 Then
                        MsgBox("No es válida la sintaxis de :   " & FormulaValor, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    On Error GoTo 0

                Else

                    ' A quoted variable needs a closing quote after the opening one; InStr returns
                    ' a position, and any non-zero position is treated as True.
                    NumeroLetra = InStr(FormulaValor, """")
                    If InStr(NumeroLetra + 1, FormulaValor, """") Then
                        FinComilla = InStr(NumeroLetra + 1, FormulaValor, """")
                    Else
                        MsgBox("No existe la una de las comillas en la ecuación " & FormulaValor, 16)
                        Cancelar = True
                        Exit Sub
                    End If

                    ' A quoted name that is not at the very start must follow "(", "+", "-", "*"
                    ' or "/", so 2"x" is rejected while 2*"x" is accepted.
                    If Not NumeroLetra = 1 Then
                        If Not Mid(FormulaValor, NumeroLetra - 1, 1) = "(" And Not Mid(FormulaValor, NumeroLetra - 1, 1) = "+" And Not Mid(FormulaValor, NumeroLetra - 1, 1) = "-" And Not Mid(FormulaValor, NumeroLetra - 1, 1) = "*" And Not Mid(FormulaValor, NumeroLetra - 1, 1) = "/" Then
                            MsgBox("En la ecuación " & FormulaValor & " falta un signo aritmético.", 16)
                            Cancelar = True
                            Exit Sub
                        End If
                    End If

                    ' Right(FormulaValor, FinComilla) has length FinComilla, so the length passed
                    ' to Mid is FinComilla - NumeroLetra - 1, which is the text between the
                    ' quotes. For 2*"abc", NumeroLetra is 3, FinComilla is 7 and the result is
                    ' abc.
                    NombreComilla = Mid(FormulaValor, NumeroLetra + 1, Len(Right(FormulaValor, FinComilla)) - NumeroLetra - 1)

                End If

                ' #MAYOR and #MENOR must look like #MAYOR["TotalBruto[dd/mm/yyyy:dd/mm/yyyy]"],
                ' where the name starts at character 9, after the opening quote.
                If Mid(NombreComilla, 1, 7) = "#MAYOR[" Or Mid(NombreComilla, 1, 7) = "#MENOR[" Then
                    On Error Resume Next
                    If Not Mid(NombreComilla, 9, 11) = "TotalBruto[" And Not Mid(NombreComilla, 9, 15) = "TotalAdicional[" And Not Mid(NombreComilla, 9, 15) = "TotalDeduccion[" And Not Mid(NombreComilla, 9, 15) = "TotalInvisible[" And Not Mid(NombreComilla, 9, 10) = "TotalNeto[" Then
                        MsgBox("La variable de una de las funciones #MAYOR o #MENOR no es reconocible.", 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    ' Checks the layout by counting back from the end: ]"] closes the token, "/"
                    ' appears at 8 and 11 characters from the end in the second date, ":" at 14,
                    ' and "/" at 19 and 22 in the first date. Both dates must therefore have
                    ' exactly 10 characters.
                    If Not Mid(NombreComilla, Len(NombreComilla) - 2, 3) = "]""]" Or Not Mid(NombreComilla, Len(NombreComilla) - 7, 1) = "/" Or Not Mid(NombreComilla, Len(NombreComilla) - 10, 1) = "/" Or Not Mid(NombreComilla, Len(NombreComilla) - 13, 1) = ":" Or Not Mid(NombreComilla, Len(NombreComilla) - 18, 1) = "/" Or Not Mid(NombreComilla, Len(NombreComilla) - 21, 1) = "/" Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    On Error GoTo 0
                    ' Replaces everything from the "#" up to the first ]"] in the text, which is
                    ' this function, because functions are handled one at a time from the left.
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - InStr(FormulaValor, "]""]") - 2)
                ElseIf Mid(NombreComilla, 1, 8) = "Preaviso" Then
                    ' Preaviso and the functions that follow must be a name, an opening "[" right
                    ' after it, and a closing "]" as the last character. Their arguments are not
                    ' checked here.
                    If Not Mid(NombreComilla, 1, 9) = "Preaviso[" Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 11) = "Integracion" Then
                    If Not Mid(NombreComilla, 1, 12) = "Integracion[" Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 14) = "Indemnizacion[" Then
                    ' Indemnizacion needs two arguments, so a ";" must appear inside the brackets.
                    If Not InStr(NombreComilla, ";") <> 0 Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 16) = "IndemnizacionSAC" Then
                    If Not Mid(NombreComilla, 1, 17) = "IndemnizacionSAC[" Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 16) = "IndemnizacionVAC" Then
                    If Not Mid(NombreComilla, 1, 17) = "IndemnizacionVAC[" Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Or Not InStr(NombreComilla, ";") <> 0 Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 16) = "ProporcionalSAC[" Then
                    If Mid(NombreComilla, Len(NombreComilla), 1) = "]" Then
                        ExisteVariable = False
                        ' The argument is the text between "ProporcionalSAC[" (16 characters) and
                        ' the final "]". It must match a list entry exactly, as in
                        ' ProporcionalSAC[FFijo:Basico].
                        Variable = Mid(NombreComilla, 17, NombreComilla.Length - 17)
                        CuentaCiclos2 = 0
                        Do While ControlListaConcepto.Items.Count <> CuentaCiclos2
                            If CType(ControlListaConcepto, System.Windows.Forms.ListBox).GetItemText(CType(ControlListaConcepto, System.Windows.Forms.ListBox).Items(CuentaCiclos2)) = Variable Then
                                ExisteVariable = True
                                Exit Do
                            End If
                            CuentaCiclos2 = CuentaCiclos2 + 1
                        Loop
                        If Not ExisteVariable Then
                            MsgBox("Una de las variables, números, o caracteres ingresados no es válido.", 16)
                            Cancelar = True
                            Exit Sub
                        End If
                        FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)
                    Else
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If

                ElseIf Mid(NombreComilla, 1, 17) = "ProporcionalSACIn" Then
                    If Not Mid(NombreComilla, 1, 18) = "ProporcionalSACIn[" Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Or Not InStr(NombreComilla, ";") <> 0 Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 12) = "VACOrdinaria" Then
                    If Not Mid(NombreComilla, 1, 13) = "VACOrdinaria[" Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Or Not InStr(NombreComilla, ";") <> 0 Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 15) = "VACProporcional" Then
                    If Not Mid(NombreComilla, 1, 16) = "VACProporcional[" Or Not Mid(NombreComilla, Len(NombreComilla), 1) = "]" Or Not InStr(NombreComilla, ";") <> 0 Then
                        MsgBox("No es válida la sintaxis de :   " & NombreComilla, 16)
                        Cancelar = True
                        On Error GoTo 0 : Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                ElseIf Mid(NombreComilla, 1, 11) = "FechaActual" And (Len(NombreComilla) = 11 Or Len(NombreComilla) = 23) Or Mid(NombreComilla, 1, 10) = "TotalBruto" And (Len(NombreComilla) = 10 Or Len(NombreComilla) = 22) Or Mid(NombreComilla, 1, 14) = "TotalAdicional" And (Len(NombreComilla) = 14 Or Len(NombreComilla) = 26) Or Mid(NombreComilla, 1, 10) = "Antigüedad" And (Len(NombreComilla) = 10 Or Len(NombreComilla) = 22) Or Mid(NombreComilla, 1, 14) = "TotalDeduccion" And (Len(NombreComilla) = 14 Or Len(NombreComilla) = 26) Or Mid(NombreComilla, 1, 14) = "TotalInvisible" And (Len(NombreComilla) = 14 Or Len(NombreComilla) = 26) Or Mid(NombreComilla, 1, 9) = "TotalNeto" And (Len(NombreComilla) = 9 Or Len(NombreComilla) = 21) Then

                    If InStr(NombreComilla, "[") <> 0 Then
                        ' The index must end in "]" and have "/" at 6 and 9 characters from the
                        ' end, the positions of the two slashes in a dd/mm/yyyy-shaped index.
                        If Not (Mid(NombreComilla, Len(NombreComilla), 1) = "]" And Mid(NombreComilla, Len(NombreComilla) - 5, 1) = "/" And Mid(NombreComilla, Len(NombreComilla) - 8, 1) = "/") Then
                            MsgBox("Uno de los índices de variables ingresados no es válido.", 16)
                            Cancelar = True
                            Exit Sub
                        End If
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)

                Else
                    ' Any other quoted text must match a list entry exactly as displayed, such as
                    ' those SubVariablesFormula builds with the FFijo: or FHorario: prefixes.
                    ExisteVariable = False
                    CuentaCiclos2 = 0
                    Do While ControlListaConcepto.Items.Count <> CuentaCiclos2
                        If CType(ControlListaConcepto, System.Windows.Forms.ListBox).GetItemText(CType(ControlListaConcepto, System.Windows.Forms.ListBox).Items(CuentaCiclos2)) = NombreComilla Then
                            ExisteVariable = True
                            Exit Do
                        End If
                        CuentaCiclos2 = CuentaCiclos2 + 1
                    Loop
                    If Not ExisteVariable Then
                        MsgBox("Una de las variables, números, o caracteres ingresados no es válido.", 16)
                        Cancelar = True
                        Exit Sub
                    End If
                    FormulaValor = Left(FormulaValor, NumeroLetra - 1) & "32" & Right(FormulaValor, Len(FormulaValor) - FinComilla)
                End If
                ' Each pass removes one token, so the loop normally ends when none are left; the
                ' count of 500 stops it if a pass ever fails to shorten the formula.
                CuentaCiclos = CuentaCiclos + 1
                If CuentaCiclos >= 500 Then
                    MsgBox("La sintaxis de la ecuación no puede ser interpretada.  Error : El proceso Do:Loop es indefinido", 16)
                    Cancelar = True
                    Exit Do
                End If
            Else
                Exit Do
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Entry point for checking a formula before it is stored. Cancelar is reset first, so after
    ''' the call it reflects only this formula.
    ''' </summary>
    Public Sub SubComputoFormula(ByRef Formula As String, ByRef ListaConcepto As System.Windows.Forms.ListBox)
        'Hay dos procesos :
        '1. Funciones condicionadas : función SI
        '2. No condicionadas : será una ecuación común, donde actuará la función resultado.

        Cancelar = False
        Dim VariableLogicoDos As String
        Dim EstadoFormulaPuntoComa As String
        Dim Punto As Short

        ' Every comma becomes a dot so that Val, which reads only "." as the decimal mark, parses
        ' decimals: "1,5*2" becomes "1.5*2". Semicolons, which separate #SI parts, are not
        ' affected.
        VariableLogicoDos = Formula
        EstadoFormulaPuntoComa = Formula
        Punto = InStr(1, VariableLogicoDos, ",")
        Do While Not Punto = 0
            EstadoFormulaPuntoComa = Left(VariableLogicoDos, Punto - 1) & "." & Right(VariableLogicoDos, Len(VariableLogicoDos) - Punto)
            VariableLogicoDos = EstadoFormulaPuntoComa
            Punto = InStr(1, VariableLogicoDos, ",")
        Loop

        ' A formula that contains #SI anywhere is handled as a conditional.
        ' SubRecursivoCondicional expects the text to start with "#SI[".
        If InStr(EstadoFormulaPuntoComa, "#SI[") <> 0 Then
            Call SubRecursivoCondicional(EstadoFormulaPuntoComa, ListaConcepto)
        Else
            Call SubEvaluacionFormula(ListaConcepto, EstadoFormulaPuntoComa)
        End If

    End Sub

    ''' <summary>
    ''' Handles "#SI[condicion;verdadero;falso]". The condition runs from after "#SI[" to the first
    ''' ";". The true branch runs to the next ";" outside brackets, and the false branch is the
    ''' rest except the final "]". Example: "#SI[a&lt;1;2;3]" gives "a&lt;1", "2" and "3". Either
    ''' branch may start another #SI and is then handled by a nested call.
    ''' </summary>
    Private Sub SubRecursivoCondicional(ByRef Formula As String, ByRef ListaConcepto As System.Windows.Forms.ListBox)

        ' Función recursiva conforme va a ir leyendo las ecuaciones, a modo que las
        ' condiciones tienen 3 posibilidades :  Verdadero, Falso o anidación de otra condición

        On Error Resume Next
        ' The condition is taken from character 5, just after "#SI[", up to the first ";". For
        ' #SI[a<1;2;3], InStr finds ";" at 8 and Mid(Formula, 5, 3) gives a<1. When there is no
        ' ";", the negative length makes Mid raise, and that error is reported.
        Dim Formulapuntoparcial As String
        Formulapuntoparcial = Mid(Formula, 5, InStr(Formula, ";") - 5)

        If Err.Number <> 0 Then
            Cancelar = True
            MsgBox("Existe un error en la ecuación condicional. Lo más probable es que falte algún punto y coma.", 16)
        End If
        On Error GoTo 0

        ' The condition must contain a comparison; its variables are replaced and both sides are
        ' interpreted only to detect errors.
        Call SubEvaluacionFormulaCondicional(ListaConcepto, Formulapuntoparcial)

        Dim ConteoCaracteres As Short
        ' Position of the first character of the true branch: 4 characters for "#SI[", then the
        ' condition, the ";" and one more. In the example 3 + 6 = 9, which points at "2".
        ConteoCaracteres = Len(Formulapuntoparcial) + 6

        On Error Resume Next
        ' The true branch ends at the first ";" at bracket depth 0, counted from that position. A
        ' nested #SI inside the branch raises the depth, so its own semicolons are skipped. In the
        ' example the ";" is at 10, giving the length 10 - 3 - 6 = 1, which is "2".
        Formulapuntoparcial = Mid(Formula, ConteoCaracteres, FnPuntoComaExterno(Formula, Len(Formulapuntoparcial) + 6) - Len(Formulapuntoparcial) - 6)

        If Err.Number <> 0 Then
            Cancelar = True
            MsgBox("Existe un error en la ecuación condicional. Lo más probable es que falte algún punto y coma.", 16)
        End If
        On Error GoTo 0

        ' A branch that contains another #SI is handled by a recursive call. Errors raised inside
        ' it are caught and reported as a nesting error.
        If InStr(Formulapuntoparcial, "#SI[") <> 0 Then

            On Error Resume Next
            Call SubRecursivoCondicional(Formulapuntoparcial, ListaConcepto)

            If Err.Number <> 0 Then
                Cancelar = True
                MsgBox("La ecuación condicional   " & Formula & "   genera un error de anidación. Pruebe simplificando la ecuación.   error : " & Err.Description, 16)
            End If
            On Error GoTo 0
        Else
            Call SubEvaluacionFormula(ListaConcepto, Formulapuntoparcial)
        End If

        ' The false branch starts after the true branch and its ";", and stops one character
        ' before the end to leave out the closing "]". In the example it starts at 9 + 1 + 1 = 11
        ' with length 12 - 11 = 1, which is "3".
        Formulapuntoparcial = Mid(Formula, ConteoCaracteres + Len(Formulapuntoparcial) + 1, Len(Formula) - ConteoCaracteres - Len(Formulapuntoparcial) - 1)

        If InStr(Formulapuntoparcial, "#SI[") <> 0 Then
            On Error Resume Next
            Call SubRecursivoCondicional(Formulapuntoparcial, ListaConcepto)
            If Err.Number <> 0 Then
                Cancelar = True
                MsgBox("La ecuación condicional   " & Formula & "   genera un error de anidación. Pruebe simplificando la ecuación.   error : " & Err.Description, 16)
            End If
            On Error GoTo 0
        Else
            Call SubEvaluacionFormula(ListaConcepto, Formulapuntoparcial)
        End If

    End Sub

    ''' <summary>
    ''' Position of the first ";" from Inicio that is not inside square brackets, or 0 if none.
    ''' </summary>
    Public Function FnPuntoComaExterno(ByVal Texto As String, ByVal Inicio As Integer) As Integer
        ' Nivel counts unclosed "[" seen from Inicio onward. A "]" without a matching "[" makes it
        ' negative, and semicolons are then ignored until the brackets balance again.
        Dim Nivel As Integer = 0
        For Posicion As Integer = Inicio To Len(Texto)
            Select Case Mid(Texto, Posicion, 1)
                Case "["
                    Nivel = Nivel + 1
                Case "]"
                    Nivel = Nivel - 1
                Case ";"
                    If Nivel = 0 Then Return Posicion
            End Select
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Checks the condition part of #SI. It must contain "&lt;", "&gt;" or "=". Its variables are
    ''' replaced with 32 and the comparison is parsed; the Boolean result stays local, so only
    ''' Cancelar and the messages come out.
    ''' </summary>
    Private Sub SubEvaluacionFormulaCondicional(ByRef ListaConcepto As System.Windows.Forms.ListBox, ByVal FormulaValor As String)

        If InStr(FormulaValor, "<") <> 0 Or InStr(FormulaValor, ">") <> 0 Or InStr(FormulaValor, "=") <> 0 Then
            Call SubVerificarVariableFuncion(ListaConcepto, FormulaValor)
            If Cancelar Then Exit Sub
            Dim FormulaValorBoolean As Boolean = False
            Call SubCalculoEcuacionCondicional(FormulaValor, FormulaValorBoolean)
        Else
            MsgBox("No existen Operadores de Comparación en la expresión condicional o es nula", 16)
            Cancelar = True
        End If

    End Sub

    ''' <summary>
    ''' Marks every row of the table as deleted and sends the deletes through the adapter. If Update
    ''' fails, RejectChanges brings the rows back in memory; if it succeeds, AcceptChanges removes
    ''' them from the table.
    ''' </summary>
    Public Sub SubEliminarSueldo(ByRef TTablaEliminar As DataTable, ByRef BDTablaEliminar As OleDb.OleDbDataAdapter)

        Dim CicloInterno As Integer

        On Error Resume Next
        CicloInterno = 0
        Dim FilaVacia As DataRow
        ' Ciclo is not declared in this procedure; it is the shared variable that other routines
        ' here also use as a loop counter.
        For Ciclo = CicloInterno To (TTablaEliminar.Rows.Count - 1)
            FilaVacia = TTablaEliminar.Rows(Ciclo)
            If Err.Number <> 0 Then Exit For
            ' Delete on a row loaded from the database only marks it, so the row indexes stay
            ' valid while the loop continues.
            FilaVacia.Delete()
            If Err.Number <> 0 Then Exit For
        Next
        ' Errors from the marking loop are cleared so that only a failure of Update decides
        ' between rolling back and committing.
        Err.Clear()
        BDTablaEliminar.Update(TTablaEliminar)
        If Err.Number <> 0 Then
            MsgBox("No es posible eliminar los registros de la base de datos.   Error : " & Err.Description, 16)
            TTablaEliminar.RejectChanges()
        Else
            TTablaEliminar.AcceptChanges()
        End If

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Adds one concept row for every employee in SEmpleados, using the employer name from the
    ''' first Empresa row and the given type, value, alternative flag and order. Each row is saved
    ''' on its own, so a failure part-way leaves the earlier inserts in place. Employees whose row
    ''' could not be built or saved are listed in a single message at the end.
    ''' </summary>
    Public Sub SubConceptoAutomatico(ByRef Tipo As String, ByRef NombreConcepto As String, ByRef Valor As String, ByRef AdicionalAlternativo As Boolean, ByRef Orden As Short)

        Dim CiclosNoEncontrados As String

        On Error Resume Next

        CiclosNoEncontrados = ""

        ' The three tables are loaded into the shared pairs 4, 5 and 6, replacing whatever those
        ' pairs held before.
        SubAbrirTablaBD4("SELECT * FROM SEmpleados") 'Archivo Empleados
        SubAbrirTablaBD5("SELECT * FROM SEmpleadosConceptos") 'Archivo Conceptos
        SubAbrirTablaBD6("SELECT * FROM Empresa") 'Archivo Empresa

        If Err.Number <> 0 Then
            MsgBox("No es posible abrir la base de datos para registrar el concepto para cada empleado.   Error : " & Err.Description, 16)
            On Error GoTo 0
            ' Resets the main form cursor, which the caller may have set to a busy cursor before
            ' calling.
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        On Error GoTo 0

        Estado.DefInstance.Show()
        ' DoEvents lets the progress window paint before the loop starts.
        System.Windows.Forms.Application.DoEvents()
        Estado.DefInstance.EtiquetaEstado.Text = "Adjudicando conceptos..."

        On Error Resume Next

        Dim FilaVacia As DataRow
        FilaVacia = TTabla6.Rows(0)

        For Ciclo = 0 To (TTabla4.Rows.Count - 1)

            Dim DatosEmpleados As DataRow

            ' Each pass shows the current employee's file number and name on the progress window.
            DatosEmpleados = TTabla4.Rows(Ciclo)
            Estado.DefInstance.EtiquetaNombre.Text = DatosEmpleados.Item("Legajo").ToString & "  " & DatosEmpleados.Item("Apellido").ToString & " " & DatosEmpleados.Item("Nombre").ToString

            Dim Concepto As DataRow
            Concepto = TTabla5.NewRow()
            Dim ConceptoExistente As DataRow
            ConceptoExistente = TTabla5.Rows(0) 'IMPORTANTE : Es necesario tener referenciado una variable a la tabla que se quiere modificar y otra al DataRow

            Concepto.Item("Empleador") = FilaVacia.Item("Empleador").ToString
            Concepto.Item("Legajo") = DatosEmpleados.Item("Legajo").ToString
            Concepto.Item("Orden") = Orden
            Concepto.Item("Concepto") = NombreConcepto
            Concepto.Item("Categoria") = "Sin Categoría"
            Concepto.Item("Tipo") = Tipo
            Concepto.Item("Valor") = Valor
            Concepto.Item("Alternativo") = AdicionalAlternativo

            ' An error while filling the new row, for example a missing column, adds this employee
            ' to the failure list.
            If Err.Number <> 0 Then
                CiclosNoEncontrados = CiclosNoEncontrados & ",  " & DatosEmpleados.Item("Legajo").ToString & " " & DatosEmpleados.Item("Apellido").ToString & " " & DatosEmpleados.Item("Nombre").ToString
            End If
            TTabla5.Rows.Add(Concepto)
            ' Update is called for each row, so each employee's concept is written to the database
            ' right away; AcceptChanges then marks the row as saved.
            BDTabla5.Update(TTabla5)
            TTabla5.AcceptChanges()
            If Err.Number <> 0 Then
                CiclosNoEncontrados = CiclosNoEncontrados & ",  " & DatosEmpleados.Item("Legajo").ToString & " " & DatosEmpleados.Item("Apellido").ToString & " " & DatosEmpleados.Item("Nombre").ToString
            End If
            ' Clearing the error keeps a failure for one employee from being counted again for the
            ' next one.
            Err.Clear()

            System.Windows.Forms.Application.DoEvents()
            ' The shared Cancelar flag, which can change during DoEvents, ends the loop early.
            If Cancelar = True Then Exit Sub

        Next

        On Error GoTo 0

        Estado.DefInstance.Close()

        If Not CiclosNoEncontrados = "" Then
            ' Substring(3) removes the leading comma and two spaces that come before the first
            ' name in the list.
            MsgBox("El concepto no pudo ser enlazado en los siguientes empleados :   " & CiclosNoEncontrados.Substring(3), 16)
        End If

    End Sub

    ''' <summary>
    ''' Opens the EFormula editor as a modal dialog. Unless the editor set Cancelar, the text box
    ''' receives the shared EcuacionModificada. On cancel, Cancelar is reset here so later checks
    ''' start clean.
    ''' </summary>
    Public Sub SubLlamarEFormula(ByRef ControlTexto As System.Windows.Forms.TextBox)

        Dim Distribucion As EFormula
        Distribucion = EFormula.DefInstance
        Distribucion.ShowDialog()
        If Cancelar = False Then
            ControlTexto.Text = EcuacionModificada
        Else
            Cancelar = False
        End If

    End Sub

    ''' <summary>
    ''' Evaluates an arithmetic expression made of numbers, the signs / * - + and parentheses. It
    ''' repeatedly reduces the innermost pair of parentheses, removes the pair and starts scanning
    ''' again, then reduces what is left. Inside each range SubCalculoSigno applies "/" first, then
    ''' "*", "-" and "+". For example, 2*(3+4) becomes 2*(7), then 2*7, then 14. Errors set Cancelar
    ''' and leave ResultadoFormula unchanged.
    ''' </summary>
    Public Sub SubInterpreteEcuacion(ByRef ExpresionAccess As String, Optional ByRef ResultadoFormula As Single = 0)

        Ciclo = 1
        ExpresionAccessOriginal = ExpresionAccess

        ' Spaces are rejected because the operand scanning in SubCalculoSigno stops at any
        ' character that is not a digit, comma or dot.
        If InStr(ExpresionAccess, " ") <> 0 Then
            MessageBox.Show("Existen espacios en blanco en la ecuación : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cancelar = True
            Exit Sub
        End If

        ' Square brackets here mean a variable or function was not replaced; only parentheses may
        ' group terms.
        If InStr(ExpresionAccess, "[") <> 0 Or InStr(ExpresionAccess, "]") <> 0 Then
            MessageBox.Show("Todos los separadores deben ser paréntesis en la ecuación : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cancelar = True
            Exit Sub
        End If

        ExpresionAccessOriginal = ExpresionAccess

        Dim PosicionSimboloSiguiente2 As String
        Dim PosicionSimboloAbierto As Integer
        Dim PosicionSimboloCerrado As Integer
        Dim CuentaCicloInterno As Short
        Dim DosCeros As Single

        Ciclo = 1

        Do Until Ciclo > Len(ExpresionAccess)

            ' The last "(" seen before the first ")" is remembered, so the pair found is always an
            ' innermost one with no parentheses inside.
            If Mid(ExpresionAccess, Ciclo, 1) = "(" Then PosicionSimboloAbierto = Ciclo

            If Mid(ExpresionAccess, Ciclo, 1) = ")" Then

                PosicionSimboloCerrado = Ciclo

                ' A ")" with no "(" since the last reset means the closing parenthesis has no
                ' partner.
                If PosicionSimboloAbierto = 0 Then
                    MessageBox.Show("Hay un paréntesis de cierre de mas, o falta uno inicial en : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Cancelar = True
                    Exit Sub
                End If

                ' Operators are reduced in the order / * - +; each pass reduces every occurrence
                ' of one sign inside the range, left to right.
                For CuentaCicloInterno = 1 To 4

                    Select Case CuentaCicloInterno

                        Case 1
                            PosicionSimboloSiguiente2 = "/"
                        Case 2
                            PosicionSimboloSiguiente2 = "*"
                        Case 3
                            PosicionSimboloSiguiente2 = "-"
                        Case 4
                            PosicionSimboloSiguiente2 = "+"
                    End Select

                    Call SubCalculoSigno(ExpresionAccess, PosicionSimboloSiguiente2, PosicionSimboloAbierto, PosicionSimboloCerrado, DosCeros)
                    If Cancelar Then Exit Sub

                Next CuentaCicloInterno

                If Not PosicionSimboloAbierto = 1 Then
                    ' A digit, comma or dot just before "(" would mean an implied multiplication,
                    ' as in 2(3), which is not supported.
                    If Asc(Mid(ExpresionAccess, PosicionSimboloAbierto - 1, 1)) >= 48 And Asc(Mid(ExpresionAccess, PosicionSimboloAbierto - 1, 1)) <= 57 Or Asc(Mid(ExpresionAccess, PosicionSimboloAbierto - 1, 1)) = 44 Or Asc(Mid(ExpresionAccess, PosicionSimboloAbierto - 1, 1)) = 46 Then
                        MessageBox.Show("Falta un signo aritmético en : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Cancelar = True
                        Exit Sub
                    End If
                End If

                If Not PosicionSimboloCerrado >= Len(ExpresionAccess) Then
                    If Asc(Mid(ExpresionAccess, PosicionSimboloCerrado + 1, 1)) >= 48 And Asc(Mid(ExpresionAccess, PosicionSimboloCerrado + 1, 1)) <= 57 Or Asc(Mid(ExpresionAccess, PosicionSimboloCerrado + 1, 1)) = 44 Or Asc(Mid(ExpresionAccess, PosicionSimboloCerrado + 1, 1)) = 46 Then
                        MessageBox.Show("Falta un signo aritmético en : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Cancelar = True
                        Exit Sub
                    End If
                End If

                If PosicionSimboloAbierto = 1 Then
                    ' Removes the "(" first; the ")" then sits one position earlier, which is why
                    ' PosicionSimboloCerrado is decreased before it is removed.
                    ExpresionAccess = Right(ExpresionAccess, Len(ExpresionAccess) - 1)
                Else
                    ExpresionAccess = ExpresionAccess.Substring(0, PosicionSimboloAbierto - 1) + ExpresionAccess.Substring(PosicionSimboloAbierto, Len(ExpresionAccess) - PosicionSimboloAbierto)
                End If
                PosicionSimboloCerrado = PosicionSimboloCerrado - 1

                If PosicionSimboloCerrado = Len(ExpresionAccess) Then
                    ExpresionAccess = ExpresionAccess.Substring(0, PosicionSimboloCerrado - 1)
                Else
                    ExpresionAccess = ExpresionAccess.Substring(0, PosicionSimboloCerrado - 1) + ExpresionAccess.Substring(PosicionSimboloCerrado, Len(ExpresionAccess) - PosicionSimboloCerrado)
                End If

                If Not PosicionSimboloAbierto = 1 Then
                    ' Removing parentheses around a negative number can leave "--", as when 5-(-3)
                    ' becomes 5--3. This is rewritten as 5+3, or the two signs are simply dropped
                    ' when they start the text, so -(-3) becomes 3.
                    If Mid(ExpresionAccess, PosicionSimboloAbierto, 1) = "-" And Mid(ExpresionAccess, PosicionSimboloAbierto - 1, 1) = "-" Then
                        If PosicionSimboloAbierto = 2 Then
                            ExpresionAccess = Right(ExpresionAccess, Len(ExpresionAccess) - 2)
                        Else
                            ExpresionAccess = ExpresionAccess.Substring(0, PosicionSimboloAbierto - 2) + "+" + ExpresionAccess.Substring(PosicionSimboloAbierto, Len(ExpresionAccess) - PosicionSimboloAbierto)
                        End If
                    End If
                End If

                ' The text has changed, so the scan restarts at position 1; Ciclo becomes 1 after
                ' the increment below.
                Ciclo = 0
                PosicionSimboloAbierto = 0
            End If

            Ciclo = Ciclo + 1
        Loop

        'Si hubo problemas con los paréntesis, se interrumpe y se mostrará un mensaje de error

        'Como no hubo apertura, se calcula la expresión sin paréntesis de la misma manera que antes

        If PosicionSimboloAbierto Then
            ' A "(" still recorded after the scan means an opening parenthesis was never closed.
            MessageBox.Show("Hay un paréntesis de apertura de mas, o falta uno final en : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cancelar = True
        Else

            ' With no parentheses left, the whole expression from 1 to its length is reduced with
            ' the same operator order.
            For CuentaCicloInterno = 1 To 4

                Select Case CuentaCicloInterno

                    Case 1
                        PosicionSimboloSiguiente2 = "/"
                    Case 2
                        PosicionSimboloSiguiente2 = "*"
                    Case 3
                        PosicionSimboloSiguiente2 = "-"
                    Case 4
                        PosicionSimboloSiguiente2 = "+"
                End Select

                Call SubCalculoSigno(ExpresionAccess, PosicionSimboloSiguiente2, 1, Len(ExpresionAccess), DosCeros)
                If Cancelar Then Exit Sub

            Next CuentaCicloInterno

            ' After all reductions the text is a single number written by Str with a "." decimal,
            ' which Val reads.
            ResultadoFormula = Val(ExpresionAccess)

        End If

    End Sub

    ''' <summary>
    ''' Reduces every binary occurrence of Signo between Apertura and Cierre. A "-" at the start of
    ''' the range, or right after "(", "/", "*", "-" or "+", is a sign and is skipped. For each
    ''' operator it reads the right operand forward and the left operand backward, computes the
    ''' result, writes it back in place of the operation, adjusts Cierre by the change in length,
    ''' and rescans from Apertura. Cierre is ByRef, so the caller sees the new end of the range.
    ''' </summary>
    Private Sub SubCalculoSigno(ByRef ExpresionAccess As String, ByRef Signo As String, ByRef Apertura As Integer, ByRef Cierre As Integer, ByRef ResultadoParcial As Single)

        Dim DeterminarPosicionSignoDos As Integer
        Dim Repetir As Boolean

        For CuentaCicloInterno As Integer = Apertura To Cierre
            ' El signo menos tiene que estar antecedido al inicio, por otro operador aritmético (salvo que sea el principio de la ecuación) o de un paréntesis
            If CuentaCicloInterno = 1 Then
                DeterminarPosicionSignoDos = CuentaCicloInterno
            Else
                DeterminarPosicionSignoDos = CuentaCicloInterno - 1
            End If
            If Not (Mid(ExpresionAccess, CuentaCicloInterno, 1) = "-" And (CuentaCicloInterno = Apertura Or (Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "(" Or Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "/" Or Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "*" Or Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "-" Or Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "+") And DeterminarPosicionSignoDos <> CuentaCicloInterno)) Then
                If Mid(ExpresionAccess, CuentaCicloInterno, 1) = Signo Then

                    ' An operator other than "-" at the first position or at Cierre has no operand
                    ' on one side.
                    If (Not Signo = "-") And (CuentaCicloInterno = 1 Or CuentaCicloInterno = Cierre) Then
                        MessageBox.Show("Hay un signo aritmético mal posicionado : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Cancelar = True
                        Exit For
                    ElseIf Mid(ExpresionAccess, CuentaCicloInterno + 1, 1) = "/" Or Mid(ExpresionAccess, CuentaCicloInterno + 1, 1) = "*" Or Mid(ExpresionAccess, CuentaCicloInterno + 1, 1) = "+" Or Mid(ExpresionAccess, CuentaCicloInterno - 1, 1) = "/" Or Mid(ExpresionAccess, CuentaCicloInterno - 1, 1) = "*" Or Mid(ExpresionAccess, CuentaCicloInterno - 1, 1) = "+" Then
                        MessageBox.Show("Hay un signo aritmético mal posicionado : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Cancelar = True
                        Exit For
                    Else
                        ' The right operand ends at the first character that is not a digit, comma
                        ' or dot, except a "-" that follows an operator. It also ends at Cierre.
                        For BuscarSigno As Integer = CuentaCicloInterno + 1 To Cierre
                            DeterminarPosicionSignoDos = BuscarSigno - 1
                            If Not (Asc(Mid(ExpresionAccess, BuscarSigno, 1)) >= 48 And Asc(Mid(ExpresionAccess, BuscarSigno, 1)) <= 57 Or Asc(Mid(ExpresionAccess, BuscarSigno, 1)) = 44 Or Asc(Mid(ExpresionAccess, BuscarSigno, 1)) = 46) And Not (Mid(ExpresionAccess, BuscarSigno, 1) = "-" And (Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "/" Or Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "*" Or Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "-" Or Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "+") And BuscarSigno <> DeterminarPosicionSignoDos) Or BuscarSigno = Cierre Then
                                Dim ExpresionParcial As Single
                                ' Val reads the leading number and ignores the trailing stop
                                ' character: in 2*3+1 the operator is at 2, the stop is at 4, and
                                ' Mid gives "3+", which reads as 3.
                                ExpresionParcial = Val(Mid(ExpresionAccess, CuentaCicloInterno + 1, BuscarSigno - CuentaCicloInterno))
                                For CuentaCicloInternoAlReves As Integer = CuentaCicloInterno - 1 To Apertura Step -1
                                    If CuentaCicloInternoAlReves = 1 Then
                                        DeterminarPosicionSignoDos = CuentaCicloInternoAlReves
                                    Else
                                        DeterminarPosicionSignoDos = CuentaCicloInternoAlReves - 1
                                    End If
                                    ' The left operand is read backward until a character that is
                                    ' not a digit, comma or dot, except a leading "-" that follows
                                    ' "(" or sits at position 1. It also stops at Apertura.
                                    If Not (Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) >= 48 And Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) <= 57 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 44 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 46) And Not (Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1) = "-" And (Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "(" And DeterminarPosicionSignoDos <> CuentaCicloInternoAlReves Or CuentaCicloInternoAlReves = 1)) Or CuentaCicloInternoAlReves = Apertura Then
                                        Dim ConteoCaracteres As Integer
                                        Dim ExpresionParcialDos As Single
                                        ' When the backward scan stopped at Apertura on a digit or
                                        ' a leading sign, the operand starts there; otherwise it
                                        ' starts one position after the stop character.
                                        If (Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) >= 48 And Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) <= 57 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 44 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 46 Or Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1) = "-" And (Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "(" And DeterminarPosicionSignoDos <> CuentaCicloInternoAlReves Or CuentaCicloInternoAlReves = 1)) And CuentaCicloInternoAlReves = Apertura Then
                                            ExpresionParcialDos = Val(Mid(ExpresionAccess, CuentaCicloInternoAlReves, CuentaCicloInterno - CuentaCicloInternoAlReves))
                                        Else
                                            ExpresionParcialDos = Val(Mid(ExpresionAccess, CuentaCicloInternoAlReves + 1, CuentaCicloInterno - CuentaCicloInternoAlReves))
                                        End If
                                        Select Case Signo
                                            Case "/"
                                                ' Int(x*1000000)/1000000 cuts each partial result
                                                ' down to 6 decimals, rounding toward negative
                                                ' infinity: 2/3 gives 0.666666 and -2/3 gives
                                                ' -0.666667.
                                                ResultadoParcial = Int((ExpresionParcialDos / ExpresionParcial) * 1000000) / 1000000
                                            Case "*"
                                                ResultadoParcial = Int((ExpresionParcialDos * ExpresionParcial) * 1000000) / 1000000
                                            Case "-"
                                                ResultadoParcial = Int((ExpresionParcialDos - ExpresionParcial) * 1000000) / 1000000
                                            Case "+"
                                                ResultadoParcial = Int((ExpresionParcialDos + ExpresionParcial) * 1000000) / 1000000
                                        End Select
                                        ' The length before the splice is kept so Cierre can be
                                        ' shifted by the change in length afterwards.
                                        ConteoCaracteres = Len(ExpresionAccess)
                                        ' Four cases, depending on whether the operation reaches
                                        ' the end of the range, the start, both or neither:
                                        ' replace everything, keep the left part, keep the right
                                        ' part, or keep both. In 2*3+1 the left operand starts at
                                        ' 1 and the right stops at "+", so the result is "6"
                                        ' followed by "+1", giving 6+1.
                                        If BuscarSigno = Cierre And (Asc(Mid(ExpresionAccess, BuscarSigno, 1)) >= 48 And Asc(Mid(ExpresionAccess, BuscarSigno, 1)) <= 57 Or Asc(Mid(ExpresionAccess, BuscarSigno, 1)) = 44 Or Asc(Mid(ExpresionAccess, BuscarSigno, 1)) = 46) And (CuentaCicloInternoAlReves = Apertura And (Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) >= 48 And Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) <= 57 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 44 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 46 Or Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1) = "-" And (Mid(ExpresionAccess, DeterminarPosicionSignoDos, 1) = "(" And DeterminarPosicionSignoDos <> CuentaCicloInternoAlReves Or CuentaCicloInternoAlReves = 1))) Then
                                            ExpresionAccess = Trim(Str(ResultadoParcial))
                                        ElseIf BuscarSigno = Cierre And (Asc(Mid(ExpresionAccess, BuscarSigno, 1)) >= 48 And Asc(Mid(ExpresionAccess, BuscarSigno, 1)) <= 57 Or Asc(Mid(ExpresionAccess, BuscarSigno, 1)) = 44 Or Asc(Mid(ExpresionAccess, BuscarSigno, 1)) = 46) Then
                                            ExpresionAccess = ExpresionAccess.Substring(0, CuentaCicloInternoAlReves) + Trim(Str(ResultadoParcial))
                                        ElseIf CuentaCicloInternoAlReves = Apertura And (Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) >= 48 And Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) <= 57 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 44 Or Asc(Mid(ExpresionAccess, CuentaCicloInternoAlReves, 1)) = 46) Then
                                            ExpresionAccess = Trim(Str(ResultadoParcial)) + ExpresionAccess.Substring(BuscarSigno - 1, ConteoCaracteres - BuscarSigno + 1)
                                        Else
                                            ExpresionAccess = ExpresionAccess.Substring(0, CuentaCicloInternoAlReves) + Trim(Str(ResultadoParcial)) + ExpresionAccess.Substring(BuscarSigno - 1, ConteoCaracteres - BuscarSigno + 1)
                                        End If
                                        ' For example, 2*3+1 shrinks from 5 characters to 3, so
                                        ' Cierre goes from 5 to 3.
                                        Cierre = Cierre - ConteoCaracteres + Len(ExpresionAccess)
                                        Repetir = True
                                        Exit For
                                    End If
                                Next CuentaCicloInternoAlReves
                                ' Reaching this point without a splice means no left operand was
                                ' found, which is reported as a general equation error.
                                If Repetir Then Exit For
                                MessageBox.Show(LeyendaError & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Cancelar = True
                                Exit Sub
                            End If
                        Next BuscarSigno
                        If Not Repetir Then
                            MessageBox.Show(LeyendaError & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Cancelar = True
                            Exit For
                        End If
                    End If
                End If

                'Sin el bloque siguiente, la aplicación termina en reiteración indefinida.
                If Repetir Then
                    Repetir = False
                    ' Setting the counter to Apertura - 1 lets Next bring it back to Apertura, so
                    ' the shortened text is scanned again from the start of the range.
                    CuentaCicloInterno = Apertura - 1
                ElseIf CuentaCicloInterno >= Cierre Then
                    Exit For
                End If
            End If
        Next CuentaCicloInterno

    End Sub

    ''' <summary>
    ''' Evaluates a comparison with exactly one operator: "&lt;", "&gt;" or "=", or one of the
    ''' two-character forms "&lt;=", "=&lt;", "&gt;=", "=&gt;", "&lt;&gt;" or "&gt;&lt;". Each side
    ''' is computed with SubInterpreteEcuacion, and the operator decides the Boolean result. A
    ''' second operator anywhere in the text is rejected.
    ''' </summary>
    Public Sub SubCalculoEcuacionCondicional(ByRef ExpresionAccess As String, Optional ByRef ResultadoFormulaCondicional As Boolean = False)

        Dim CicloInternoAnterior As Integer
        Dim NumeroDos As Single
        Dim NumeroDosCeros As Single
        Dim IntercaladoUnicoCero As Integer

        Dim OperadorLogico As Boolean = False
        Ciclo = 1
        ' IntercaladoUnicoCero stays at 1 while no operator has been found; afterwards it holds
        ' the operator's position.
        IntercaladoUnicoCero = 1
        ExpresionAccessOriginal = ExpresionAccess

        Do Until Ciclo > Len(ExpresionAccess)

            ' Prohibido dos signos lógicos juntos.

            If Ciclo = 1 Then
                CicloInternoAnterior = 1
            Else
                CicloInternoAnterior = Ciclo - 1
            End If

            ' A single "<", ">" or "=" counts only when neither neighbour would make it part of a
            ' two-character operator, so the "=" of "<=" is not counted a second time.
            If Mid(ExpresionAccess, Ciclo, 1) = "<" And Not (Mid(ExpresionAccess, Ciclo + 1, 1) = "=" Or Mid(ExpresionAccess, Ciclo + 1, 1) = ">") And Not (Mid(ExpresionAccess, CicloInternoAnterior, 1) = "=" Or Mid(ExpresionAccess, CicloInternoAnterior, 1) = ">") Or Mid(ExpresionAccess, Ciclo, 1) = ">" And Not (Mid(ExpresionAccess, Ciclo + 1, 1) = "=" Or Mid(ExpresionAccess, Ciclo + 1, 1) = "<") And Not (Mid(ExpresionAccess, CicloInternoAnterior, 1) = "=" Or Mid(ExpresionAccess, CicloInternoAnterior, 1) = "<") Or Mid(ExpresionAccess, Ciclo, 1) = "=" And Not (Mid(ExpresionAccess, Ciclo + 1, 1) = "<" Or Mid(ExpresionAccess, Ciclo + 1, 1) = ">") And Not (Mid(ExpresionAccess, CicloInternoAnterior, 1) = "<" Or Mid(ExpresionAccess, CicloInternoAnterior, 1) = ">") Then
                If IntercaladoUnicoCero = 1 Then
                    IntercaladoUnicoCero = Ciclo
                    OperadorLogico = False
                Else
                    MessageBox.Show("Hay un signo lógico mal posicionado en : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Cancelar = True
                    Exit Sub
                End If
            End If

            ' For a two-character operator, OperadorLogico records that the right side starts two
            ' characters after the operator's position.
            If Mid(ExpresionAccess, Ciclo, 2) = "<=" Or Mid(ExpresionAccess, Ciclo, 2) = "=<" Or Mid(ExpresionAccess, Ciclo, 2) = ">=" Or Mid(ExpresionAccess, Ciclo, 2) = "=>" Or Mid(ExpresionAccess, Ciclo, 2) = "><" Or Mid(ExpresionAccess, Ciclo, 2) = "<>" Then
                If IntercaladoUnicoCero = 1 Then
                    IntercaladoUnicoCero = Ciclo
                    OperadorLogico = True
                Else
                    MessageBox.Show("Hay un signo lógico mal posicionado en : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Cancelar = True
                    Exit Sub
                End If
            End If

            Ciclo = Ciclo + 1
        Loop

        If Not IntercaladoUnicoCero = 1 Then

            Dim ExpresionAccessLeft As String
            ExpresionAccessLeft = ExpresionAccess.Substring(0, IntercaladoUnicoCero - 1)

            Dim ExpresionAccessRight As String

            If OperadorLogico Then
                ' For 2>=1 the operator is at 2, the left side is "2", and the right side is
                ' Substring(3, 1), which is "1".
                ExpresionAccessRight = ExpresionAccess.Substring(IntercaladoUnicoCero + 1, Len(ExpresionAccess) - IntercaladoUnicoCero - 1)
            Else
                ExpresionAccessRight = ExpresionAccess.Substring(IntercaladoUnicoCero, Len(ExpresionAccess) - IntercaladoUnicoCero)
            End If

            ' Each side is evaluated as an arithmetic expression; these calls overwrite
            ' ExpresionAccessOriginal and may set Cancelar.
            Call SubInterpreteEcuacion(ExpresionAccessLeft, NumeroDos)
            Call SubInterpreteEcuacion(ExpresionAccessRight, NumeroDosCeros)

            If OperadorLogico Then
                ' "=<", "=>" and "><" are accepted as the same operators as "<=", ">=" and "<>".
                If Mid(ExpresionAccess, IntercaladoUnicoCero, 2) = "<=" Or Mid(ExpresionAccess, IntercaladoUnicoCero, 2) = "=<" Then
                    If NumeroDos <= NumeroDosCeros Then
                        ResultadoFormulaCondicional = True
                    Else
                        ResultadoFormulaCondicional = False
                    End If
                ElseIf Mid(ExpresionAccess, IntercaladoUnicoCero, 2) = ">=" Or Mid(ExpresionAccess, IntercaladoUnicoCero, 2) = "=>" Then
                    If NumeroDos >= NumeroDosCeros Then
                        ResultadoFormulaCondicional = True
                    Else
                        ResultadoFormulaCondicional = False
                    End If
                ElseIf Mid(ExpresionAccess, IntercaladoUnicoCero, 2) = "><" Or Mid(ExpresionAccess, IntercaladoUnicoCero, 2) = "<>" Then
                    If Not NumeroDos = NumeroDosCeros Then
                        ResultadoFormulaCondicional = True
                    Else
                        ResultadoFormulaCondicional = False
                    End If
                End If
            Else
                If Mid(ExpresionAccess, IntercaladoUnicoCero, 1) = "<" Then
                    If NumeroDos < NumeroDosCeros Then
                        ResultadoFormulaCondicional = True
                    Else
                        ResultadoFormulaCondicional = False
                    End If
                ElseIf Mid(ExpresionAccess, IntercaladoUnicoCero, 1) = ">" Then
                    If NumeroDos > NumeroDosCeros Then
                        ResultadoFormulaCondicional = True
                    Else
                        ResultadoFormulaCondicional = False
                    End If
                ElseIf Mid(ExpresionAccess, IntercaladoUnicoCero, 1) = "=" Then
                    If NumeroDos = NumeroDosCeros Then
                        ResultadoFormulaCondicional = True
                    Else
                        ResultadoFormulaCondicional = False
                    End If
                End If
            End If

        Else
            MessageBox.Show("No existe signo lógico en : " & ExpresionAccessOriginal, LeyendaTituloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cancelar = True
        End If

    End Sub

    ''' <summary>
    ''' Returns the value of a concept already computed for this payroll and employee, read from the
    ''' Parcial table in Orden, Concepto order. The search stops at the concept named
    ''' NombreConcepto, so only concepts ordered before it can be found. A name such as
    ''' "FHorario:Multi" plus the concept returns the Multiplicador column instead of Resultado.
    ''' When nothing matches, the result is 0.
    ''' </summary>
    Public Function FnVariableConcepto(ByRef NombreSueldo As String, ByRef ReemplazoVariableLocal As String, ByRef LegajoEmpleado As Integer, Optional ByRef NombreConcepto As String = "") As Single

        'Si se cumplen las condiciones, devuelve el resultado del concepto indicado

        Dim CicloEncontrado As Boolean
        Dim CicloEncontradoMulti As Boolean
        Dim FilaCicloEncontrado, FilaVacia As DataRow

        On Error Resume Next

        ' Single quotes in the payroll name are doubled so the name can sit inside the quoted SQL
        ' literal.
        SubAbrirTablaBDSueldo10("SELECT NombreSueldo, Legajo, Concepto, Tipo, Resultado, Multiplicador FROM Parcial WHERE NombreSueldo = '" & Replace(NombreSueldo, "'", "''") & "' AND Legajo = " & LegajoEmpleado & " ORDER BY Orden, Concepto")

        If FunErrorADONET() Then
            Exit Function
        End If

        CicloEncontrado = False
        CicloEncontradoMulti = False

        For Ciclo = 0 To (TTablaSueldo10.Rows.Count - 1)

            FilaCicloEncontrado = TTablaSueldo10.Rows(Ciclo)

            ' Reaching the concept being computed ends the search without a match.
            If FilaCicloEncontrado.Item("Concepto").ToString = NombreConcepto Then
                Exit For
            End If

            Select Case FilaCicloEncontrado.Item("Tipo").ToString

                Case "FF"
                    ' Each row's type code is turned into the same prefix that SubVariablesFormula
                    ' shows in the list (FFijo:, FHorario:, FMHorario:, FAdicional:, FDeductivo:,
                    ' FInvisible:), and the result is compared with ReemplazoVariableLocal.
                    If "FFijo:" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontrado = True
                        Exit For
                    End If

                Case "FH"
                    If "FHorario:" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontrado = True
                        Exit For
                    ElseIf "FHorario:Multi" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontradoMulti = True
                        Exit For
                    End If

                Case "FM"

                    If "FMHorario:" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontrado = True
                        Exit For
                    ElseIf "FMHorario:Multi" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontradoMulti = True
                        Exit For
                    End If

                Case "FA"
                    If "FAdicional:" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontrado = True
                        Exit For
                    End If

                Case "FD"
                    If "FDeductivo:" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontrado = True
                        Exit For
                    End If

                Case "FI"
                    If "FInvisible:" & FilaCicloEncontrado.Item("Concepto").ToString = ReemplazoVariableLocal Then
                        CicloEncontrado = True
                        Exit For
                    End If

            End Select

        Next

        ' Ciclo still points at the matching row. When no row matched, Ciclo equals Rows.Count,
        ' the read fails under On Error Resume Next, and neither flag is set.
        FilaVacia = TTablaSueldo10.Rows(Ciclo)

        If CicloEncontrado Then
            ' The column text is converted implicitly to Single, which Option Strict Off allows.
            FnVariableConcepto = FilaVacia.Item("Resultado").ToString
        ElseIf CicloEncontradoMulti Then
            FnVariableConcepto = FilaVacia.Item("Multiplicador").ToString
        Else
            FnVariableConcepto = 0.0F
        End If

    End Function


    ''' <summary>
    ''' Whole years of service: the number of month boundaries between the hire date and the period
    ''' date, divided by 12 and truncated. For example, 59 months gives 4.
    ''' </summary>
    Public Function FnAntiguedad(ByRef RegistrosEmpleadoIngreso As Date, ByRef FechaPeriodo As String) As Integer
        FnAntiguedad = Int(DateDiff(DateInterval.Month, RegistrosEmpleadoIngreso, CType(FechaPeriodo, Date)) / 12)
    End Function

    ''' <summary>
    ''' Notice pay is one Base for up to 5 whole years of service and two Bases beyond that. For
    ''' example, 71 months is 5 whole years and gives Base, while 72 months gives 2*Base.
    ''' </summary>
    Public Function FnPreaviso(ByVal Base As Single, ByVal RegistrosEmpleadoIngreso As Date, ByVal FechaPeriodo As Date) As Single
        Dim ConversionFecha As Single = DateDiff(DateInterval.Month, RegistrosEmpleadoIngreso, FechaPeriodo) / 12
        If Int(ConversionFecha) <= 5 Then
            FnPreaviso = Base
        Else
            FnPreaviso = Base * 2
        End If
    End Function

    ''' <summary>
    ''' Pays Base/30 for each day from FechaPago to the last day of its month. Paying on day 10 of a
    ''' 30-day month gives Base*20/30; paying on the last day of the month gives 0.
    ''' </summary>
    Public Function FnIntegracion(ByVal Base As Single, ByVal FechaPago As Date) As Single
        Dim FechaPagoUno As Date = FechaPago
        Dim FechaPagoDos As Date = DateAdd(DateInterval.Day, CType((Date.DaysInMonth(FechaPago.Year, FechaPago.Month) - FechaPago.Day), Double), FechaPago)
        Dim ConversionFecha As Single = DateDiff(DateInterval.Day, FechaPagoUno, FechaPagoDos)
        FnIntegracion = Base * Int(ConversionFecha) / 30
    End Function

    ''' <summary>
    ''' Years of service round up when the part-year is 0.25 or more, that is three months or more.
    ''' The result is Base times years times (1 + Multiplicacion/100). For example, 65 months is
    ''' 5.42 years and counts as 6, while 62 months is 5.17 and counts as 5.
    ''' </summary>
    Public Function FnIndemnizacion(ByVal Base As Single, ByVal Multiplicacion As Single, ByVal RegistrosEmpleadoIngreso As Date, ByVal FechaPeriodo As Date) As Single
        Dim ConversionFecha As Single = DateDiff(DateInterval.Month, RegistrosEmpleadoIngreso, FechaPeriodo) / 12
        If (ConversionFecha) - Int(ConversionFecha) >= 0.25 Then
            ConversionFecha = Int(ConversionFecha) + 1
        Else
            ConversionFecha = Int(ConversionFecha)
        End If
        FnIndemnizacion = Base * (ConversionFecha) * (1 + Multiplicacion / 100)
    End Function

    ''' <summary>
    ''' Base in proportion to the day of the year of FechaPago out of 365. For example, day 182
    ''' gives Base*182/365.
    ''' </summary>
    Public Function FnIndemnizacionSAC(ByVal Base As Single, ByVal FechaPago As Date) As Single
        Dim DiaDelAño As Integer = CInt(FechaPago.DayOfYear)
        FnIndemnizacionSAC = Base * DiaDelAño / 365
    End Function

    ''' <summary>
    ''' Half of Base spread over the days of the semester, 182 for the first and 184 for the second,
    ''' times the days worked. For example, Base 1000 in semester 2 with 92 days gives 1000/2/184*92
    ''' = 250.
    ''' </summary>
    Public Function FnProporcionalSACIn(ByVal Base As Single, ByVal DiasTrabajados As Long, ByVal Semestre As Integer) As Single
        Dim CantidadDeDiasAño As Integer
        If Semestre = 1 Then
            CantidadDeDiasAño = 182
        Else
            CantidadDeDiasAño = 184
        End If
        FnProporcionalSACIn = Base / 2 / CantidadDeDiasAño * DiasTrabajados
    End Function

    ''' <summary>
    ''' Vacation days by whole years of service at the end of year Anio: up to 5 years gives 14, up
    ''' to 10 gives 21, up to 20 gives 28, and more gives 35. These days are prorated by the day of
    ''' the year of FechaPago over 365 and multiplied by ValorDia. For example, 7 years and day 73
    ''' give 73*21/365 = 4.2 days of pay. The year-end date string is converted to a Date with the
    ''' current culture.
    ''' </summary>
    Public Function FnIndemnizacionVAC(ByVal ValorDia As Single, ByVal RegistrosEmpleadoIngreso As Date, ByVal FechaPago As Date, ByVal Anio As String) As Single
        Dim FechaFinde As Date = "31/12/" & Anio
        Dim ConversionAntiguedad As Single = Int(DateDiff(DateInterval.Month, RegistrosEmpleadoIngreso, FechaFinde) / 12)
        Dim DiasVacaciones As Integer
        If ConversionAntiguedad <= 5 Then
            DiasVacaciones = 14
        ElseIf ConversionAntiguedad <= 10 Then
            DiasVacaciones = 21
        ElseIf ConversionAntiguedad <= 20 Then
            DiasVacaciones = 28
        Else
            DiasVacaciones = 35
        End If
        Dim DiasTrabajados As Integer = FechaPago.DayOfYear
        FnIndemnizacionVAC = DiasTrabajados * DiasVacaciones / 365 * ValorDia
    End Function

    ''' <summary>
    ''' Full vacation pay: the same service brackets as FnIndemnizacionVAC, 14, 21, 28 or 35 days,
    ''' times ValorDia, with no proration.
    ''' </summary>
    Public Function FnVACOrdinaria(ByVal ValorDia As Single, ByVal RegistrosEmpleadoIngreso As Date, ByVal Anio As String) As Single
        Dim FechaFinde As Date = "31/12/" & Anio
        Dim ConversionAntiguedad As Single = Int(DateDiff(DateInterval.Month, RegistrosEmpleadoIngreso, FechaFinde) / 12)
        Dim DiasVacaciones As Integer
        If ConversionAntiguedad <= 5 Then
            DiasVacaciones = 14
        ElseIf ConversionAntiguedad <= 10 Then
            DiasVacaciones = 21
        ElseIf ConversionAntiguedad <= 20 Then
            DiasVacaciones = 28
        Else
            DiasVacaciones = 35
        End If
        FnVACOrdinaria = ValorDia * DiasVacaciones
    End Function

    ''' <summary>
    ''' One day of vacation for every 20 days actually worked: 10 worked days give half a day of
    ''' pay.
    ''' </summary>
    Public Function FnVACProporcional(ByVal ValorDia As Single, ByVal DiasTrabajoEfectivo As Single) As Single
        FnVACProporcional = ValorDia * DiasTrabajoEfectivo / 20
    End Function

    ''' <summary>
    ''' Returns the largest (EsMayor) or smallest monthly total of one result column for this
    ''' employee over the payrolls dated between two dates in ExpresionFuncion. Payrolls are read in
    ''' date order, and those in the same month are added together before the month's total is
    ''' compared. Only result rows flagged Historico are counted. The function stops when a payroll
    ''' in the range is the one being calculated.
    ''' </summary>
    Public Function FnMayorMenor(ByRef ExpresionFuncion As String, ByRef EsMayor As Boolean, ByRef Legajo As Integer, ByRef Apellido As String, ByRef Nombre As String, ByRef NombreSueldo As String, ByRef FechaPeriodo As String, ByRef FechaPago As String) As Single

        Dim PeriodoLiquidar As String
        Dim PeriodoLiquidado As String
        Dim MaximoMinimo As Single = 0
        Dim ResultadoParcial As Single
        Dim FilaVacia As DataRow
        Dim FechaMenor As String
        Dim FechaMayor As String
        Dim CicloSinDatos As Boolean
        Dim FechaPeriodoMes As String

        ' The two 10-character dates are read right after the first "[" and right after the ":",
        ' following the layout that SubVerificarVariableFuncion checks.
        FechaMenor = Mid(ExpresionFuncion, InStr(ExpresionFuncion, "[") + 1, 10)
        FechaMayor = Mid(ExpresionFuncion, InStr(ExpresionFuncion, ":") + 1, 10)

        ' El mecanismo se repite en cada época cuando no es preciso el año.

        If StrConv(Right(FechaMenor, 4), VbStrConv.Uppercase) = "EEEE" Then FechaMenor = Left(FechaMenor, 6) & Right(FechaPeriodo, 4)
        ' EE, EEEE, AA and AAAA parts of each date are filled in from the matching day, month or
        ' year of FechaPeriodo (E) or FechaPago (A), both expected as dd/mm/yyyy. For example,
        ' 01/EE/EEEE takes its month and year from the period date.
        If StrConv(Mid(FechaMenor, 4, 2), VbStrConv.Uppercase) = "EE" Then FechaMenor = Left(FechaMenor, 3) & Mid(FechaPeriodo, 4, 2) & Right(FechaMenor, 5)
        If StrConv(Left(FechaMenor, 2), VbStrConv.Uppercase) = "EE" Then FechaMenor = Left(FechaPeriodo, 2) & Right(FechaMenor, 8)
        If StrConv(Right(FechaMayor, 4), VbStrConv.Uppercase) = "EEEE" Then FechaMayor = Left(FechaMayor, 6) & Right(FechaPeriodo, 4)
        If StrConv(Mid(FechaMayor, 4, 2), VbStrConv.Uppercase) = "EE" Then FechaMayor = Left(FechaMayor, 3) & Mid(FechaPeriodo, 4, 2) & Right(FechaMayor, 5)
        If StrConv(Left(FechaMayor, 2), VbStrConv.Uppercase) = "EE" Then FechaMayor = Left(FechaPeriodo, 2) & Right(FechaMayor, 8)

        If StrConv(Right(FechaMenor, 4), VbStrConv.Uppercase) = "AAAA" Then FechaMenor = Left(FechaMenor, 6) & Right(FechaPago, 4)
        If StrConv(Mid(FechaMenor, 4, 2), VbStrConv.Uppercase) = "AA" Then FechaMenor = Left(FechaMenor, 3) & Mid(FechaPago, 4, 2) & Right(FechaMenor, 5)
        If StrConv(Left(FechaMenor, 2), VbStrConv.Uppercase) = "AA" Then FechaMenor = Left(FechaPago, 2) & Right(FechaMenor, 8)
        If StrConv(Right(FechaMayor, 4), VbStrConv.Uppercase) = "AAAA" Then FechaMayor = Left(FechaMayor, 6) & Right(FechaPago, 4)
        If StrConv(Mid(FechaMayor, 4, 2), VbStrConv.Uppercase) = "AA" Then FechaMayor = Left(FechaMayor, 3) & Mid(FechaPago, 4, 2) & Right(FechaMayor, 5)
        If StrConv(Left(FechaMayor, 2), VbStrConv.Uppercase) = "AA" Then FechaMayor = Left(FechaPago, 2) & Right(FechaMayor, 8)

        On Error Resume Next

        ' Jet date literals between # signs are read month first, so the dates are written as
        ' MM/dd/yyyy with the invariant culture, whatever the PC's regional settings are.
        SubAbrirTablaBDSueldo9("SELECT NombreSueldo, FechaPeriodoDerecho FROM Descripcion WHERE FechaPeriodoDerecho >= #" & CDate(FechaMenor).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# AND FechaPeriodoDerecho <= #" & CDate(FechaMayor).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# ORDER BY FechaPeriodoDerecho")
        ' Reading Rows(0) raises when no payroll falls in the range, and that is reported the same
        ' way as a failure to open the table.
        FilaVacia = TTablaSueldo9.Rows(0)

        If Err.Number <> 0 Then
            MsgBox("En la función #MAYOR o #MENOR del empleado " & Legajo & Space(2) & Apellido.ToUpper & Space(1) & Nombre.ToUpper & " no es posible abrir la Tabla de sueldos, o la consulta no tiene registros.   Error : " & Err.Description, 16)
            Cancelar = True
            On Error GoTo 0 : Return MaximoMinimo
        End If
        On Error GoTo 0

        ' Characters 2 onward name the total to use, after the leading character of the token, and
        ' select the matching column of the Resultado table.
        If Mid(ExpresionFuncion, 2, 10) = "TotalBruto" Then
            PeriodoLiquidado = "Bruto"
        ElseIf Mid(ExpresionFuncion, 2, 14) = "TotalAdicional" Then
            PeriodoLiquidado = "Adicional"
        ElseIf Mid(ExpresionFuncion, 2, 9) = "TotalNeto" Then
            PeriodoLiquidado = "Neto"
        ElseIf Mid(ExpresionFuncion, 2, 14) = "TotalInvisible" Then
            PeriodoLiquidado = "Invisible"
        ElseIf Mid(ExpresionFuncion, 2, 14) = "TotalDeduccion" Then
            PeriodoLiquidado = "Deduccion"
        End If

        ' The month of the first payroll starts the tracking, so the first row does not trigger a
        ' comparison with the still-empty total.
        PeriodoLiquidar = Mid(FilaVacia.Item("FechaPeriodoDerecho").ToString, 4, 2)

        For Ciclo = 0 To (TTablaSueldo9.Rows.Count - 1)

            FilaVacia = TTablaSueldo9.Rows(Ciclo)

            ' A payroll cannot use its own results: the search stops and the partial result is
            ' returned with Cancelar set.
            If NombreSueldo = FilaVacia.Item("NombreSueldo").ToString Then
                MsgBox("El período que se determinó en el índice de una función #MAYOR o #MENOR del empleado :   " & UCase(Str(Legajo) & " " & Apellido & " " & Nombre) & ",   se llama a sí mismo.", 16)
                Cancelar = True
                Exit For
            End If

            FechaPeriodoMes = Mid(FilaVacia.Item("FechaPeriodoDerecho").ToString, 4, 2)

            On Error Resume Next
            SubAbrirTablaBDSueldo8("SELECT * FROM Resultado WHERE NombreSueldo = '" & Replace(FilaVacia.Item("NombreSueldo").ToString, "'", "''") & "' AND Legajo = " & Legajo & " AND Apellido = '" & Replace(Apellido, "'", "''") & "' AND Nombre = '" & Replace(Nombre, "'", "''") & "'")

            If Err.Number <> 0 Then
                If MsgBox("No es posible abrir la Liquidación :   " & StrConv(FilaVacia.Item("NombreSueldo").ToString, VbStrConv.Uppercase) & ".   Si dicha liquidación es necesaria, suspenda el Cálculo de valores y estudie el inconveniente o llame al proveedor del programa.   Error : " & Err.Description & Chr(13) & Chr(10) & "¿Desea suspender el Cálculo de valores?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    Cancelar = True
                    On Error GoTo 0 : Return MaximoMinimo
                End If
                ' When the user chooses to go on, this payroll is skipped and CicloSinDatos is
                ' reset for the next one.
                CicloSinDatos = True
            End If

            Err.Clear()
            Dim FilaVaciaDos As DataRow
            FilaVaciaDos = TTablaSueldo8.Rows(0)

            ' A payroll with no rows for this employee is also skipped.
            If Not Err.Number = 0 Then CicloSinDatos = True
            On Error GoTo 0

            If CicloSinDatos = False Then

                Dim FilaVaciaTres As DataRow
                FilaVaciaTres = TTablaSueldo8.Rows(0)

                If Not Err.Number Then
                    ' Only results flagged as historical are added; Option Strict Off converts the
                    ' field for the string comparison.
                    If FilaVaciaTres.Item("Historico") = "True" Then

                        'PARTE HISTORICA
                        ' Evaluación del total del mes / quincena
                        ' Cuando debería siempre tomar el valor del último día del mes,
                        ' hay que tomar en cuenta que puede haber dos liquidaciones en un mismo mes.

                        If EsMayor Then
                            ' When the month changes, the finished month's total is compared with
                            ' the best value so far and the running total starts again, so two
                            ' payrolls in one month count as one combined total.
                            If Not PeriodoLiquidar = FechaPeriodoMes Then
                                If MaximoMinimo < ResultadoParcial Then MaximoMinimo = ResultadoParcial
                                ResultadoParcial = 0
                            End If
                        Else
                            If Not PeriodoLiquidar = FechaPeriodoMes Then
                                ' For the minimum, 0 means nothing has been chosen yet, so any
                                ' month's total replaces a current minimum of 0.
                                If MaximoMinimo = 0 Or ResultadoParcial < MaximoMinimo Then MaximoMinimo = ResultadoParcial
                                ResultadoParcial = 0
                            End If
                        End If

                        ResultadoParcial = ResultadoParcial + FilaVaciaTres.Item(PeriodoLiquidado).ToString
                        PeriodoLiquidar = Mid(FilaVacia.Item("FechaPeriodoDerecho").ToString, 4, 2)

                    End If
                End If

            Else
                CicloSinDatos = False
            End If

        Next

        ' The last month never meets a month change inside the loop, so its total is compared
        ' here.
        If EsMayor Then
            If MaximoMinimo < ResultadoParcial Then MaximoMinimo = ResultadoParcial
        ElseIf MaximoMinimo = 0 Or ResultadoParcial < MaximoMinimo Then
            MaximoMinimo = ResultadoParcial
        End If

        FnMayorMenor = MaximoMinimo

    End Function

    ''' <summary>
    ''' Adds up one column of this employee's results over the payrolls dated in one half of a month
    ''' or a whole month. ExpresionFecha is a 10-character index whose day part must end up as PP
    ''' (days 1-15), SS (days 16-28) or MM (days 1-28). Its AA and EE parts are filled from
    ''' FechaPago and FechaPeriodo, in that order. A payroll in the range that is the one being
    ''' calculated stops the sum with Cancelar set.
    ''' </summary>
    Public Function FnCorchetesFecha(ByRef ExpresionFecha As String, ByRef Variable As String, ByRef Legajo As Integer, ByRef Apellido As String, ByRef Nombre As String, ByRef NombreSueldo As String, ByRef FechaPeriodo As String, ByRef FechaPago As String) As Single

        Dim FechaInicial As String
        Dim FechaFinal As String
        Dim CicloSinDatos As Boolean

        FnCorchetesFecha = 0.0F

        If StrConv(Right(ExpresionFecha, 4), VbStrConv.Uppercase) = "AAAA" Then ExpresionFecha = Left(ExpresionFecha, 6) & Right(FechaPago, 4)
        If StrConv(Mid(ExpresionFecha, 4, 2), VbStrConv.Uppercase) = "AA" Then ExpresionFecha = Left(ExpresionFecha, 3) & Mid(FechaPago, 4, 2) & Right(ExpresionFecha, 5)
        If StrConv(Left(ExpresionFecha, 2), VbStrConv.Uppercase) = "AA" Then ExpresionFecha = Left(FechaPago, 2) & Right(ExpresionFecha, 8)

        If StrConv(Right(ExpresionFecha, 4), VbStrConv.Uppercase) = "EEEE" Then ExpresionFecha = Left(ExpresionFecha, 6) & Right(FechaPeriodo, 4)
        If StrConv(Mid(ExpresionFecha, 4, 2), VbStrConv.Uppercase) = "EE" Then ExpresionFecha = Left(ExpresionFecha, 3) & Mid(FechaPeriodo, 4, 2) & Right(ExpresionFecha, 5)
        If StrConv(Left(ExpresionFecha, 2), VbStrConv.Uppercase) = "EE" Then ExpresionFecha = Left(FechaPeriodo, 2) & Right(ExpresionFecha, 8)
        Select Case UCase(Left(ExpresionFecha, 2))
            Case "PP"
                ' The start and end dates keep the month and year of the index, characters 3-10,
                ' and only the day changes.
                FechaInicial = "01/" & Right(ExpresionFecha, 8)
                FechaFinal = "15/" & Right(ExpresionFecha, 8)
            Case "SS"
                FechaInicial = "16/" & Right(ExpresionFecha, 8)
                FechaFinal = "28/" & Right(ExpresionFecha, 8)
            Case "MM"
                FechaInicial = "01/" & Right(ExpresionFecha, 8)
                FechaFinal = "28/" & Right(ExpresionFecha, 8)
            Case Else
                MsgBox("No se determinó el período en el índice de uno de los conceptos del empleado :   " & UCase(Apellido & " " & Nombre), 16)
                Cancelar = True
                Exit Function
        End Select

        On Error Resume Next

        ' Payroll dates are written month first with the invariant culture, as Jet expects for
        ' literals between # signs.
        SubAbrirTablaBDSueldo9("SELECT NombreSueldo, FechaPeriodoDerecho FROM Descripcion WHERE FechaPeriodoDerecho >= #" & CDate(FechaInicial).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# AND FechaPeriodoDerecho <= #" & CDate(FechaFinal).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#")

        If Err.Number <> 0 Then
            MsgBox("No es posible abrir la Tabla de sueldos.   Error : " & Err.Description, 16)
            Cancelar = True
            On Error GoTo 0 : Exit Function
        End If
        On Error GoTo 0

        For Ciclo = 0 To (TTablaSueldo9.Rows.Count - 1)

            Dim FilaVaciaTres As DataRow

            FilaVaciaTres = TTablaSueldo9.Rows(Ciclo)

            If NombreSueldo = FilaVaciaTres.Item("NombreSueldo").ToString Then
                MsgBox("El período que se determinó en el índice, de uno de los conceptos del empleado :   " & StrConv(Apellido & " " & Nombre, VbStrConv.Uppercase) & ",   se llama a sí mismo.", 16)
                Cancelar = True
                Exit Function
            End If

            On Error Resume Next

            ' The payroll's results are opened once without the employee filter to find out
            ' whether it has any rows at all.
            SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(FilaVaciaTres.Item("NombreSueldo").ToString, "'", "''") & "'")

            If Err.Number <> 0 Then
                If MsgBox("No es posible abrir la Liquidación :   " & StrConv(FilaVaciaTres.Item("NombreSueldo").ToString, VbStrConv.Uppercase) & ".   Si dicha liquidación es necesaria, suspenda el Cálculo de valores y estudie el inconveniente.   Error : " & Err.Description & Chr(13) & Chr(10) & "¿Desea suspender el Cálculo de valores?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    Cancelar = True
                    On Error GoTo 0 : Exit Function
                End If
                CicloSinDatos = True
            End If

            Err.Clear()
            Dim FilaVaciaDos As DataRow
            FilaVaciaDos = TTablaSueldo8.Rows(0)

            If Not Err.Number = 0 Then CicloSinDatos = True
            On Error GoTo 0

            If CicloSinDatos = False Then

                ' The results are opened again for this employee; a missing row makes Rows(0)
                ' raise, and that payroll adds nothing.
                SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(FilaVaciaTres.Item("NombreSueldo").ToString, "'", "''") & "' AND Legajo = " & Legajo & " AND Apellido = '" & Replace(Apellido, "'", "''") & "' AND Nombre = '" & Replace(Nombre, "'", "''") & "'")

                Dim FilaVaciaCuatro As DataRow
                On Error Resume Next
                FilaVaciaCuatro = TTablaSueldo8.Rows(0)

                If Err.Number = 0 Then
                    ' Variable names the column to add, one of those in the SELECT list; the text
                    ' value is converted to Single when it is added.
                    FnCorchetesFecha = FnCorchetesFecha + FilaVaciaCuatro(Variable).ToString
                End If
                On Error GoTo 0

            Else
                CicloSinDatos = False
            End If

        Next

    End Function

    ''' <summary>
    ''' Fills the list with every concept from SConceptos, each with a prefix for its type code:
    ''' FFijo:, FAdicional:, FDeductivo: or FInvisible:. FH and FM concepts get two entries, a plain
    ''' one and a Multi one. These are the exact names that SubVerificarVariableFuncion checks and
    ''' FnVariableConcepto looks up. Rows with other type codes are left out.
    ''' </summary>
    Public Sub SubVariablesFormula(ByRef ListaConcepto As System.Windows.Forms.ListBox)

        On Error Resume Next

        Dim Columna As String
        Dim BDTablaDos As New OleDb.OleDbDataAdapter("SELECT * FROM SConceptos", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaDos)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaDos.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaDos.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaDos.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        Dim TTablaDos As New DataTable
        BDTablaDos.Fill(TTablaDos)

        If FunErrorADONET() Then
            Exit Sub
        End If

        With ListaConcepto
            .Items.Clear()

            For Ciclo = 0 To (TTablaDos.Rows.Count - 1)

                Dim RegistrosConcepto As DataRow
                RegistrosConcepto = TTablaDos.Rows(Ciclo)

                Select Case RegistrosConcepto.Item("Tipo").ToString

                    Case "FH"
                        ' Columna holds the previous concept name, so consecutive FH or FM rows
                        ' for the same concept add their pair of entries only once.
                        If Not Columna = RegistrosConcepto.Item("Concepto").ToString Then
                            .Items.Add("FHorario:" & RegistrosConcepto.Item("Concepto").ToString)
                            .Items.Add("FHorario:Multi" & RegistrosConcepto.Item("Concepto").ToString)
                            Columna = RegistrosConcepto.Item("Concepto").ToString
                        End If

                    Case "FM"
                        If Not Columna = RegistrosConcepto.Item("Concepto").ToString Then
                            .Items.Add("FMHorario:" & RegistrosConcepto.Item("Concepto").ToString)
                            .Items.Add("FMHorario:Multi" & RegistrosConcepto.Item("Concepto").ToString)
                            Columna = RegistrosConcepto.Item("Concepto").ToString
                        End If

                    Case "FF"
                        .Items.Add("FFijo:" & RegistrosConcepto.Item("Concepto").ToString)

                    Case "FA"
                        .Items.Add("FAdicional:" & RegistrosConcepto.Item("Concepto").ToString)

                    Case "FD"
                        .Items.Add("FDeductivo:" & RegistrosConcepto.Item("Concepto").ToString)

                    Case "FI"
                        .Items.Add("FInvisible:" & RegistrosConcepto.Item("Concepto").ToString)

                End Select

            Next
        End With

    End Sub

    ''' <summary>
    ''' Inserts the function chosen in the list at the caret of the formula box. #SI, #MAYOR and
    ''' #MENOR insert only their opening text, for the user to complete; any other entry is inserted
    ''' as a quoted name, which SubVerificarVariableFuncion later looks up.
    ''' </summary>
    Public Sub SubSeleccionFuncion(ByRef ListaFuncion As System.Windows.Forms.ListBox, ByRef TextoFormula As System.Windows.Forms.TextBox)

        Dim Funcion As String
        Select Case ListaFuncion.Text
            Case "#SI[  ;  ;  ]"
                Call MsgBox("Recuerde que al introducir la función #SI, no puede colocar otra función igual dentro de la sección lógica, ni niguna expresión fuera de ella. Pero a partir de la versión 3.00 puede ingresar funciones condicionales en las ecuaciones verdaderas o falsas.", 48)
                Funcion = "#SI["
            Case "#MAYOR[   ]"
                Funcion = "#MAYOR["
            Case "#MENOR[   ]"
                Funcion = "#MENOR["
            Case Else
                Funcion = Chr(34) & ListaFuncion.Text & Chr(34)
        End Select
        With TextoFormula
            ' Text is inserted at SelectionStart and the rest of the text is kept, so any selected
            ' text stays after the insertion.
            .Text = Left(.Text, .SelectionStart) & Funcion & Right(.Text, Len(.Text) - .SelectionStart)
        End With

    End Sub

    ''' <summary>
    ''' Appends each line of the named .txt file in the application folder to the combo box. A
    ''' missing file leaves the combo unchanged, and existing items are not cleared first.
    ''' </summary>
    Public Sub SubCombinadaSIJP(ByRef Archivo As String, ByRef ObjCombinada As System.Windows.Forms.ComboBox)

        Dim Combinada As String
        On Error Resume Next
        FileOpen(1, System.Windows.Forms.Application.StartupPath & "\" & Archivo & ".txt", OpenMode.Input)
        If Err.Number = 0 Then
            Do Until EOF(1)
                Combinada = LineInput(1)
                CType(ObjCombinada, System.Windows.Forms.ComboBox).Items.Add(Combinada)
            Loop
            FileClose(1)
        End If
        On Error GoTo 0

    End Sub

    Public Sub SubComunicarEstado(ByRef Empleador As String)

        If Evaluacion Then
            ' Style 64 shows the information icon; "modo prueba" is added only while Evaluacion is
            ' set by the trial branch of SubDeterminarEstado.
            MsgBox("Empleador activo : " & Empleador & Chr(13) & Chr(10) & "Estado del programa : " & EstadoPrograma & " modo prueba", 64)
        Else
            MsgBox("Empleador activo : " & Empleador & Chr(13) & Chr(10) & "Estado del programa : " & EstadoPrograma, 64)
        End If

    End Sub

    Public Sub SubVerEstadoVentana(ByVal Ventana As System.Windows.Forms.Form)
        ' WindowState 2 is maximized and 0 is normal, so a maximized form is returned to normal
        ' size.
        If Ventana.WindowState = 2 Then Ventana.WindowState = 0
    End Sub

    Public Sub SubSeleccionarRegistroCategoria(ByVal Registro As String)

        ' Loads one category by name into the shared BDCategoria and TCategoria; single quotes in
        ' the name are doubled for the SQL literal.
        BDCategoria = New OleDb.OleDbDataAdapter("SELECT * FROM SCategoria WHERE Categoria = '" & Replace(Registro, "'", "''") & "'", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDCategoria)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDCategoria.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDCategoria.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDCategoria.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TCategoria = New DataTable
        BDCategoria.Fill(TCategoria)

    End Sub

    Public Sub SubSeleccionarRegistroEmpleado(ByVal Registro As String)

        ' Val turns the file number into a number, so no quoting is needed; non-numeric text gives
        ' 0.
        BDEmpleado = New OleDb.OleDbDataAdapter("SELECT * FROM SEmpleados WHERE Legajo = " & Val(Registro), "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDEmpleado)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDEmpleado.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDEmpleado.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDEmpleado.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TEmpleado = New DataTable
        BDEmpleado.Fill(TEmpleado)

    End Sub


    ''' <summary>
    ''' Opens a query on the director database under Ruta and Directorio into the shared BDTabla and
    ''' TTabla pair, replacing the previous table object. The command builder creates update, insert
    ''' and delete commands from the SELECT, and square brackets quote the column names. The Get
    ''' calls raise when the SELECT returns no key columns, and in that case the Fill is not
    ''' reached. The numbered versions below follow the same pattern with their own shared pair.
    ''' </summary>
    Public Sub SubAbrirTablaBD(ByVal SeleccionSQL As String)

        BDTabla = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTabla As New OleDb.OleDbCommandBuilder(BDTabla)
        BdComandosParaTabla.QuotePrefix = "["
        BdComandosParaTabla.QuoteSuffix = "]"
        BDTabla.UpdateCommand = BdComandosParaTabla.GetUpdateCommand
        BDTabla.InsertCommand = BdComandosParaTabla.GetInsertCommand
        BDTabla.DeleteCommand = BdComandosParaTabla.GetDeleteCommand
        TTabla = New DataTable
        BDTabla.Fill(TTabla)

    End Sub

    Public Sub SubAbrirTablaBD2(ByVal SeleccionSQL As String)

        BDTabla2 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTabla2)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTabla2.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTabla2.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTabla2.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTabla2 = New DataTable
        BDTabla2.Fill(TTabla2)

    End Sub

    Public Sub SubAbrirTablaBD3(ByVal SeleccionSQL As String)

        BDTabla3 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTabla3)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTabla3.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTabla3.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTabla3.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTabla3 = New DataTable
        BDTabla3.Fill(TTabla3)

    End Sub

    Public Sub SubAbrirTablaBD4(ByVal SeleccionSQL As String)

        BDTabla4 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTabla4)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTabla4.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTabla4.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTabla4.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTabla4 = New DataTable
        BDTabla4.Fill(TTabla4)

    End Sub

    Public Sub SubAbrirTablaBD5(ByVal SeleccionSQL As String)

        BDTabla5 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTabla5)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTabla5.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTabla5.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTabla5.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTabla5 = New DataTable
        BDTabla5.Fill(TTabla5)

    End Sub

    Public Sub SubAbrirTablaBD6(ByVal SeleccionSQL As String)

        BDTabla6 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTabla6)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTabla6.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTabla6.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTabla6.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTabla6 = New DataTable
        BDTabla6.Fill(TTabla6)

    End Sub

    Public Sub SubAbrirTablaBD7(ByVal SeleccionSQL As String)

        BDTabla7 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTabla7)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTabla7.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTabla7.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTabla7.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTabla7 = New DataTable
        BDTabla7.Fill(TTabla7)

    End Sub

    Public Sub SubAbrirTablaBDSueldo(ByVal SeleccionSQL As String)

        BDTablaSueldo = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo = New DataTable
        BDTablaSueldo.Fill(TTablaSueldo)

    End Sub

    ''' <summary>
    ''' Same as SubAbrirTablaBDSueldo, but the commands are not requested up front, so a SELECT
    ''' without key columns still fills. The builder stays attached to the adapter, so the commands
    ''' are only created if Update is called.
    ''' </summary>
    Public Sub SubAbrirTablaBDSueldoB(ByVal SeleccionSQL As String)

        BDTablaSueldo = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        TTablaSueldo = New DataTable
        BDTablaSueldo.Fill(TTablaSueldo)

    End Sub

    ''' <summary>
    ''' Each numbered sueldos.mdb opener keeps its own adapter and table, so several payroll queries
    ''' can stay open at once, for example pair 8 and pair 9 inside FnMayorMenor.
    ''' </summary>
    Public Sub SubAbrirTablaBDSueldo2(ByVal SeleccionSQL As String)

        BDTablaSueldo2 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo2)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo2.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo2.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo2.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo2 = New DataTable
        BDTablaSueldo2.Fill(TTablaSueldo2)

    End Sub

    Public Sub SubAbrirTablaBDSueldo3(ByVal SeleccionSQL As String)

        BDTablaSueldo3 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo3)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo3.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo3.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo3.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo3 = New DataTable
        BDTablaSueldo3.Fill(TTablaSueldo3)

    End Sub

    Public Sub SubAbrirTablaBDSueldo4(ByVal SeleccionSQL As String)

        BDTablaSueldo4 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo4)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo4.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo4.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo4.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo4 = New DataTable
        BDTablaSueldo4.Fill(TTablaSueldo4)

    End Sub

    Public Sub SubAbrirTablaBDSueldo5(ByVal SeleccionSQL As String)

        BDTablaSueldo5 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo5)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo5.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo5.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo5.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo5 = New DataTable
        BDTablaSueldo5.Fill(TTablaSueldo5)

    End Sub

    Public Sub SubAbrirTablaBDSueldo6(ByVal SeleccionSQL As String)

        BDTablaSueldo6 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo6)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo6.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo6.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo6.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo6 = New DataTable
        BDTablaSueldo6.Fill(TTablaSueldo6)

    End Sub

    Public Sub SubAbrirTablaBDSueldo7(ByVal SeleccionSQL As String)

        BDTablaSueldo7 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo7)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo7.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo7.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo7.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo7 = New DataTable
        BDTablaSueldo7.Fill(TTablaSueldo7)

    End Sub

    Public Sub SubAbrirTablaBDSueldo8(ByVal SeleccionSQL As String)

        BDTablaSueldo8 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo8)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo8.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo8.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo8.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo8 = New DataTable
        BDTablaSueldo8.Fill(TTablaSueldo8)

    End Sub

    Public Sub SubAbrirTablaBDSueldo9(ByVal SeleccionSQL As String)

        BDTablaSueldo9 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo9)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo9.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo9.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo9.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo9 = New DataTable
        BDTablaSueldo9.Fill(TTablaSueldo9)

    End Sub

    Public Sub SubAbrirTablaBDSueldo10(ByVal SeleccionSQL As String)

        BDTablaSueldo10 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaSueldo10)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaSueldo10.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaSueldo10.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaSueldo10.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaSueldo10 = New DataTable
        BDTablaSueldo10.Fill(TTablaSueldo10)

    End Sub

    Public Sub SubAbrirTablaBDDemo(ByVal SeleccionSQL As String)

        BDTablaDemo = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaDemo)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaDemo.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaDemo.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaDemo.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaDemo = New DataTable
        BDTablaDemo.Fill(TTablaDemo)

    End Sub

    Public Sub SubAbrirTablaBDDemo2(ByVal SeleccionSQL As String)

        BDTablaDemo2 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaDemo2)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaDemo2.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaDemo2.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaDemo2.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaDemo2 = New DataTable
        BDTablaDemo2.Fill(TTablaDemo2)

    End Sub

    Public Sub SubAbrirTablaBDDemo3(ByVal SeleccionSQL As String)

        BDTablaDemo3 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaDemo3)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaDemo3.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaDemo3.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaDemo3.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaDemo3 = New DataTable
        BDTablaDemo3.Fill(TTablaDemo3)

    End Sub

    Public Sub SubAbrirTablaBDDemo4(ByVal SeleccionSQL As String)

        BDTablaDemo4 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaDemo4)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaDemo4.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaDemo4.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaDemo4.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaDemo4 = New DataTable
        BDTablaDemo4.Fill(TTablaDemo4)

    End Sub

    Public Sub SubAbrirTablaBDDemo5(ByVal SeleccionSQL As String)

        BDTablaDemo5 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "sueldos.mdb;Jet OLEDB:Database Password=<sueldos-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDTablaDemo5)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDTablaDemo5.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDTablaDemo5.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDTablaDemo5.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TTablaDemo5 = New DataTable
        BDTablaDemo5.Fill(TTablaDemo5)

    End Sub

    ''' <summary>
    ''' Opens the director database found directly under Ruta, without Directorio, so configuration
    ''' is read from the base folder and not from the current company's folder.
    ''' </summary>
    Public Sub SubAbrirConfiguracionGral(ByVal SeleccionSQL As String)

        BDConfiguracion = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDConfiguracion)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDConfiguracion.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDConfiguracion.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDConfiguracion.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TConfiguracion = New DataTable
        BDConfiguracion.Fill(TConfiguracion)

    End Sub

    Public Sub SubAbrirConfiguracionGral2(ByVal SeleccionSQL As String)

        BDConfiguracion2 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDConfiguracion2)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDConfiguracion2.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDConfiguracion2.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDConfiguracion2.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TConfiguracion2 = New DataTable
        BDConfiguracion2.Fill(TConfiguracion2)

    End Sub

    ''' <summary>
    ''' Loads the companies table from the same base-folder database as the configuration;
    ''' SubDeterminarEstado reads the first row of the result.
    ''' </summary>
    Public Sub SubAbrirEmpresasGral(ByVal SeleccionSQL As String)

        BDEmpresas = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=<director-db-password>")
        Dim BdComandosParaTablaDos As New OleDb.OleDbCommandBuilder(BDEmpresas)
        BdComandosParaTablaDos.QuotePrefix = "["
        BdComandosParaTablaDos.QuoteSuffix = "]"
        BDEmpresas.UpdateCommand = BdComandosParaTablaDos.GetUpdateCommand
        BDEmpresas.InsertCommand = BdComandosParaTablaDos.GetInsertCommand
        BDEmpresas.DeleteCommand = BdComandosParaTablaDos.GetDeleteCommand
        TEmpresas = New DataTable
        BDEmpresas.Fill(TEmpresas)

    End Sub

End Module
