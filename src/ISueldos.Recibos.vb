' Builds plain-text pay receipts for every employee of the selected payroll, then sends them to a
' print preview or a print dialog. The click handler loads the employer header and the employee
' list. For each employee it reloads that employee's concept lines, totals and basic-pay row, and
' appends two fixed-column copies of the receipt to InformacionImpresion: the first is signed by
' the employee, the second by the employer. Demo mode, or an evaluation whose dates fall outside
' the allowed range, forces the header queries to the fixed demo payroll. The whole handler runs
' under On Error Resume Next, so a failing statement is skipped rather than stopping the run.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports OleDb
Imports System.Data
Imports System.Drawing.Printing
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Shows a dialog only when every query succeeds; any failed load clears OK, and then nothing
    ''' is previewed or printed.
    ''' </summary>
    Private Sub BotonRecibos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonRecibos.Click
        Dim OK As Boolean = True

        ' The wait cursor is set on LanbeRen's default instance, not on this form, and is reset
        ' there near the end whatever the outcome.
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim J As Integer
        ' From here on, a runtime error skips only the statement that raised it; the Err.Clear and
        ' Err.Number checks further down depend on this to detect a missing row or a failed
        ' dialog.
        On Error Resume Next
        Dim FR As Single
        Dim Contador As Byte
        Dim TxRow2 As DataRow
        Dim TxRow As DataRow
        Dim TxRow4 As DataRow
        Dim TxRow5 As DataRow
        Dim TxRow3 As DataRow
        Dim Cancela As PrintDialog
        Dim CancelaX As PrintPreviewDialog
        Dim IconoX As Drawing.Icon

        ' Demo mode ignores the list selection and always loads the payroll named '1º ENERO 2006'.
        If EstadoPrograma = "Demo" Then
            MsgBox("Disculpe, en estado Demo no se actualizará el reporte. Se visualizarán los recibos de la liquidación Demo.", MsgBoxStyle.Information)
            'Llama a las funciones que carga la base en memoria
            SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre, CUIL, IngresoDerecho, Cargo, Sector, Categoria, RemuneracionAsignada FROM Empleado WHERE NombreSueldo = '1º ENERO 2006'")
            SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, DocEmpleador1, CUIT, DocEmpleador2, Inscripcion, DocEmpleador3, DocEmpleadoA, Caja, FechaDeposito, PeriodoDeposito, BancoDeposito, FechaDerecha, LugarPago FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
        ElseIf Evaluacion Then
            ' FnDiasPrueba must return 1 to 64 for both the payment date and the period date; a
            ' result of 0 or 65 for either one loads the demo payroll header and employee list
            ' instead.
            If FnDiasPrueba(CDate(TextoFecha.Text)) <= 0 Or FnDiasPrueba(CDate(TextoFecha.Text)) > 64 Or FnDiasPrueba(CDate(TextoFechaPeriodo.Text)) <= 0 Or FnDiasPrueba(CDate(TextoFechaPeriodo.Text)) > 64 Then
                MsgBox("Disculpe, la fecha de pago y/o período de pago está fuera del rango permitido para el estado Profesional modo prueba. Se visualizarán los recibos de la liquidación Demo.", MsgBoxStyle.Information)
                SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre, CUIL, IngresoDerecho, Cargo, Sector, Categoria, RemuneracionAsignada FROM Empleado WHERE NombreSueldo = '1º ENERO 2006'")
                SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, DocEmpleador1, CUIT, DocEmpleador2, Inscripcion, DocEmpleador3, DocEmpleadoA, Caja, FechaDeposito, PeriodoDeposito, BancoDeposito, FechaDerecha, LugarPago FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
            Else
                'Llama a las funciones que carga la base en memoria
                SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre, CUIL, IngresoDerecho, Cargo, Sector, Categoria, RemuneracionAsignada FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
                ' As in the line above, single quotes in the selected name are doubled so that it
                ' stays one SQL string literal.
                SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, DocEmpleador1, CUIT, DocEmpleador2, Inscripcion, DocEmpleador3, DocEmpleadoA, Caja, FechaDeposito, PeriodoDeposito, BancoDeposito, FechaDerecha, LugarPago FROM Descripcion WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
            End If
        Else
            'Llama a las funciones que carga la base en memoria
            SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre, CUIL, IngresoDerecho, Cargo, Sector, Categoria, RemuneracionAsignada FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
            SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, DocEmpleador1, CUIT, DocEmpleador2, Inscripcion, DocEmpleador3, DocEmpleadoA, Caja, FechaDeposito, PeriodoDeposito, BancoDeposito, FechaDerecha, LugarPago FROM Descripcion WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        End If

        ' A True result from FunErrorADONET is treated as a failed load: no text is built and OK
        ' goes False.
        If Not FunErrorADONET() Then
            ' The first Descripcion row supplies the employer header that is repeated on every
            ' receipt.
            TxRow2 = TTablaSueldo2.Rows(0)
            ' Every line of the text ends in a line break followed by a tab, so every printed
            ' line, the first included, starts with a tab.
            InformacionImpresion = vbCrLf + vbTab
                ' With Check2Recibos checked, GlbCantidadConceptosTope is the largest
                ' counted-concept total for which the second copy gets an extra blank line before
                ' it: 19 on Legal paper, 10 on any other paper size.
                If Check2Recibos.Checked = True Then
                    If Me.PrintDocumento2R.DefaultPageSettings.PaperSize.Kind = PaperKind.Legal Then
                        GlbCantidadConceptosTope = 19
                    Else
                        GlbCantidadConceptosTope = 10
                    End If
                End If

                ' Ciclo indexes both the employee rows and the Conceptos array, so Conceptos needs
                ' one slot per employee row.
                For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
                    TxRow = TTablaSueldo.Rows(Ciclo)
                    ' Contador 1 builds the employee's copy with the receipt statement and
                    ' Contador 2 builds the employer's copy; the queries below run again for each
                    ' copy.
                    For Contador = 1 To 2
                        'Llama a las funciones que carga la base en memoria
                        If EstadoPrograma = "Demo" Then
                            ' Per employee, table 3 gets the concept lines in Orden order, table 4
                            ' the totals row, table 6 the concepts other than type FI (used only
                            ' for counting), and table 5 the concept named in
                            ' RemuneracionAsignada, for Básico. Legajo is inserted without quotes,
                            ' as a numeric literal.
                            SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Concepto, Legajo, Tipo, Multiplicador, Resultado FROM Parcial WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " & TxRow("Legajo").ToString & " ORDER BY Orden")
                            SubAbrirTablaBDSueldo4("SELECT NombreSueldo, Legajo, Bruto, Adicional, Neto, Deduccion, Letra FROM Resultado WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " & TxRow("Legajo").ToString)
                            SubAbrirTablaBDSueldo6("SELECT * FROM Parcial WHERE NombreSueldo = '1º ENERO 2006' AND Tipo <> 'FI' AND Legajo = " & TxRow("Legajo").ToString)
                            ' Skipped when the employee has no assigned remuneration concept;
                            ' table 5 then keeps its previous contents, which the Básico code
                            ' reads only when RemuneracionAsignada is set.
                            If TxRow("RemuneracionAsignada").ToString <> "" Then
                                SubAbrirTablaBDSueldo5("SELECT NombreSueldo, Concepto, Legajo, Tipo, Multiplicador, Resultado FROM Parcial WHERE NombreSueldo = '1º ENERO 2006' AND Concepto = '" & Replace(TxRow("RemuneracionAsignada").ToString, "'", "''") & "' AND Legajo = " & TxRow("Legajo").ToString & " ORDER BY Orden")
                            End If
                        Else
                            SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Concepto, Legajo, Tipo, Multiplicador, Resultado FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & TxRow("Legajo").ToString & " ORDER BY Orden")
                            SubAbrirTablaBDSueldo4("SELECT NombreSueldo, Legajo, Bruto, Adicional, Neto, Deduccion, Letra FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & TxRow("Legajo").ToString)
                            SubAbrirTablaBDSueldo6("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Tipo <> 'FI' AND Legajo = " & TxRow("Legajo").ToString)
                            If TxRow("RemuneracionAsignada").ToString <> "" Then
                                SubAbrirTablaBDSueldo5("SELECT NombreSueldo, Concepto, Legajo, Tipo, Multiplicador, Resultado FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Concepto = '" & Replace(TxRow("RemuneracionAsignada").ToString, "'", "''") & "' AND Legajo = " & TxRow("Legajo").ToString & " ORDER BY Orden")
                            End If
                        End If
                        If Not FunErrorADONET() Then

                            ' Counts table 6 rows, so FI concepts are left out of the count
                            ' compared with the tope.
                            Conceptos(Ciclo) = TTablaSueldo6.Rows.Count 'actualiza la cantidad de conceptos

                            If Check2Recibos.Checked = True Then
                                ' Example: on Legal paper, an employee with 15 counted concepts
                                ' gets one extra blank line before the employer copy; one with 20
                                ' does not.
                                If Contador = 2 And Conceptos(Ciclo) <= GlbCantidadConceptosTope Then
                                    InformacionImpresion = InformacionImpresion + vbCrLf + vbTab
                                End If
                            End If


                            ' The lines below pad each value with Space(width - length) to reach
                            ' fixed columns. A value longer than its width gives Space a negative
                            ' count, which raises an error, and under On Error Resume Next that
                            ' whole line is then left out of the text.
                            InformacionImpresion = InformacionImpresion & "RECIBO DE HABERES - Ley Nº 20.744 - Empresa :  " & TxRow2("Empleador").ToString & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & "Domicilio :  " & TxRow2("Domicilio").ToString & vbCrLf + vbTab
                            ' Example: a DocEmpleador1 of 5 characters gets 17 spaces, so CUIT
                            ' starts 22 characters after the start of the line's text.
                            InformacionImpresion = InformacionImpresion & TxRow2("DocEmpleador1").ToString & Space(22 - Len(TxRow2("DocEmpleador1").ToString)) & TxRow2("CUIT").ToString & Space(17 - Len(TxRow2("CUIT").ToString)) & TxRow2("DocEmpleador2").ToString & Space(22 - Len(TxRow2("DocEmpleador2").ToString)) & TxRow2("Inscripcion").ToString & vbCrLf + vbTab
                            ' When there is no last-deposit date, 14 spaces take the date's place
                            ' so that DocEmpleador3 and Caja stay in their columns.
                            If TxRow2("FechaDeposito").ToString <> "" Then
                                InformacionImpresion = InformacionImpresion & "Fecha último depósito :  " & FormatDateTime(CDate(TxRow2("FechaDeposito").ToString), DateFormat.ShortDate) & Space(14 - Len(FormatDateTime(CDate(TxRow2("FechaDeposito").ToString), DateFormat.ShortDate))) & TxRow2("DocEmpleador3").ToString & Space(22 - Len(TxRow2("DocEmpleador3").ToString)) & TxRow2("Caja").ToString & vbCrLf + vbTab
                            Else
                                InformacionImpresion = InformacionImpresion & "Fecha último depósito :  " & Space(14) & TxRow2("DocEmpleador3").ToString & Space(22 - Len(TxRow2("DocEmpleador3").ToString)) & TxRow2("Caja").ToString & vbCrLf + vbTab
                            End If
                            InformacionImpresion = InformacionImpresion & "Período :  " & TxRow2("PeriodoDeposito").ToString & Space(26 - TxRow2("PeriodoDeposito").ToString.Length) & "  Banco :  " & TxRow2("BancoDeposito").ToString & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & "Legajo :  " & TxRow("Legajo").ToString & Space(7 - Len(TxRow("Legajo").ToString)) & "Nombre :  " & TxRow("Nombre").ToString & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & "Ingreso :  " & FormatDateTime(CDate(TxRow("IngresoDerecho").ToString), DateFormat.ShortDate) & Space(12 - Len(FormatDateTime(CDate(TxRow("IngresoDerecho").ToString), DateFormat.ShortDate))) & "Categoría :  " & TxRow("Categoria").ToString.Trim & Space(23 - Len(TxRow("Categoria").ToString.Trim)) & TxRow2("DocEmpleadoA").ToString.Trim & Space(9 - Len(TxRow2("DocEmpleadoA").ToString.Trim)) & TxRow("CUIL").ToString.Trim & vbCrLf + vbTab
                            If TxRow("RemuneracionAsignada").ToString <> "" Then
                                ' Err is cleared first so that the check below sees only a failure
                                ' of Rows(0), which happens when the assigned concept has no row
                                ' in table 5; Básico is then printed empty.
                                Err.Clear()
                                TxRow5 = TTablaSueldo5.Rows(0)
                                If Err.Number <> 0 Then
                                    Err.Clear()
                                    InformacionImpresion = InformacionImpresion & "Cargo :  " & TxRow("Cargo").ToString & Space(23 - Len(TxRow("Cargo").ToString)) & "Sector :  " & TxRow("Sector").ToString & Space(22 - TxRow("Sector").ToString.Length) & "Básico :" & vbCrLf + vbTab
                                Else
                                    ' For FH and FM concepts, Básico is the unit amount, Resultado
                                    ' divided by Multiplicador. For example, 30000 with a
                                    ' multiplier of 200 shows 150 with two decimals. Val reads
                                    ' only a period as decimal separator, and both strings go
                                    ' through FnFormulaNumeroComaPorPunto before it.
                                    If TxRow5("Tipo").ToString = "FH" Or TxRow5("Tipo").ToString = "FM" Then ' Incluye Fijo por Jornada 2011.
                                        FR = Val(FnFormulaNumeroComaPorPunto(TxRow5("Resultado").ToString)) / Val(FnFormulaNumeroComaPorPunto(TxRow5("Multiplicador").ToString))
                                        InformacionImpresion = InformacionImpresion & "Cargo :  " & TxRow("Cargo").ToString & Space(23 - Len(TxRow("Cargo").ToString)) & "Sector :  " & TxRow("Sector").ToString & Space(22 - TxRow("Sector").ToString.Length) & "Básico :  " & FormatNumber(FR, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                                    Else
                                        ' Any other type shows Resultado itself as the basic
                                        ' amount.
                                        InformacionImpresion = InformacionImpresion & "Cargo :  " & TxRow("Cargo").ToString & Space(23 - Len(TxRow("Cargo").ToString)) & "Sector :  " & TxRow("Sector").ToString & Space(22 - TxRow("Sector").ToString.Length) & "Básico :  " & FormatNumber(TxRow5("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                                    End If
                                End If
                            Else
                                InformacionImpresion = InformacionImpresion & "Cargo :  " & TxRow("Cargo").ToString & Space(23 - Len(TxRow("Cargo").ToString)) & "Sector :  " & TxRow("Sector").ToString & Space(22 - TxRow("Sector").ToString.Length) & "Básico :" & vbCrLf + vbTab
                            End If
                            InformacionImpresion = InformacionImpresion & "Período de pago :  " & TxRow2("NombreSueldo").ToString & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & vbCrLf + vbTab
                            ' Counted from the first character after the tab, the amounts below
                            ' end at character 34 under Unidad, 47 under R. Retención, 59 under R.
                            ' Exenta and 71 under Descuento.
                            InformacionImpresion = InformacionImpresion & "           Concepto       Unidad  R. Retención    R. Exenta   Descuento" & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & "_________________________________________________________________________________________" & vbCrLf + vbTab
                            ' Cleared first so that, when the employee has no Resultado row and
                            ' Rows(0) fails, the previous employee's totals are not reused; the
                            ' total lines that read TxRow4 then fail and are skipped.
                            TxRow4 = Nothing
                            TxRow4 = TTablaSueldo4.Rows(0) 'Fila del TotalOperativo
                            For J = 0 To TTablaSueldo3.Rows.Count - 1
                                TxRow3 = TTablaSueldo3.Rows(J)
                                ' FA amounts end at 59, FF at 47 and FD at 71. FM and FH print
                                ' Multiplicador ending at 34 and Resultado 13 further on, at 47.
                                ' Any other type, FI included, prints no line.
                                Select Case TxRow3("Tipo").ToString
                                    Case "FA"
                                        ' Example: a concept of 11 characters with an amount
                                        ' formatted to 8 characters, such as 1.234,50, gets 59 -
                                        ' 11 - 8 = 40 spaces, so the amount ends at character 59.
                                        InformacionImpresion = InformacionImpresion & TxRow3("Concepto").ToString & Space(59 - Len(TxRow3("Concepto").ToString) - Len(Trim(FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                                    Case "FF"
                                        InformacionImpresion = InformacionImpresion & TxRow3("Concepto").ToString & Space(47 - Len(TxRow3("Concepto").ToString) - Len(Trim(FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                                    Case "FM", "FH"
                                        InformacionImpresion = InformacionImpresion & TxRow3("Concepto").ToString & Space(34 - Len(TxRow3("Concepto").ToString) - Len(Trim(FormatNumber(TxRow3("Multiplicador").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow3("Multiplicador").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & Space(13 - Len(Trim(FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                                    Case "FD"
                                        InformacionImpresion = InformacionImpresion & TxRow3("Concepto").ToString & Space(71 - Len(TxRow3("Concepto").ToString) - Len(Trim(FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow3("Resultado").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                                End Select
                            Next
                            InformacionImpresion = InformacionImpresion & "_________________________________________________________________________________________" & vbCrLf + vbTab
                            ' Totals share the concept columns: Bruto ends at 47 (14 characters of
                            ' label plus 33), Adicional at 59 and Deduccion at 71.
                            InformacionImpresion = InformacionImpresion & "       Totales" & Space(33 - Len(Trim(FormatNumber(TxRow4("Bruto").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow4("Bruto").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & Space(12 - Len(Trim(FormatNumber(TxRow4("Adicional").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow4("Adicional").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & Space(12 - Len(Trim(FormatNumber(TxRow4("Deduccion").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)))) & FormatNumber(TxRow4("Deduccion").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & "   Total neto $ " & FormatNumber(TxRow4("Neto").ToString, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & vbCrLf + vbTab
                            InformacionImpresion = InformacionImpresion & "Son pesos :  " & TxRow4("Letra").ToString & vbCrLf + vbTab
                            ' FechaDerecha must convert with CDate; if it doesn't, this line is
                            ' skipped like any other failing line.
                            InformacionImpresion = InformacionImpresion & " Fecha :  " & FormatDateTime(CDate(TxRow2("FechaDerecha").ToString), DateFormat.ShortDate) & Space(13 - Len(FormatDateTime(CDate(TxRow2("FechaDerecha").ToString), DateFormat.ShortDate))) & "Lugar de pago :  " & TxRow2("LugarPago").ToString & vbCrLf + vbTab
                            ' Only the employee's copy carries the receipt statement; both copies
                            ' end with a signature line, labelled for the employee on copy 1 and
                            ' the employer on copy 2.
                            If Contador = 1 Then
                                InformacionImpresion = InformacionImpresion & "Recibí el importe neto de esta liquidación en pago de mi remuneración correspondiente al período indicado y duplicado de la misma conforme a le Ley vigente."
                                InformacionImpresion = InformacionImpresion & vbCrLf + vbTab
                                InformacionImpresion = InformacionImpresion & vbCrLf + vbTab
                                InformacionImpresion = InformacionImpresion & "                                                               _______________________" & vbCrLf + vbTab
                                InformacionImpresion = InformacionImpresion & "                                                                   Firma empleado" & vbCrLf + vbTab
                            Else
                                InformacionImpresion = InformacionImpresion & vbCrLf + vbTab
                                InformacionImpresion = InformacionImpresion & vbCrLf + vbTab
                                InformacionImpresion = InformacionImpresion & "                                                               _______________________" & vbCrLf + vbTab
                                InformacionImpresion = InformacionImpresion & "                                                                  Firma empleador" & vbCrLf + vbTab
                            End If
                        Else
                            ' A failed per-employee load ends the run once this employee's inner
                            ' loop finishes, and no dialog opens.
                            OK = False
                        End If
                    Next
                    ' OK is checked only between employees, so after a failure on the first copy
                    ' the second copy is still attempted.
                    If Not OK Then Exit For
                Next
            Else
                OK = False
            End If

            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
            ' Errors skipped while the text was built are cleared here, so the Err.Number checks
            ' after each dialog report only dialog failures.
            Err.Clear()
            If OK Then

                ' Both branches use PrintDocumento2R when Check2Recibos is checked and
                ' PrintDocumentoR otherwise.
                If CheckPrevisualizar.Checked = True Then

                CancelaX = New PrintPreviewDialog

                With CancelaX

                    If Check2Recibos.Checked = True Then

                        .Document = Me.PrintDocumento2R


                    Else

                        .Document = Me.PrintDocumentoR

                    End If

                        .Text = "TelteRix LanbeRen 2010"
                        ' If the icon file is missing from the startup folder, the constructor's
                        ' error is skipped and IconoX stays Nothing, which is why its Dispose
                        ' below is guarded.
                        IconoX = New Drawing.Icon(Application.StartupPath & "\TelteRix.ico")
                        .Icon = IconoX
                        .ShowDialog()
                        ' Set after the preview has closed, so it affects only later printing of
                        ' this document; StandardPrintController prints without a progress dialog.
                        .Document.PrintController = New System.Drawing.Printing.StandardPrintController

                    End With


                    If Err.Number <> 0 Then
                        MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & vbCrLf & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' The dialog and the icon are created on each click and released here. The
                    ' print documents are form members and stay alive.
                    CancelaX.Dispose()
                    If IconoX IsNot Nothing Then IconoX.Dispose()
                Else

                    Cancela = New PrintDialog

                    With Cancela

                        If Check2Recibos.Checked = True Then

                            .Document = Me.PrintDocumento2R

                        Else

                            .Document = Me.PrintDocumentoR

                        End If

                        ' Lets the user pick a page range; printing starts only when the dialog
                        ' returns OK.
                        .AllowSomePages = True

                        If .ShowDialog() = DialogResult.OK Then

                            .Document.Print()

                        End If

                    End With

                    If Err.Number <> 0 Then
                        MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Cancela.Dispose()

                End If

            End If

    End Sub

End Class
