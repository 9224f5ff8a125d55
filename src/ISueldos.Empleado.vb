' When an employee is picked, fetches that employee's payroll totals and per-concept breakdown for
' the payroll named in ListaSueldo, then fills the total text boxes and the TablaConcepto list
' view. A second routine checks a formula for comparison operators, runs variable and function
' substitution, then evaluates it into ResultadoFormula. It shares the Cancelar flag with those
' callees, so a failed step stops the later ones.
Imports VB = Microsoft.VisualBasic
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form
	Private Sub ListaEmpleado_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaEmpleado.SelectedIndexChanged
		
		Dim x As System.Data.DataRow
		Dim y As System.Data.DataRow
		
		' The wait cursor is reset on both exits: the open-failure branch and the end of the
		' method.
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' The list is cleared before the queries run, so it stays empty if the open fails.
		TablaConcepto.Items.Clear()
		
		' Resume Next stays active through both loops until GoTo 0 near the end. A row value that
		' FormatNumber or CBool cannot convert skips just that statement. Only the two opens are
		' checked through Err.
		On Error Resume Next
		' The employee number is the list text up to its first space, read with Val: "12345  Perez"
		' gives 12345, and non-numeric text gives 0. Doubling quotes keeps the payroll name a
		' single SQL string literal.
		Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Val(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " "))))
		' Rows are sorted by Orden and then Concepto, which sets the order of the list-view rows.
		Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Orden, Concepto, Tipo, Resultado, Multiplicador FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Val(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " "))) & " ORDER BY Orden, Concepto")
		' A nonzero Err.Number from either open ends up here, because Resume Next does not clear
		' Err between the two calls.
		If Err.Number Then
			MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, MsgBoxStyle.Critical)
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			On Error GoTo 0
			TextoHistorico.Text = ""
			TextoBruto.Text = ""
			TextoAdicional.Text = ""
			TextoDeduccion.Text = ""
			TextoInvisible.Text = ""
			TextoNeto.Text = ""
			Exit Sub
		End If
		' With several result rows the last one is shown. With none, the boxes are left blank.
		TextoHistorico.Text = ""
		TextoBruto.Text = ""
		TextoAdicional.Text = ""
		TextoDeduccion.Text = ""
		TextoInvisible.Text = ""
		TextoNeto.Text = ""
		For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
			x = TTablaSueldo.Rows(Ciclo)
			' Historico is read as text and converted with CBool, so "True" or a nonzero number
			' shows "Sí".
			If CBool(x.Item("Historico").ToString) Then
				TextoHistorico.Text = "Sí"
			Else
				TextoHistorico.Text = "No"
			End If
			TextoBruto.Text = FormatNumber(x.Item("Bruto").ToString, 2)
			TextoAdicional.Text = FormatNumber(x.Item("Adicional").ToString, 2)
			TextoDeduccion.Text = FormatNumber(x.Item("Deduccion").ToString, 2)
			TextoInvisible.Text = FormatNumber(x.Item("Invisible").ToString, 2)
			TextoNeto.Text = FormatNumber(x.Item("Neto").ToString, 2)
		Next Ciclo
		With TablaConcepto
			For Ciclo = 0 To TTablaSueldo2.Rows.Count - 1
				y = TTablaSueldo2.Rows(Ciclo)
				' The second argument to Items.Add is an image index, not a position. The new item
				' is appended, so it lands at Indice + 1. With 3 items already listed, Indice is 2
				' and the new row is item 3.
				Dim Indice As Integer = .Items.Count - 1
				.Items.Add(y.Item("Orden").ToString, Indice)
				.Items(Indice + 1).SubItems.Add(y.Item("Concepto").ToString)
				' Each type puts Resultado in a different column. FH, FM and FF put it at subitem
				' 4, FA at 5, FD at 6 and FI at 7. Blanks fill the gaps before it. Any other Tipo
				' leaves only Orden and Concepto.
				Select Case y.Item("Tipo").ToString
					Case "FH"
						.Items(Indice + 1).SubItems.Add("FHorario")
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Multiplicador").ToString, 2)))
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Resultado").ToString, 2)))
					Case "FF"
						.Items(Indice + 1).SubItems.Add("FFijo")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Resultado").ToString, 2)))
					Case "FM"
						.Items(Indice + 1).SubItems.Add("FMHorario")
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Multiplicador").ToString, 2)))
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Resultado").ToString, 2)))
					Case "FA"
						.Items(Indice + 1).SubItems.Add("FAdicional")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Resultado").ToString, 2)))
					Case "FI"
						.Items(Indice + 1).SubItems.Add("FInvisible")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Resultado").ToString, 2)))
					Case "FD"
						.Items(Indice + 1).SubItems.Add("FDeductivo")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add("")
						.Items(Indice + 1).SubItems.Add((FormatNumber(y.Item("Resultado").ToString, 2)))
				End Select
			Next Ciclo
		End With
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	''' <summary>
	''' Any "&lt;", "&gt;" or "=" anywhere in the text rejects the formula and sets Cancelar. Both
	''' arguments are ByRef, so the callees can change the caller's strings.
	''' </summary>
	Private Sub InterpretacionFormula(ByRef Formula As String, ByRef NombreConcepto As String)
		If InStr(Formula, "<") <> 0 Or InStr(Formula, ">") <> 0 Or InStr(Formula, "=") <> 0 Then
			MsgBox("Existe un operador lógico no válido en una de las fórmulas.", MsgBoxStyle.Critical)
			Cancelar = True
			Exit Sub
		End If
		Call SubReemplazoVariableFuncion(Formula, NombreConcepto)
		' Evaluation is skipped when substitution has set Cancelar.
		If Cancelar Then Exit Sub
		Call SubInterpreteEcuacion(Formula, ResultadoFormula)
	End Sub
End Class
