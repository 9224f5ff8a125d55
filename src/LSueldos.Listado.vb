' Builds a plain-text payroll report in InformacionImpresion from the database, then either
' previews it or sends it to the printer. Option buttons pick one of four layouts: amount totals
' per run (Resultado); concept detail grouped by run, by cost center or by employee (Parcial),
' with optional totals; amount totals per cost center and run; or a matrix of up to six concepts
' for the selected employees of one run. Grouping compares each row's key with the key kept in a
' "Copia" variable and looks at the next row to decide when a subtotal closes, so each query's
' ORDER BY must match the grouping. Errors are handled with On Error Resume Next and later Err
' checks. Bandera carries a failed query through to skip printing.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Handles the print button. It validates input, picks a query and a layout from the option
	''' buttons, and builds the whole report text before any print dialog opens. That way the
	''' preview and the printed pages both see the finished text.
	''' </summary>
	Private Sub BotonImprimirLista_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonImprimirLista.Click
		' Each "Copia" variable holds the group key of the last row written. A new value means a
		' new header, and a difference from the next row means a subtotal closes.
		Dim CentroCostoCopia As String = ""
		Dim x As String
		' Starts True and turns False only when a query reports an error, so printing happens
		' unless a query failed.
		Dim Bandera As Boolean = True
		' Index into the parallel matrix lists. Only selected employees advance it. It is a Byte,
		' so it counts 0 to 255.
		Dim MarcarLista As Byte
		Dim LegajoEmpleadoCopia As String = ""
		' Used as the ListBox item index in every matrix loop, both over concepts and over
		' employees.
		Dim MarcarConcepto As Short
		Dim SueldoEmpleadoCopia As String = ""
		' Number of concepts chosen for the matrix before padding.
		Dim Cantidad As Integer
		' Totals are Decimal, so large totals still hold exact cents.
		Dim SueldoEmpleadoTotalParcial, TotalSueldoEmpleado, SueldoEmpleadoCentroTotal, TotalCentroResultado As Decimal
		' GranTotalSueldo, GranTotalSueldoEmpleado and GranTotalSueldoCopia are handed to the line
		' helpers. GranTotalSueldoEmpleado2 is only ever added to, so it ends as the sum of
		' Resultado over every row read.
		Dim GranTotalSueldo, GranTotalSueldoCopia, GranTotalSueldoEmpleado, GranTotalSueldoEmpleado2 As Decimal
		Dim SueldoEmpleadoBruto, SueldoEmpleadoAdicional, SueldoEmpleadoDeduccion, SueldoEmpleadoNeto, SueldoEmpleadoInvisible As Decimal
		Dim TotalCentroBruto, TotalCentroAdicional, TotalCentroDeduccion, TotalCentroNeto, TotalCentroInvisible As Decimal
		Dim GranTotalSueldoBruto, GranTotalSueldoAdicional, GranTotalSueldoDeduccion, GranTotalSueldoNeto, GranTotalSueldoInvisible As Decimal
		' Column totals of the concept matrix, one per concept slot.
		Dim TotalConceptoLista1, TotalConceptoLista2, TotalConceptoLista3, TotalConceptoLista4, TotalConceptoLista5, TotalConceptoLista6 As Decimal
		' Invalid input leaves the method before the cursor changes, so there is nothing to
		' restore.
		If FnVerificacionDatoCorrecto() = False Then Exit Sub
		' The wait cursor is shown on the LanbeRen form. It is restored at the end, or earlier if
		' the print dialog is cancelled.
		LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
		' Totals report. It has one row per employee and run, with Bruto, Adicional, Deduccion,
		' Neto and Invisible amounts.
		If OpcionTotal.Checked = True Then
			' x is passed to SubCondicionTabla and then spliced into the query as the WHERE
			' condition.
			SubCondicionTabla(x)
			' From here on, a failing statement is skipped and recorded in Err instead of stopping
			' the method. This stays in force through printing, unless the matrix branch turns it
			' off.
			On Error Resume Next
			' Rows sorted by run name, then legajo. Grouping by run below depends on rows of the
			' same run being adjacent.
			SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre, Apellido, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE " & x & " ORDER BY NombreSueldo, Legajo")
			' FunErrorADONET returns False when the query succeeded. Otherwise the report is
			' skipped through Bandera.
			If FunErrorADONET() = False Then
				' Reset so the report text holds only this run's output.
				InformacionImpresion = ""
				Dim CantidadSueldo As Integer = TTablaSueldo.Rows.Count - 1
				For Ciclo = 0 To CantidadSueldo
					Dim Registro As DataRow = TTablaSueldo.Rows(Ciclo)
					' A new run name starts a group. For example, rows from runs A, A, B print the
					' A header once and the B header before the third row.
					If Not SueldoEmpleadoCopia = Registro.Item("NombreSueldo").ToString Then
						SueldoEmpleadoCopia = Registro.Item("NombreSueldo").ToString
						' Report lines end with CR LF followed by a tab character.
						InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
						InformacionImpresion &= "Liquidación de sueldo : " & Registro.Item("NombreSueldo").ToString & vbCrLf & Chr(9)
						InformacionImpresion &= vbCrLf & Chr(9)
					End If
					' Each field is right-aligned with Space(width - Len(text)). The legajo fills
					' 5 columns, two spaces follow, the surname fills 22 and Bruto fills 12, so
					' the first amount ends at column 41. For example, where the regional format
					' groups with commas, Bruto 1234.5 prints as "1,234.50", which is 8 characters
					' and gets 4 leading spaces. A field wider than its column gets no padding and
					' pushes the rest of the row to the right.
					InformacionImpresion = InformacionImpresion & Space(Math.Max(0, 5 - Len(Registro.Item("Legajo").ToString))) & Registro.Item("Legajo").ToString & "  " & Registro.Item("Apellido").ToString & Space(Math.Max(0, 22 - Len(Registro.Item("Apellido").ToString))) & Space(Math.Max(0, 12 - Len(FormatNumber(Registro.Item("Bruto").ToString, 2)))) & FormatNumber(Registro.Item("Bruto").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Adicional").ToString, 2)))) & FormatNumber(Registro.Item("Adicional").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Deduccion").ToString, 2)))) & FormatNumber(Registro.Item("Deduccion").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Neto").ToString, 2)))) & FormatNumber(Registro.Item("Neto").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Invisible").ToString, 2)))) & FormatNumber(Registro.Item("Invisible").ToString, 2) & Space(2) & Registro.Item("Historico").ToString & vbCrLf & Chr(9)

					' With Option Strict Off the field text is converted to a number using the
					' regional number format. A value that does not convert raises an error and,
					' under On Error Resume Next, leaves the total unchanged.
					SueldoEmpleadoBruto += Registro.Item("Bruto").ToString
					' Run subtotals and grand totals grow together. Only the run subtotals are
					' reset when a run closes.
					SueldoEmpleadoAdicional += Registro.Item("Adicional").ToString
					SueldoEmpleadoDeduccion += Registro.Item("Deduccion").ToString
					SueldoEmpleadoNeto += Registro.Item("Neto").ToString
					SueldoEmpleadoInvisible += Registro.Item("Invisible").ToString
					GranTotalSueldoBruto += Registro.Item("Bruto").ToString
					GranTotalSueldoAdicional += Registro.Item("Adicional").ToString
					GranTotalSueldoDeduccion += Registro.Item("Deduccion").ToString
					GranTotalSueldoNeto += Registro.Item("Neto").ToString
					GranTotalSueldoInvisible += Registro.Item("Invisible").ToString
					' On the last row the loop exits before reading Rows(Ciclo + 1), which does
					' not exist. The final run's subtotal is therefore written after the loop.
					If Ciclo + 1 > (TTablaSueldo.Rows.Count - 1) Then Exit For
					Dim Registro2 As DataRow = TTablaSueldo.Rows(Ciclo + 1)
					' Looking one row ahead closes the run while its sums are still intact. For
					' example, with rows A, A, B, the subtotal is written after the second row and
					' the sums return to zero before B starts.
					If Not SueldoEmpleadoCopia = Registro2.Item("NombreSueldo").ToString Then
						InformacionImpresion &= vbCrLf & Chr(9)
						' "Totales del Sueldo :" plus its padding is 26 characters, and Bruto gets
						' 15 more. That ends the amount at column 41, under the rows' Bruto
						' column.
						InformacionImpresion &= "Totales del Sueldo :      " & Space(Math.Max(0, 15 - Len(FormatNumber(SueldoEmpleadoBruto, 2)))) & FormatNumber(SueldoEmpleadoBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoAdicional, 2)))) & FormatNumber(SueldoEmpleadoAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoDeduccion, 2)))) & FormatNumber(SueldoEmpleadoDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoNeto, 2)))) & FormatNumber(SueldoEmpleadoNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoInvisible, 2)))) & FormatNumber(SueldoEmpleadoInvisible, 2) & vbCrLf & Chr(9)

						SueldoEmpleadoBruto = 0
						SueldoEmpleadoAdicional = 0
						SueldoEmpleadoDeduccion = 0
						SueldoEmpleadoNeto = 0
						SueldoEmpleadoInvisible = 0
					End If
				Next
				' Subtotal of the last run, which the look-ahead never closes because of the Exit
				' For.
				InformacionImpresion &= vbCrLf & Chr(9)
				InformacionImpresion &= "Totales del Sueldo :      " & Space(Math.Max(0, 15 - Len(FormatNumber(SueldoEmpleadoBruto, -1)))) & FormatNumber(SueldoEmpleadoBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(FormatNumber(SueldoEmpleadoAdicional, -1), -1)))) & FormatNumber(SueldoEmpleadoAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(FormatNumber(SueldoEmpleadoDeduccion, -1), -1)))) & FormatNumber(SueldoEmpleadoDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(FormatNumber(SueldoEmpleadoNeto, -1), -1)))) & FormatNumber(SueldoEmpleadoNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoInvisible, -1)))) & FormatNumber(SueldoEmpleadoInvisible, 2) & vbCrLf & Chr(9)

				InformacionImpresion &= vbCrLf & Chr(9)
				InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
				' The 26-character label plus 15 columns again puts Bruto at column 41. The other
				' amounts take 14 columns each, as in the rows.
				InformacionImpresion &= "Totales generales :       " & Space(Math.Max(0, 15 - Len(FormatNumber(GranTotalSueldoBruto, -1)))) & FormatNumber(GranTotalSueldoBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoAdicional, -1)))) & FormatNumber(GranTotalSueldoAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoDeduccion, -1)))) & FormatNumber(GranTotalSueldoDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoNeto, -1)))) & FormatNumber(GranTotalSueldoNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoInvisible, -1)))) & FormatNumber(GranTotalSueldoInvisible, 2) & vbCrLf & Chr(9)
			Else
				' A failed query turns printing off, so no empty report is sent.
				Bandera = False
			End If

		ElseIf OpcionTabla.Checked = False Then

			' Concept-detail and center reports. x is filled through
			' SubCondicionSueldoEmpleadoCentro and used as the WHERE condition.
			SubCondicionSueldoEmpleadoCentro(x)
			On Error Resume Next
			If OpcionSueldo.Checked = True Then
				' Grouped by run. The order is run, legajo, then concept order, so each employee's
				' concepts come in Orden sequence inside its run.
				SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre, Apellido, Tipo, Orden, Concepto, Multiplicador, Resultado FROM Parcial WHERE " & x & " ORDER BY NombreSueldo, Legajo, Orden")
			ElseIf OpcionCentro.Checked = True Then
				If CheckTotal.Checked = True Then
					' Cost center with totals. The inner join keeps only Resultado rows that have
					' an Empleado row with the same legajo and run, and that row supplies
					' CentroCosto.
					SubAbrirTablaBDSueldoB("SELECT  Resultado.NombreSueldo, Resultado.Legajo, Resultado.Nombre, Resultado.Apellido, Resultado.Bruto, Resultado.Adicional, Resultado.Deduccion, Resultado.Neto, Resultado.Invisible, Resultado.Historico, Empleado.CentroCosto FROM Empleado INNER JOIN Resultado ON (Empleado.Legajo = Resultado.Legajo) AND (Empleado.NombreSueldo = Resultado.NombreSueldo) WHERE " & x & " ORDER BY Empleado.CentroCosto, Resultado.NombreSueldo, Resultado.Legajo")
				Else
					' Cost center with concept detail. The left join keeps every Empleado row even
					' without Parcial rows, and the rows are ordered by center first.
					SubAbrirTablaBDSueldoB("SELECT Parcial.NombreSueldo, Parcial.Legajo, Parcial.Nombre, Parcial.Apellido, Parcial.Tipo, Parcial.Orden, Parcial.Concepto, Parcial.Multiplicador, Parcial.Resultado, Empleado.CentroCosto FROM Empleado LEFT JOIN Parcial ON (Empleado.Legajo = Parcial.Legajo) AND (Empleado.NombreSueldo = Parcial.NombreSueldo) WHERE " & x & " ORDER BY Empleado.CentroCosto, Parcial.Legajo, Parcial.NombreSueldo, Parcial.Orden")
				End If
			Else
				' Grouped by employee. Legajo comes first, then run, then concept order.
				SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre, Apellido, Tipo, Orden, Concepto, Multiplicador, Resultado FROM Parcial WHERE " & x & " ORDER BY Legajo, NombreSueldo, Orden")
			End If
			If FunErrorADONET() = False Then
				' Report text starts empty for this layout.
				InformacionImpresion = ""

				If OpcionSueldo.Checked = True Then
					' Each row goes through a fixed sequence. First the run header helper and the
					' employee header helper, then the concept helper, then Resultado is added to
					' three sums, and last the employee and run closing helpers receive those
					' sums.
					Dim CantidadSueldo As Integer = TTablaSueldo.Rows.Count - 1
					For Ciclo = 0 To CantidadSueldo
						Dim Registro As DataRow = TTablaSueldo.Rows(Ciclo)
						SubEncabezadoSueldo(SueldoEmpleadoCopia)
						SubEncabezadoEmpleado(LegajoEmpleadoCopia, SueldoEmpleadoCopia)
						SubImpresionConcepto(SueldoEmpleadoTotalParcial, GranTotalSueldo, GranTotalSueldoEmpleado, 0)
						' With Option Strict Off, the Resultado text is converted to Decimal using
						' the regional number format.
						TotalSueldoEmpleado += Registro.Item("Resultado").ToString
						GranTotalSueldoCopia += Registro.Item("Resultado").ToString
						GranTotalSueldoEmpleado2 += Registro.Item("Resultado").ToString
						SubUltimaLineaEmpleado(SueldoEmpleadoTotalParcial, TotalSueldoEmpleado, SueldoEmpleadoCopia, LegajoEmpleadoCopia, GranTotalSueldo, GranTotalSueldoCopia)
						SubUltimaLineaSueldo(GranTotalSueldo, GranTotalSueldoCopia, SueldoEmpleadoCopia)
					Next
					' After the loop, the closing lines for the last employee and run are written
					' from the values the copies and sums hold at the end.
					InformacionImpresion &= "    _____________________________________________________________________________________________" & vbCrLf & Chr(9)
					InformacionImpresion &= "  Total del Empleado " & LegajoEmpleadoCopia & " del sueldo " & SueldoEmpleadoCopia & Space(Math.Max(0, 38 - Len(SueldoEmpleadoCopia) - Len(LegajoEmpleadoCopia) - Len(FormatNumber(SueldoEmpleadoTotalParcial, -1)))) & FormatNumber(SueldoEmpleadoTotalParcial, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(TotalSueldoEmpleado, -1)))) & FormatNumber(TotalSueldoEmpleado, 2) & vbCrLf & Chr(9)
					If CheckTotal.Checked = True Then
						' The legajo is the text before the first triple space, plus one trailing
						' space: "42   ABCDE" gives InStr 3 and "42 ". Without a triple space
						' InStr returns 0 and nothing is taken. The row is the one of the run
						' just totalled.
						SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Nombre, Apellido, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE Legajo = " & Strings.Left(LegajoEmpleadoCopia, InStr(LegajoEmpleadoCopia, "   ")) & " AND NombreSueldo = '" & Replace(SueldoEmpleadoCopia, "'", "''") & "'")
						' If no Resultado row matches, Rows(0) raises an error. Under Resume Next
						' every statement that reads Registro2 is then skipped, and only the rule
						' lines are written.
						Dim Registro2 As DataRow = TTablaSueldo2.Rows(0)
						InformacionImpresion &= "           ____________________________________________________________________________" & vbCrLf & Chr(9)
						' The stored text of each amount is printed as is, without FormatNumber.
						InformacionImpresion &= "  Total Bruto : " & Registro2.Item("Bruto").ToString & "        Total Adicional : " & Registro2.Item("Adicional").ToString & "         Total Deducción : " & Registro2.Item("Deduccion").ToString & vbCrLf & Chr(9)
						InformacionImpresion &= "                 Total Neto : " & Registro2.Item("Neto").ToString & "         Total Invisible : " & Registro2.Item("Invisible").ToString & vbCrLf & Chr(9)
						InformacionImpresion &= "    _____________________________________________________________________________________________" & vbCrLf & Chr(9)
					End If

					InformacionImpresion &= vbCrLf & Chr(9)
					' "Total General sueldo " is 21 characters, and padding to 50 minus the name
					' length puts the first amount's end at column 71. The second amount takes 12
					' more columns.
					InformacionImpresion &= "Total General sueldo " & SueldoEmpleadoCopia & Space(Math.Max(0, 50 - Len(SueldoEmpleadoCopia) - Len(FormatNumber(GranTotalSueldo, 2)))) & FormatNumber(GranTotalSueldo, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(GranTotalSueldoCopia, 2)))) & FormatNumber(GranTotalSueldoCopia, 2) & vbCrLf & Chr(9)

					InformacionImpresion &= vbCrLf & Chr(9)
					InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
					' 19 characters of label plus 52 columns also ends the first amount at column
					' 71. GranTotalSueldoEmpleado2 is the sum over all rows.
					InformacionImpresion &= "Gran Total General " & Space(Math.Max(0, 52 - Len(FormatNumber(GranTotalSueldoEmpleado, -1)))) & FormatNumber(GranTotalSueldoEmpleado, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(GranTotalSueldoEmpleado2, -1)))) & FormatNumber(GranTotalSueldoEmpleado2, 2) & vbCrLf & Chr(9)
				ElseIf OpcionCentro.Checked = True Then
					If CheckTotal.Checked = True Then
						' Two-level grouping: cost center outside, run inside, one row per
						' employee with the same columns as the totals report.
						Dim CantidadSueldo As Integer = TTablaSueldo.Rows.Count - 1
						For Ciclo = 0 To CantidadSueldo
							Dim Registro As DataRow = TTablaSueldo.Rows(Ciclo)
							If Not CentroCostoCopia = Registro.Item("CentroCosto").ToString Then
								CentroCostoCopia = Registro.Item("CentroCosto").ToString
								' Clearing the run copy forces a run header inside each new
								' center, even when the run name equals the last one in the
								' previous center.
								SueldoEmpleadoCopia = ""
								InformacionImpresion &= "_______________________________________________________________________________________________________________" & vbCrLf & Chr(9)
								InformacionImpresion &= "Centro de costos : " & Registro.Item("CentroCosto").ToString & vbCrLf & Chr(9)
								InformacionImpresion &= vbCrLf & Chr(9)
							End If
							If Not SueldoEmpleadoCopia = Registro.Item("NombreSueldo").ToString Then
								SueldoEmpleadoCopia = Registro.Item("NombreSueldo").ToString
								InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
								InformacionImpresion &= "Liquidación de sueldo : " & Registro.Item("NombreSueldo").ToString & vbCrLf & Chr(9)
								InformacionImpresion &= vbCrLf & Chr(9)
							End If
							' Same column layout as the totals report rows. Legajo is 5 wide, the
							' surname 22, Bruto 12 and the rest 14.
							InformacionImpresion = InformacionImpresion & Space(Math.Max(0, 5 - Len(Registro.Item("Legajo").ToString))) & Registro.Item("Legajo").ToString & "  " & Registro.Item("Apellido").ToString & Space(Math.Max(0, 22 - Len(Registro.Item("Apellido").ToString))) & Space(Math.Max(0, 12 - Len(FormatNumber(Registro.Item("Bruto").ToString, 2)))) & FormatNumber(Registro.Item("Bruto").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Adicional").ToString, 2)))) & FormatNumber(Registro.Item("Adicional").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Deduccion").ToString, 2)))) & FormatNumber(Registro.Item("Deduccion").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Neto").ToString, 2)))) & FormatNumber(Registro.Item("Neto").ToString, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(Registro.Item("Invisible").ToString, 2)))) & FormatNumber(Registro.Item("Invisible").ToString, 2) & Space(2) & Registro.Item("Historico").ToString & vbCrLf & Chr(9)
							' Rows add to three levels of sums: run, center and grand total. Each
							' level is reset only when its own group closes.
							SueldoEmpleadoBruto += Registro.Item("Bruto").ToString
							SueldoEmpleadoAdicional += Registro.Item("Adicional").ToString
							SueldoEmpleadoDeduccion += Registro.Item("Deduccion").ToString
							SueldoEmpleadoNeto += Registro.Item("Neto").ToString
							SueldoEmpleadoInvisible += Registro.Item("Invisible").ToString

							TotalCentroBruto += Registro.Item("Bruto").ToString
							TotalCentroAdicional += Registro.Item("Adicional").ToString
							TotalCentroDeduccion += Registro.Item("Deduccion").ToString
							TotalCentroNeto += Registro.Item("Neto").ToString
							TotalCentroInvisible += Registro.Item("Invisible").ToString

							GranTotalSueldoBruto += Registro.Item("Bruto").ToString
							GranTotalSueldoAdicional += Registro.Item("Adicional").ToString
							GranTotalSueldoDeduccion += Registro.Item("Deduccion").ToString
							GranTotalSueldoNeto += Registro.Item("Neto").ToString
							GranTotalSueldoInvisible += Registro.Item("Invisible").ToString

							' The last row exits before looking ahead. Its run and center
							' subtotals are written after the loop.
							If Ciclo + 1 > (TTablaSueldo.Rows.Count - 1) Then Exit For
							Dim Registro2 As DataRow = TTablaSueldo.Rows(Ciclo + 1)
							' The run subtotal closes before the center subtotal so the inner
							' group ends first. It also closes when the center changes under the
							' same run name.
							If Not SueldoEmpleadoCopia = Registro2.Item("NombreSueldo").ToString Or Not CentroCostoCopia = Registro2.Item("CentroCosto").ToString Then
								InformacionImpresion &= vbCrLf & Chr(9)
								' The run sums go back to zero right after being printed, so the
								' next group starts from nothing.
								InformacionImpresion &= "Totales del Sueldo :      " & Space(Math.Max(0, 15 - Len(FormatNumber(SueldoEmpleadoBruto, 2)))) & FormatNumber(SueldoEmpleadoBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoAdicional, 2)))) & FormatNumber(SueldoEmpleadoAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoDeduccion, 2)))) & FormatNumber(SueldoEmpleadoDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoNeto, 2)))) & FormatNumber(SueldoEmpleadoNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoInvisible, 2)))) & FormatNumber(SueldoEmpleadoInvisible, 2) & vbCrLf & Chr(9)
								SueldoEmpleadoBruto = 0
								SueldoEmpleadoAdicional = 0
								SueldoEmpleadoDeduccion = 0
								SueldoEmpleadoNeto = 0
								SueldoEmpleadoInvisible = 0
							End If
							' A center closes only when the next row has a different CentroCosto.
							' The run subtotal has already been written above.
							If Not CentroCostoCopia = Registro2.Item("CentroCosto").ToString Then
								InformacionImpresion &= vbCrLf & Chr(9)
								' "Totales del C. de costos :" plus its spaces is 32 characters.
								' With 9 columns Bruto ends at column 41, aligned with the rows.
								InformacionImpresion &= "Totales del C. de costos :      " & Space(Math.Max(0, 9 - Len(FormatNumber(TotalCentroBruto, 2)))) & FormatNumber(TotalCentroBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroAdicional, 2)))) & FormatNumber(TotalCentroAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroDeduccion, 2)))) & FormatNumber(TotalCentroDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroNeto, 2)))) & FormatNumber(TotalCentroNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroInvisible, 2)))) & FormatNumber(TotalCentroInvisible, 2) & vbCrLf & Chr(9)

								TotalCentroBruto = 0
								TotalCentroAdicional = 0
								TotalCentroDeduccion = 0
								TotalCentroNeto = 0
								TotalCentroInvisible = 0
							End If
						Next
						' Closing lines for the last run and the last center, in the same
						' inner-then-outer order as inside the loop.
						InformacionImpresion &= vbCrLf & Chr(9)
						InformacionImpresion &= "Totales del Sueldo :      " & Space(Math.Max(0, 15 - Len(FormatNumber(SueldoEmpleadoBruto, -1)))) & FormatNumber(SueldoEmpleadoBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(FormatNumber(SueldoEmpleadoAdicional, -1), -1)))) & FormatNumber(SueldoEmpleadoAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(FormatNumber(SueldoEmpleadoDeduccion, -1), -1)))) & FormatNumber(SueldoEmpleadoDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(FormatNumber(SueldoEmpleadoNeto, -1), -1)))) & FormatNumber(SueldoEmpleadoNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(SueldoEmpleadoInvisible, -1)))) & FormatNumber(SueldoEmpleadoInvisible, 2) & vbCrLf & Chr(9)

						InformacionImpresion &= vbCrLf & Chr(9)
						InformacionImpresion &= "Totales del C. de costos :      " & Space(Math.Max(0, 9 - Len(FormatNumber(TotalCentroBruto, 2)))) & FormatNumber(TotalCentroBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroAdicional, 2)))) & FormatNumber(TotalCentroAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroDeduccion, 2)))) & FormatNumber(TotalCentroDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroNeto, 2)))) & FormatNumber(TotalCentroNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalCentroInvisible, 2)))) & FormatNumber(TotalCentroInvisible, 2) & vbCrLf & Chr(9)

						InformacionImpresion &= vbCrLf & Chr(9)
						InformacionImpresion &= "_______________________________________________________________________________________________________________" & vbCrLf & Chr(9)
						' Grand totals over every center, using the same 26 plus 15 layout as the
						' totals report.
						InformacionImpresion &= "Totales generales :       " & Space(Math.Max(0, 15 - Len(FormatNumber(GranTotalSueldoBruto, -1)))) & FormatNumber(GranTotalSueldoBruto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoAdicional, -1)))) & FormatNumber(GranTotalSueldoAdicional, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoDeduccion, -1)))) & FormatNumber(GranTotalSueldoDeduccion, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoNeto, -1)))) & FormatNumber(GranTotalSueldoNeto, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(GranTotalSueldoInvisible, -1)))) & FormatNumber(GranTotalSueldoInvisible, 2) & vbCrLf & Chr(9)
					Else
						' Concept detail grouped by center. The headers are checked center first,
						' then employee, then run. After the Resultado sums, the closing helpers
						' run in the order run, employee, center.
						Dim CantidadSueldo As Integer = TTablaSueldo.Rows.Count - 1
						For Ciclo = 0 To CantidadSueldo
							Dim Registro As DataRow = TTablaSueldo.Rows(Ciclo)
							SubEncabezadoCentro(CentroCostoCopia)
							SubEncabezadoEmpleado(LegajoEmpleadoCopia, SueldoEmpleadoCopia)
							SubEncabezadoSueldo(SueldoEmpleadoCopia)
							SubImpresionConcepto(SueldoEmpleadoTotalParcial, GranTotalSueldo, GranTotalSueldoEmpleado, SueldoEmpleadoCentroTotal)
							' TotalCentroResultado is added to here and passed to
							' SubUltimaLineaCentro with SueldoEmpleadoCentroTotal.
							TotalCentroResultado += Registro.Item("Resultado").ToString
							TotalSueldoEmpleado += Registro.Item("Resultado").ToString
							GranTotalSueldoCopia += Registro.Item("Resultado").ToString
							GranTotalSueldoEmpleado2 += Registro.Item("Resultado").ToString
							SubUltimaLineaSueldo(GranTotalSueldo, GranTotalSueldoCopia, SueldoEmpleadoCopia)
							SubUltimaLineaEmpleado(SueldoEmpleadoTotalParcial, TotalSueldoEmpleado, SueldoEmpleadoCopia, LegajoEmpleadoCopia, GranTotalSueldo, GranTotalSueldoCopia)
							SubUltimaLineaCentro(SueldoEmpleadoCentroTotal, TotalCentroResultado, CentroCostoCopia)
						Next
						InformacionImpresion &= vbCrLf & Chr(9)
						' "  Total General sueldo " is 23 characters, so padding to 48 keeps the
						' first amount ending at column 71.
						InformacionImpresion &= "  Total General sueldo " & SueldoEmpleadoCopia & Space(Math.Max(0, 48 - Len(SueldoEmpleadoCopia) - Len(FormatNumber(GranTotalSueldo, 2)))) & FormatNumber(GranTotalSueldo, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(GranTotalSueldoCopia, 2)))) & FormatNumber(GranTotalSueldoCopia, 2) & vbCrLf & Chr(9)
						InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
						' "Total del Employee" is 19 characters plus the legajo text, and padding
						' to 52 ends the amount at column 71.
						InformacionImpresion &= "Total del Empleado " & LegajoEmpleadoCopia & Space(Math.Max(0, 52 - Len(LegajoEmpleadoCopia) - Len(FormatNumber(SueldoEmpleadoTotalParcial, 2)))) & FormatNumber(SueldoEmpleadoTotalParcial, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(TotalSueldoEmpleado, 2)))) & FormatNumber(TotalSueldoEmpleado, 2) & vbCrLf & Chr(9)
						InformacionImpresion &= vbCrLf & Chr(9)
						' The label is 30 characters, and padding to 41 minus the center name ends
						' the amount at column 71.
						InformacionImpresion &= "Total General Centro de costo " & CentroCostoCopia & Space(Math.Max(0, 41 - Len(CentroCostoCopia) - Len(FormatNumber(SueldoEmpleadoCentroTotal, 2)))) & FormatNumber(SueldoEmpleadoCentroTotal, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(TotalCentroResultado, 2)))) & FormatNumber(TotalCentroResultado, 2) & vbCrLf & Chr(9)
						InformacionImpresion &= vbCrLf & Chr(9)
						InformacionImpresion &= "_______________________________________________________________________________________________________________" & vbCrLf & Chr(9)
						InformacionImpresion &= "Gran Total General " & Space(Math.Max(0, 52 - Len(FormatNumber(GranTotalSueldoEmpleado, -1)))) & FormatNumber(GranTotalSueldoEmpleado, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(GranTotalSueldoEmpleado2, 2)))) & FormatNumber(GranTotalSueldoEmpleado2, 2) & vbCrLf & Chr(9)
					End If
				Else
					' Employee grouping. The employee header comes before the run header, and the
					' run closing line comes before the employee one, matching the legajo-first
					' query order.
					Dim CantidadSueldo As Integer = TTablaSueldo.Rows.Count - 1
					For Ciclo = 0 To CantidadSueldo
						Dim Registro As DataRow = TTablaSueldo.Rows(Ciclo)
						SubEncabezadoEmpleado(LegajoEmpleadoCopia, SueldoEmpleadoCopia)
						SubEncabezadoSueldo(SueldoEmpleadoCopia)
						SubImpresionConcepto(SueldoEmpleadoTotalParcial, GranTotalSueldo, GranTotalSueldoEmpleado, 0)
						TotalSueldoEmpleado += Registro.Item("Resultado").ToString
						GranTotalSueldoCopia += Registro.Item("Resultado").ToString
						GranTotalSueldoEmpleado2 += Registro.Item("Resultado").ToString
						SubUltimaLineaSueldo(GranTotalSueldo, GranTotalSueldoCopia, SueldoEmpleadoCopia)
						SubUltimaLineaEmpleado(SueldoEmpleadoTotalParcial, TotalSueldoEmpleado, SueldoEmpleadoCopia, LegajoEmpleadoCopia, GranTotalSueldo, GranTotalSueldoCopia)
					Next
					InformacionImpresion &= vbCrLf & Chr(9)
					InformacionImpresion &= "  Total General sueldo " & SueldoEmpleadoCopia & Space(Math.Max(0, 48 - Len(SueldoEmpleadoCopia) - Len(FormatNumber(GranTotalSueldo, 2)))) & FormatNumber(GranTotalSueldo, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(GranTotalSueldoCopia, 2)))) & FormatNumber(GranTotalSueldoCopia, 2) & vbCrLf & Chr(9)
					InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
					InformacionImpresion &= "Total del Empleado " & LegajoEmpleadoCopia & Space(Math.Max(0, 52 - Len(LegajoEmpleadoCopia) - Len(FormatNumber(SueldoEmpleadoTotalParcial, 2)))) & FormatNumber(SueldoEmpleadoTotalParcial, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(TotalSueldoEmpleado, 2)))) & FormatNumber(TotalSueldoEmpleado, 2) & vbCrLf & Chr(9)
					If CheckTotal.Checked = True Then
						' Fetches the last employee's Resultado row with the same legajo
						' extraction as the run layout. Here the amounts are printed through
						' FormatNumber with two decimals.
						SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Nombre, Apellido, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE Legajo = " & Strings.Left(LegajoEmpleadoCopia, InStr(LegajoEmpleadoCopia, "   ")) & " AND NombreSueldo = '" & Replace(SueldoEmpleadoCopia, "'", "''") & "'")
						Dim Registro2 As DataRow = TTablaSueldo2.Rows(0)
						InformacionImpresion &= "           ____________________________________________________________________________" & vbCrLf & Chr(9)
						InformacionImpresion &= "Total Bruto : " & FormatNumber(Registro2.Item("Bruto").ToString, 2) & "        Total Adicional : " & FormatNumber(Registro2.Item("Adicional").ToString, 2) & "         Total Deducción : " & FormatNumber(Registro2.Item("Deduccion").ToString, 2) & vbCrLf & Chr(9)
						InformacionImpresion &= "                 Total Neto : " & FormatNumber(Registro2.Item("Neto").ToString, 2) & "         Total Invisible : " & FormatNumber(Registro2.Item("Invisible").ToString, 2) & vbCrLf & Chr(9)
						InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
					End If
					InformacionImpresion &= vbCrLf & Chr(9)
					InformacionImpresion &= "_________________________________________________________________________________________________" & vbCrLf & Chr(9)
					' Grand total over every row read, in the shared layout ending at column 71.
					InformacionImpresion &= "Gran Total General " & Space(Math.Max(0, 52 - Len(FormatNumber(GranTotalSueldoEmpleado, -1)))) & FormatNumber(GranTotalSueldoEmpleado, 2) & Space(Math.Max(0, 12 - Len(FormatNumber(GranTotalSueldoEmpleado2, 2)))) & FormatNumber(GranTotalSueldoEmpleado2, 2) & vbCrLf & Chr(9)
				End If
			Else
				Bandera = False
			End If
		Else
			' Concept matrix. There is one list per column, and each list gets one entry per
			' selected employee in ListBox order, so index MarcarLista lines them up.
			Dim ListaSueldo1 As New System.Collections.ArrayList(ListaEmpleado.Items.Count)
			Dim ListaSueldo2 As New System.Collections.ArrayList(ListaEmpleado.Items.Count)
			Dim ListaSueldo3 As New System.Collections.ArrayList(ListaEmpleado.Items.Count)
			Dim ListaSueldo4 As New System.Collections.ArrayList(ListaEmpleado.Items.Count)
			Dim ListaSueldo5 As New System.Collections.ArrayList(ListaEmpleado.Items.Count)
			Dim ListaSueldo6 As New System.Collections.ArrayList(ListaEmpleado.Items.Count)
			' Six slots, one per printed concept column.
			Dim ListaConceptoCopia As New System.Collections.ArrayList(6)
			Dim ListaEmpleadoCopia As New System.Collections.ArrayList(ListaEmpleado.Items.Count)
			For MarcarConcepto = 0 To ListaConcepto.Items.Count - 1
				' And binds tighter than Or. With OpcionSeleccionConcepto checked, the selected
				' concepts are taken; unchecked, the unselected ones are taken.
				If ListaConcepto.GetSelected(MarcarConcepto) And OpcionSeleccionConcepto.Checked = True Or ListaConcepto.GetSelected(MarcarConcepto) = False And OpcionSeleccionConcepto.Checked = False Then
					ListaConceptoCopia.Add(VB6.GetItemString(ListaConcepto, MarcarConcepto))
				End If
			Next
			Cantidad = ListaConceptoCopia.Count
			' Pads the concept list with blanks so that indexes 0 to 5 exist. For example, 2
			' chosen concepts add blanks for 2 through 6, giving a count of 7. Only the first six
			' are read.
			For MarcarConcepto = CShort(Cantidad.ToString) To CShort(ListaConceptoCopia.Capacity.ToString)
				ListaConceptoCopia.Add("")
			Next
			' Copies the selected employee texts in ListBox order, the same order the value lists
			' are filled in.
			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then ListaEmpleadoCopia.Add(VB6.GetItemString(ListaEmpleado, MarcarConcepto))
			Next
			On Error Resume Next
			' Each of the six loops fills one column. The row comes from Parcial, matched by the
			' run text in ListaSueldo, the legajo before the employee text's first triple space,
			' and the slot's concept. Quotes are doubled so the text stays inside the SQL literal.
			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then
					SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Resultado, Apellido, Nombre FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(VB6.GetItemString(ListaEmpleado, MarcarConcepto), InStr(VB6.GetItemString(ListaEmpleado, MarcarConcepto), "   ")) & " AND Concepto = '" & Replace(CStr(ListaConceptoCopia(0)), "'", "''") & "'")
					' When no row matches, which includes a blank padding concept, Rows(0) raises
					' an error. Resume Next records it in Err.
					Dim Registro As DataRow = TTablaSueldo.Rows(0)
					If Err.Number <> 0 Then
						' A zero is still added, so this list keeps one entry per selected
						' employee and stays aligned with the others.
						ListaSueldo1.Add("0")
						GoTo Siguiente1
					End If
					ListaSueldo1.Add(Registro.Item("Resultado").ToString)
					TotalConceptoLista1 += Registro.Item("Resultado").ToString
Siguiente1:
					' Clearing Err here stops one employee's miss from being read as a miss for
					' the next employee.
					Err.Clear()
				End If
			Next
			' Cleared between columns so the next loop starts with no leftover error.
			Err.Clear()

			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then
					SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Resultado, Apellido, Nombre FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(VB6.GetItemString(ListaEmpleado, MarcarConcepto), InStr(VB6.GetItemString(ListaEmpleado, MarcarConcepto), "   ")) & " AND Concepto = '" & Replace(CStr(ListaConceptoCopia(1)), "'", "''") & "'")
					Dim Registro As DataRow = TTablaSueldo.Rows(0)
					If Err.Number <> 0 Then
						ListaSueldo2.Add("0")
						GoTo Siguiente2
					End If
					ListaSueldo2.Add(Registro.Item("Resultado").ToString)
					TotalConceptoLista2 += Registro.Item("Resultado").ToString
Siguiente2:
					Err.Clear()
				End If
			Next
			Err.Clear()

			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then
					SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Resultado, Apellido, Nombre FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(VB6.GetItemString(ListaEmpleado, MarcarConcepto), InStr(VB6.GetItemString(ListaEmpleado, MarcarConcepto), "   ")) & " AND Concepto = '" & Replace(CStr(ListaConceptoCopia(2)), "'", "''") & "'")
					Dim Registro As DataRow = TTablaSueldo.Rows(0)
					If Err.Number <> 0 Then
						ListaSueldo3.Add("0")
						GoTo Siguiente3
					End If
					ListaSueldo3.Add(Registro.Item("Resultado").ToString)
					TotalConceptoLista3 += Registro.Item("Resultado").ToString
Siguiente3:
					Err.Clear()
				End If
			Next
			Err.Clear()

			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then
					SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Resultado, Apellido, Nombre FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(VB6.GetItemString(ListaEmpleado, MarcarConcepto), InStr(VB6.GetItemString(ListaEmpleado, MarcarConcepto), "   ")) & " AND Concepto = '" & Replace(CStr(ListaConceptoCopia(3)), "'", "''") & "'")
					Dim Registro As DataRow = TTablaSueldo.Rows(0)
					If Err.Number <> 0 Then
						ListaSueldo4.Add("0")
						GoTo Siguiente4
					End If
					ListaSueldo4.Add(Registro.Item("Resultado").ToString)
					TotalConceptoLista4 += Registro.Item("Resultado").ToString
Siguiente4:
					Err.Clear()
				End If
			Next
			Err.Clear()

			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then
					SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Resultado, Apellido, Nombre FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(VB6.GetItemString(ListaEmpleado, MarcarConcepto), InStr(VB6.GetItemString(ListaEmpleado, MarcarConcepto), "   ")) & " AND Concepto = '" & Replace(CStr(ListaConceptoCopia(4)), "'", "''") & "'")
					Dim Registro As DataRow = TTablaSueldo.Rows(0)
					If Err.Number <> 0 Then
						ListaSueldo5.Add("0")
						GoTo Siguiente5
					End If
					ListaSueldo5.Add(Registro.Item("Resultado").ToString)
					TotalConceptoLista5 += Registro.Item("Resultado").ToString
Siguiente5:
					Err.Clear()
				End If
			Next
			Err.Clear()

			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then
					SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Resultado, Apellido, Nombre FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(VB6.GetItemString(ListaEmpleado, MarcarConcepto), InStr(VB6.GetItemString(ListaEmpleado, MarcarConcepto), "   ")) & " AND Concepto = '" & Replace(CStr(ListaConceptoCopia(5)), "'", "''") & "'")
					Dim Registro As DataRow = TTablaSueldo.Rows(0)
					If Err.Number <> 0 Then
						ListaSueldo6.Add("0")
						GoTo Siguiente6
					End If
					ListaSueldo6.Add(Registro.Item("Resultado").ToString)
					TotalConceptoLista6 += Registro.Item("Resultado").ToString
Siguiente6:
					Err.Clear()
				End If
			Next
			' Error trapping ends, so a failure while writing the matrix text raises normally.
			On Error GoTo 0
			' The matrix header names the run and lists the six concept slots. Blank slots print
			' as empty text between the separators.
			InformacionImpresion = "Período de pago : " & ListaSueldo.Text
			InformacionImpresion &= vbCrLf & Chr(9)
			InformacionImpresion &= "_______________________________________________________________________________________________________________" & vbCrLf & Chr(9)
			' "+=" on strings concatenates here, the same as "&=".
			InformacionImpresion += "Conceptos : " & ListaConceptoCopia(0) & "  " & ListaConceptoCopia(1) & "  " & ListaConceptoCopia(2) & "  " & ListaConceptoCopia(3) & "  " & ListaConceptoCopia(4) & "  " & ListaConceptoCopia(5) & vbCrLf & Chr(9)
			InformacionImpresion &= "_______________________________________________________________________________________________________________" & vbCrLf & Chr(9)
			' Restarts the list index for the output pass. It advances only on selected employees,
			' exactly as the lists were filled.
			MarcarLista = 0
			For MarcarConcepto = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(MarcarConcepto) Then
					' The label is the employee text up to the first double space found from two
					' characters past the first triple space. "42   AAA  BBB" gives "42   AAA ", 9
					' characters. With the value "1,000.00" (8 characters) the padding is 32 - 9 -
					' 8 = 15, so the first value ends at column 32.
					InformacionImpresion = InformacionImpresion & Strings.Left(CType(ListaEmpleadoCopia(MarcarLista), String), InStr(InStr(CType(ListaEmpleadoCopia(MarcarLista), String), "   ") + 2, CType(ListaEmpleadoCopia(MarcarLista), String), "  ")) & Space(Math.Max(0, 32 - Len(Strings.Left(CType(ListaEmpleadoCopia(MarcarLista), String), InStr(InStr(CType(ListaEmpleadoCopia(MarcarLista), String), "   ") + 2, CType(ListaEmpleadoCopia(MarcarLista), String), "  "))) - Len(FormatNumber(ListaSueldo1(MarcarLista), 2)))) & FormatNumber(ListaSueldo1(MarcarLista), 2) & Space(Math.Max(0, 14 - Len(FormatNumber(ListaSueldo2(MarcarLista), -1)))) & FormatNumber(ListaSueldo2(MarcarLista), 2) & Space(Math.Max(0, 14 - Len(FormatNumber(ListaSueldo3(MarcarLista), -1)))) & FormatNumber(ListaSueldo3(MarcarLista), 2) & Space(Math.Max(0, 14 - Len(FormatNumber(ListaSueldo4(MarcarLista), -1)))) & FormatNumber(ListaSueldo4(MarcarLista), 2) & Space(Math.Max(0, 14 - Len(FormatNumber(ListaSueldo5(MarcarLista), -1)))) & FormatNumber(ListaSueldo5(MarcarLista), 2) & Space(Math.Max(0, 14 - Len(FormatNumber(ListaSueldo6(MarcarLista), -1)))) & FormatNumber(ListaSueldo6(MarcarLista), 2) & vbCrLf & Chr(9)
					MarcarLista += 1
				End If
			Next
			InformacionImpresion &= "_______________________________________________________________________________________________________________" & vbCrLf & Chr(9)
			' "Total de conceptos :" is 20 characters and the first total gets 12 more, so it ends
			' at column 32 under the employee rows' first value.
			InformacionImpresion &= "Total de conceptos :" & Space(Math.Max(0, 12 - Len(FormatNumber(TotalConceptoLista1, -1)))) & FormatNumber(TotalConceptoLista1, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalConceptoLista2, -1)))) & FormatNumber(TotalConceptoLista2, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalConceptoLista3, -1)))) & FormatNumber(TotalConceptoLista3, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalConceptoLista4, -1)))) & FormatNumber(TotalConceptoLista4, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalConceptoLista5, -1)))) & FormatNumber(TotalConceptoLista5, 2) & Space(Math.Max(0, 14 - Len(FormatNumber(TotalConceptoLista6, -1)))) & FormatNumber(TotalConceptoLista6, 2) & vbCrLf & Chr(9)
		End If

		' Printing runs only when the query did not fail.
		If Bandera = True Then
			' Clears earlier skipped errors, so the checks below report only errors from the
			' dialogs and printing.
			Err.Clear()
			If CheckPrevisualizar.Checked = True Then
				Dim VentanaPrevisualizar As New System.Windows.Forms.PrintPreviewDialog
				With VentanaPrevisualizar
					.Document = PrintDocumento
					.Text = "TelteRix LanbeRen 2010"
					' The icon file is read from the program folder. If it cannot be loaded,
					' Resume Next skips the assignment and Err is set.
					.Icon = New System.Drawing.Icon(Application.StartupPath & "\TelteRix.ico")
					.ShowDialog()
					' Set after the preview closes. StandardPrintController prints without the
					' page-progress dialog on later prints of this document.
					.Document.PrintController = New System.Drawing.Printing.StandardPrintController
				End With
				' Any error recorded since the clear, including the icon load, is shown in one
				' message.
				If Err.Number <> 0 Then System.Windows.Forms.MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & vbCrLf & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Else
				Dim VentanaConfigurarImpresion As New System.Windows.Forms.PrintDialog
				With VentanaConfigurarImpresion
					.Document = PrintDocumento
					' Lets the user choose a page range in the print dialog.
					.AllowSomePages = True
					If .ShowDialog() = Windows.Forms.DialogResult.OK Then ' Muestro la ventana de configuración de Impresión
						' Printing starts only when the dialog returns OK.
						PrintDocumento.Print()
					Else
						' Cancelling restores the cursor at once. It is also restored again at the
						' end.
						LanbeRen.DefInstance.Cursor = Cursors.Default
					End If
				End With
				If Err.Number <> 0 Then System.Windows.Forms.MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
			End If
		End If
		' Turns error trapping off before leaving, and the cursor goes back to normal on every
		' path that got past validation.
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = Cursors.Default
	End Sub
End Class
