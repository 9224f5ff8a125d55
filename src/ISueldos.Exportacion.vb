' Builds a fixed-width SIJP text export for a chosen liquidation, and handles several buttons of
' the salary form. The export handler first picks which liquidation to read from the program
' state. It then loads the field layout from CampoSIJP, sorted by Inicio, and checks that the
' fields are contiguous and that two fixed widths hold. After asking for a file, it writes one
' line per employee by appending every field in layout order. Variable fields come from
' EmpleadoCampo, and some are evaluated through SubCalculoFormula; fixed fields come from the
' employee's Empleado and Hijos rows, with SubRegistrarCampo appending the plain code columns.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form

	'Como la función se crea visible, y la función "SubMenuConcepto" puede
	'ser llamada desde dos fuentes de datos, una Pantalla y la Función Fórmula,
	'se agrega control por "CalculoCampo", a fin de no visibilizar el pop-pop que
	'la función intermedia ("FunCalculoFormula") crea.

	Public Shared Property DefInstance() As ISueldos
		Get
			' A new form is built whenever none exists or the previous one was disposed, so
			' DefInstance hands back a live form even after the user closed the old one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' m_InitializingDefInstance is True only while the constructor runs.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ISueldos()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ISueldos)
			' Assigning Nothing, or a form that later gets disposed, makes the next Get build a
			' fresh instance.
			m_vb6FormDefInstance = Value
		End Set
	End Property

	''' <summary>
	''' The VB6-style values work like this: MouseButtons.Left (&amp;H100000) divided by
	''' &amp;H100000 gives 1, Right gives 2 and Middle gives 4. Keys.Shift, Control and Alt divided
	''' by &amp;H10000 give 1, 2 and 4. X and Y are converted from pixels to twips. The only visible
	''' effect is the hint in status-bar panel 0.
	''' </summary>
	Private Sub BotonAdicion_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonAdicion.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para adicionar un nuevo concepto al empleado activo"
	End Sub
	
	''' <summary>
	''' Same pattern as BotonAdicion; only the status-bar hint differs.
	''' </summary>
	Private Sub BotonCalculo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCalculo.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para recalcular los valores del empleado"
	End Sub
	
	''' <summary>
	''' Same pattern; the hint warns that deletion is permanent.
	''' </summary>
	Private Sub BotonEliminarConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminarConcepto.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para eliminar el concepto del empleado en forma permanente"
	End Sub
	
	''' <summary>
	''' The layout is fully validated before any file is created, so a bad layout never leaves a
	''' partial export behind.
	''' </summary>
	Private Sub BotonExportacionSIJP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonExportacionSIJP.Click
        Dim CantidadCampos As Integer
        Dim SubcampoTablaSueldo2 As String
        Dim SubinicioTablaSueldo2 As Integer
        Dim SublargoTablaSueldo2 As Integer

        Dim SubcampoTablaSueldo3 As String
        Dim SubvalorTablaSueldo3 As String

        Dim ContadorCampos As Integer
        Dim LineaExportacion As String
        Dim ContadorEmpleado As Integer
        Dim FilaValor As DataRow
        Dim FilaEmpleado As DataRow
        Dim FilaHijo As DataRow
        '------------------------------------------------------------------------------------------------------------------------------
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Errors from here on do not raise; the code tests Err.Number at chosen points and jumps
        ' to the labels at the end.
        On Error Resume Next
        ' In Demo state the export always uses the model liquidation '1º ENERO 2006', whatever is
        ' selected in ListaSueldo.
        If EstadoPrograma = "Demo" Then
            MsgBox("Disculpe, en estado Demo se creará un archivo en base a la liquidación de sueldos modelo.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre FROM Empleado WHERE NombreSueldo = '1º ENERO 2006'")
            ' Inicio <> 0 leaves out fields with no start position, and ORDER BY Inicio fixes the
            ' order in which fields are written on each line.
            SubAbrirTablaBDSueldo2("SELECT NombreSueldo, NombreCampo, Inicio, Largo, Tipo, Expresion FROM CampoSIJP WHERE Inicio <> 0 AND NombreSueldo = '1º ENERO 2006' ORDER BY Inicio")
        ElseIf Evaluacion = True Then
            ' Both the payment date and the period date must give FnDiasPrueba between 1 and 64.
            ' For example, a period date giving 65 or 0 switches the export to the model
            ' liquidation.
            If FnDiasPrueba(CDate(TextoFecha.Text)) <= 0 Or FnDiasPrueba(CDate(TextoFecha.Text)) > 64 Or FnDiasPrueba(CDate(TextoFechaPeriodo.Text)) <= 0 Or FnDiasPrueba(CDate(TextoFechaPeriodo.Text)) > 64 Then
                MsgBox("Disculpe, la fecha de pago y/o período de pago está fuera del rango permitido para el estado Profesional modo " & "prueba. Se exportarán datos de la liquidación modelo.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre FROM Empleado WHERE NombreSueldo = '1º ENERO 2006'")
                SubAbrirTablaBDSueldo2("SELECT NombreSueldo, NombreCampo, Inicio, Largo, Tipo, Expresion FROM CampoSIJP WHERE Inicio <> 0 AND NombreSueldo = '1º ENERO 2006' ORDER BY Inicio")
            Else
                ' Single quotes are doubled so that a liquidation name containing ' stays inside
                ' the SQL string literal.
                SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
                SubAbrirTablaBDSueldo2("SELECT NombreSueldo, NombreCampo, Inicio, Largo, Tipo, Expresion FROM CampoSIJP WHERE Inicio <> 0 AND NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' ORDER BY Inicio")
            End If
        Else
            SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
            SubAbrirTablaBDSueldo2("SELECT NombreSueldo, NombreCampo, Inicio, Largo, Tipo, Expresion FROM CampoSIJP WHERE Inicio <> 0 AND NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' ORDER BY Inicio")
        End If
        ' Falla only leaves the routine.
        If FunErrorADONET() Then GoTo Falla 'Error de ADONET
        ' Each failed check below shows its own message and goes to Falla2, which restores the
        ' cursor; no file is open yet at that point.
        For ContadorCampos = 0 To TTablaSueldo2.Rows.Count - 1
            With TTablaSueldo2.Rows(ContadorCampos)
                SubcampoTablaSueldo2 = .Item("NombreCampo").ToString
                SubinicioTablaSueldo2 = CInt(.Item("Inicio").ToString)
                SublargoTablaSueldo2 = CInt(.Item("Largo").ToString)
            End With
            If SubcampoTablaSueldo2 = "Cónyuge" Then
                ' Cónyuge must be one character wide because the export writes a single T or F for
                ' it.
                If SublargoTablaSueldo2 <> 1 Then
                    MsgBox("En el campo CONYUGE el largo es necesario que sea 1 en vez de " & SublargoTablaSueldo2 & ". No" & " es posible realizar la exportación de datos.", MsgBoxStyle.Critical)
                    GoTo Falla2
                End If
            ElseIf SubcampoTablaSueldo2 = "CUIL" Then
                ' CUIL must be 11 wide because the export builds it from 2 + 8 + 1 characters.
                If SublargoTablaSueldo2 <> 11 Then
                    MsgBox("En el campo CUIL el largo es necesario que sea 11 en vez de " & SublargoTablaSueldo2 & ". No es posible rea" & "lizar la exportación de datos.", MsgBoxStyle.Critical)
                    GoTo Falla2
                End If
            End If
            ' The last layout row has no successor to compare against, so the check ends there.
            If ContadorCampos + 1 > TTablaSueldo2.Rows.Count - 1 Then Exit For
            With TTablaSueldo2.Rows(ContadorCampos + 1)
                ' Fields must touch exactly. For example, CUIL with Inicio 1 and Largo 11 requires
                ' the next field to start at 12; either a gap or an overlap stops the export.
                If CDbl(.Item("Inicio").ToString) <> SubinicioTablaSueldo2 + SublargoTablaSueldo2 Then
                    MsgBox("Entre los campos " & UCase(SubcampoTablaSueldo2) & " y " & UCase(.Item("NombreCampo").ToString) & " existe un error de datos entre Lar" _
                    & "go e Inicio. No es posible realizar la exportación de datos.", MsgBoxStyle.Critical)
                    GoTo Falla2
                End If
            End With
        Next ContadorCampos
        '------------------------------------------------------------------------------------------------------------------------------
        With SaveFileDialogo
            .Title = "Guardar archivo de exportación SIJP"
            ' Clearing the name first means a cancelled dialog leaves FileName empty, which is
            ' taken as "do not export".
            .FileName = ""
            .DefaultExt = "txt"
            .Filter = "Archivos de texto|*.txt"
            .ShowDialog()
            If .FileName = "" Then
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            ' File number 1 is shared with PrintLine and FileClose below, and Output mode creates
            ' or overwrites the chosen file.
            FileOpen(1, .FileName, OpenMode.Output)
        End With
        ContadorCampos = 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Each employee produces one line with no separators, built by appending fields in the
        ' Inicio order validated above.
        For ContadorEmpleado = 0 To TTablaSueldo.Rows.Count - 1
            With TTablaSueldo.Rows(ContadorEmpleado)
                LineaExportacion = ""
                For CantidadCampos = 0 To TTablaSueldo2.Rows.Count - 1

                    With TTablaSueldo2.Rows(CantidadCampos)
                        ' Tipo "V" marks a value stored per employee; any other Tipo is read from
                        ' the employee's own columns in the Select Case below.
                        If .Item("Tipo").ToString = "V" Then
                            On Error Resume Next
                            ' The stored value is looked up by the ListaSueldo name, the field
                            ' name and the employee's Legajo.
                            SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Valor, NombreCampo FROM EmpleadoCampo WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND NombreCampo = '" & Replace(.Item("NombreCampo").ToString, "'", "''") & "' AND Legajo = " & TTablaSueldo.Rows(ContadorEmpleado).Item("Legajo").ToString)
                            If Err.Number <> 0 Then GoTo MsgErrorBuscando
                            ' Rows(0) fails when the employee has no stored value for this field.
                            ' MsgErrorBuscando then closes the files and stops without a message.
                            FilaValor = TTablaSueldo3.Rows(0)
                            If Err.Number <> 0 Then GoTo MsgErrorBuscando
                            On Error GoTo 0

                            ' With Expresion "N", the stored Valor is a formula passed to
                            ' SubCalculoFormula together with the field name; otherwise Valor is
                            ' written as text.
                            If .Item("Expresion").ToString = "N" Then
                                If Err.Number <> 0 Then GoTo MsgErrorBuscando
                                On Error GoTo 0
                                CalculoCampo = True
                                SubcampoTablaSueldo3 = FilaValor.Item("NombreCampo").ToString
                                SubvalorTablaSueldo3 = FilaValor.Item("Valor").ToString
                                On Error Resume Next
                                ' The employee's Resultado row and Empleado IngresoDerecho are
                                ' opened into TTablaSueldo8 and TTablaSueldo7 before the formula
                                ' runs. A failure here goes to MsgErrorBase, which shows
                                ' Err.Description.
                                SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & TTablaSueldo.Rows(ContadorEmpleado).Item("Legajo").ToString)
                                SubAbrirTablaBDSueldo7("SELECT NombreSueldo, Legajo, IngresoDerecho FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & TTablaSueldo.Rows(ContadorEmpleado).Item("Legajo").ToString)
                                If Err.Number <> 0 Then GoTo MsgErrorBase 'Error de OBDC
                                On Error GoTo 0 'Error de parámetro faltantes en tabla Empleado
                                Call SubCalculoFormula(SubvalorTablaSueldo3, SubcampoTablaSueldo3)
                                CalculoCampo = False
                                ' Cancelar is cleared so the next export does not stop at once.
                                ' File 1 is closed with only the lines written so far.
                                If Cancelar = True Then
                                    Cancelar = False
                                    FileClose(1)
                                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                                ' Str puts a leading space before a non-negative number, so Len -
                                ' 1 is its printed length. For example, 1234.5 gives " 1234.5"
                                ' (length 7); with Largo 10 it gets 10 - 7 + 1 = 4 leading spaces,
                                ' making it right-aligned in 10 characters.
                                If Len(Str(ResultadoFormula)) - 1 > CDbl(.Item("Largo").ToString) Then
                                    LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Right(ResultadoFormula, CInt(.Item("Largo").ToString))
                                Else
                                    LineaExportacion = LineaExportacion _
                                    & New String(CChar(" "), CDbl(.Item("Largo").ToString) - Len(Str(ResultadoFormula)) + 1) _
                                    & ResultadoFormula
                                End If
                            Else
                                ' Text values are cut to their leftmost Largo characters, or
                                ' right-aligned with leading spaces. For example, "ABC" with Largo
                                ' 5 becomes "  ABC".
                                If Len(FilaValor.Item("Valor").ToString) > CDbl(.Item("Largo").ToString) Then
                                    LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Left(FilaValor.Item("Valor").ToString, CInt(.Item("Largo").ToString))
                                Else
                                    LineaExportacion = LineaExportacion _
                                    & New String(CChar(" "), CDbl(.Item("Largo").ToString) - Len(FilaValor.Item("Valor").ToString)) _
                                    & FilaValor.Item("Valor").ToString
                                End If
                            End If
                        Else
                            On Error Resume Next
                            ' The employee's Empleado row is queried again for every fixed field,
                            ' and row 0 is used for all the columns below.
                            SubAbrirTablaBDSueldo5("SELECT NombreSueldo, Legajo, Nombre, CUIL, EstadoCivil, SituacionSIJP, CondicionSIJP, " & "ActividadSIJP, ZonaSIJP, ContratacionSIJP, OSocialSIJP FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & TTablaSueldo.Rows(ContadorEmpleado).Item("Legajo").ToString)
                            If Err.Number <> 0 Then GoTo MsgErrorBuscando
                            FilaEmpleado = TTablaSueldo5.Rows(0)
                            Select Case .Item("NombreCampo").ToString
                                Case "Apellido y Nombre"
                                    ' The name is left-aligned. For example, a 10-character name
                                    ' with Largo 30 gets 20 trailing spaces.
                                    If Len(FilaEmpleado.Item("Nombre").ToString) < CDbl(.Item("Largo").ToString) Then
                                        LineaExportacion = LineaExportacion _
                                        & FilaEmpleado.Item("Nombre").ToString _
                                        & New String(CChar(" "), CDbl(.Item("Largo").ToString) - Len(FilaEmpleado.Item("Nombre").ToString))
                                    Else
                                        LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Left(FilaEmpleado.Item("Nombre").ToString, CInt(.Item("Largo").ToString))
                                    End If
                                Case "Cantidad de Hijos"
                                    On Error Resume Next
                                    SubAbrirTablaBDSueldo6("SELECT NombreSueldo, Legajo, ApellidoNombreHijo FROM Hijos WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") _
                                    & "' AND Legajo = " & TTablaSueldo.Rows(ContadorEmpleado).Item("Legajo").ToString)
                                    If Err.Number <> 0 Then GoTo MsgErrorBuscando 'Error de ADONET
                                    ' Rows(0) fails when the employee has no children, leaving Err
                                    ' set; the next line uses that as the no-children test.
                                    FilaHijo = TTablaSueldo6.Rows(0)
                                    ' With no children the field is space-padded rather than
                                    ' zero-padded. For example, Largo 2 gives " 0".
                                    If Err.Number <> 0 Then 'Sin hijos registrados
                                        LineaExportacion = LineaExportacion _
                                        & New String(CChar(" "), CDbl(.Item("Largo").ToString) - 1) _
                                        & "0"
                                    Else
                                        ' Counts are zero-padded. For example, Str(3) = " 3" has
                                        ' length 2, and with Largo 2 it gets 2-2+1 = 1 zero,
                                        ' making "03". When Largo is not larger than the number of
                                        ' digits, the rightmost Largo characters are kept.
                                        If Len(Str(TTablaSueldo6.Rows.Count)) - 1 >= CDbl(.Item("Largo").ToString) Then
                                            LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Right(Str(TTablaSueldo6.Rows.Count), CInt(.Item("Largo").ToString))
                                        Else
                                            LineaExportacion = LineaExportacion _
                                            & New String(CChar("0"), CDbl(.Item("Largo").ToString) - Len(Str(TTablaSueldo6.Rows.Count)) + 1) _
                                            & TTablaSueldo6.Rows.Count
                                        End If
                                    End If
                                    ' Error trapping is turned off after the children count.
                                    On Error GoTo 0 'Error de ausencia de cantidad de hijos
                                Case "Código de Actividad"
                                    ' The Empleado column name is passed so that SubRegistrarCampo
                                    ' can append its leftmost Largo characters, or spaces when it
                                    ' is empty.
                                    Call SubRegistrarCampo("ActividadSIJP", FilaEmpleado, LineaExportacion, TTablaSueldo2.Rows(CantidadCampos))
                                Case "Código de Condición"
                                    Call SubRegistrarCampo("CondicionSIJP", FilaEmpleado, LineaExportacion, TTablaSueldo2.Rows(CantidadCampos))
                                Case "Código de Modalidad de Contratación"
                                    Call SubRegistrarCampo("ContratacionSIJP", FilaEmpleado, LineaExportacion, TTablaSueldo2.Rows(CantidadCampos))
                                Case "Código de Obra Social"
                                    Call SubRegistrarCampo("OSocialSIJP", FilaEmpleado, LineaExportacion, TTablaSueldo2.Rows(CantidadCampos))
                                Case "Código de Situación"
                                    Call SubRegistrarCampo("SituacionSIJP", FilaEmpleado, LineaExportacion, TTablaSueldo2.Rows(CantidadCampos))
                                Case "Código de Zona"
                                    ' Unlike the other code columns, the zone keeps its rightmost
                                    ' Largo characters.
                                    If FilaEmpleado.Item("ZonaSIJP").ToString <> "" Then
                                        LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Right(FilaEmpleado.Item("ZonaSIJP").ToString, CInt(.Item("Largo").ToString))
                                    Else
                                        LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Space(CInt(.Item("Largo").ToString))
                                    End If
                                Case "Cónyuge"
                                    ' Only the exact text "Soltero/a" gives F; any other value,
                                    ' including an empty one, gives T.
                                    If FilaEmpleado.Item("EstadoCivil").ToString = "Soltero/a" Then
                                        LineaExportacion = LineaExportacion & "F"
                                    Else : LineaExportacion = LineaExportacion & "T"
                                    End If
                                Case "CUIL"
                                    ' Characters 1–2, 4–11 and the last one are kept. For a
                                    ' 13-character value such as "20-12345678-9", this gives
                                    ' "20123456789", dropping positions 3 and 12.
                                    LineaExportacion = LineaExportacion _
                                    & Microsoft.VisualBasic.Left(FilaEmpleado.Item("CUIL").ToString, 2) _
                                    & Microsoft.VisualBasic.Mid(FilaEmpleado.Item("CUIL").ToString, 4, 8) _
                                    & Microsoft.VisualBasic.Right(FilaEmpleado.Item("CUIL").ToString, 1)
                                ' The message appears once for each employee whose line reaches
                                ' this field, and the loop goes on.
                                Case Else
                                    MsgBox("El campo " & UCase(TTablaSueldo2.Rows(CantidadCampos).Item("NombreCampo").ToString) _
                                    & " no es reconocible como fijo.", MsgBoxStyle.Critical)
                            End Select
                        End If
                    End With
                Next
                ' PrintLine writes the assembled line followed by a line terminator.
                PrintLine(1, LineaExportacion)
            End With
        Next
        ' The file is closed only after every employee line has been written.
        FileClose(1)
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("El archivo de exportación ha sido generado con éxito.", MsgBoxStyle.Information)
        Exit Sub
Falla:
        Exit Sub
' Falla2 is reached only from the layout checks, before the file is opened, so only the cursor
' needs restoring.
Falla2:
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub
MsgErrorBuscando:
        ' FileClose() without arguments closes every file opened with FileOpen, including number
        ' 1.
        FileClose()
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub
MsgErrorBase:
        ' Err.Description still holds the error raised by the failing query.
        MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, MsgBoxStyle.Critical)
        FileClose()
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        Exit Sub
    End Sub
    ''' <summary>
    ''' The caller passes a String to the ByRef Object parameter, and VB copies the concatenated
    ''' result back into the caller's variable after the call. A non-empty column adds its leftmost
    ''' Largo characters; an empty one adds Largo spaces.
    ''' </summary>
    Private Sub SubRegistrarCampo(ByRef Campo As String, ByRef FTablaSueldo As DataRow, ByRef LineaExportacion As Object, ByVal FTablaSueldo2 As DataRow)
        If FTablaSueldo.Item(Campo).ToString <> "" Then
            LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Left(FTablaSueldo.Item(Campo).ToString, CInt(FTablaSueldo2.Item("Largo").ToString))
        Else
            LineaExportacion = LineaExportacion & Microsoft.VisualBasic.Space(CInt(FTablaSueldo2.Item("Largo").ToString))
        End If

    End Sub
    Private Sub BotonHijoSueldo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonHijoSueldo.Click
        ' The shared MHijoS instance is shown modally, so the salary form waits until it closes.
        MHijoS.DefInstance.ShowDialog()
    End Sub

    Private Sub BotonHijoSueldo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonHijoSueldo.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para ingresar a las ventanas de edición de hijos"
    End Sub
    ''' <summary>
    ''' The current liquidation and both dates are copied into the Glb globals before a new ILibro
    ''' is created and shown modally on each click.
    ''' </summary>
    Private Sub BotonLibro_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonLibro.Click
        GlbListaSueldo = ListaSueldo.Text
        GlbTextoFecha = TextoFecha.Text
        GlbTextoFechaPeriodo = TextoFechaPeriodo.Text
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
        Dim f As ILibro
        f = New ILibro
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same MouseMove pattern; the hint refers to printing the salary book.
    ''' </summary>
    Private Sub BotonLibro_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonLibro.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para imprimir el libro de sueldos"
    End Sub

    ''' <summary>
    ''' Same MouseMove pattern; the hint refers to editing the active employee's concept.
    ''' </summary>
    Private Sub BotonModificar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonModificar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para modificar el concepto del empleado activo"
    End Sub

End Class
