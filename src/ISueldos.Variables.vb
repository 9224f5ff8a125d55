' Expands the named variables inside a payroll formula string into numeric literals, so the
' formula can then be evaluated as plain arithmetic. SubReemplazoVariableFuncion loops over the
' formula, and each pass extracts one token: either a '#' function that ends in ]"], or a name
' enclosed in double quotes. It dispatches on the token's prefix to an Operacion helper or to a
' total held on the form, then splices the result back in place of the token. Employee data comes
' from the first row of Variable.TTablaSueldo8 when CalculoCampo is set, and is otherwise parsed
' from ListaEmpleado.Text; the IngresoDerecho date always comes from the first row of
' Variable.TTablaSueldo7. Any failure sets Variable.Cancelar and returns early, so callers must
' check that flag because Formula may be left partly substituted.
Imports VB = Microsoft.VisualBasic

Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Rewrites Formula in place through ByRef, so the caller sees every substitution made before
	''' an early exit. NombreConcepto is only forwarded to Operacion.FnVariableConcepto in the
	''' fallback branch when CalculoCampo is False.
	''' </summary>
	Private Sub SubReemplazoVariableFuncion(ByRef Formula As String, ByRef NombreConcepto As String)
		Dim TotalBase As Double
		Dim Seguro As DataRow
		Dim ConceptoDato As DataRow
		Dim CorchetesFormato As String
		Dim PosicionComilla2 As Integer
		Dim PosicionCorcheteBarra As Integer
		Dim FechaIndemnizacion As Date
		Dim IngresoDerecho As Date
		Dim Tau As Single
		' Counts loop passes from zero; it guards against a formula whose tokens are never
		' consumed.
		Dim Contador As Short
		
		
		' Errors while reading the first rows are suppressed here and then left to
		' Comentario.FunErrorADONET; if it returns True the method cancels before touching
		' Formula.
		On Error Resume Next
		ConceptoDato = Variable.TTablaSueldo8.Rows(0)
		Seguro = Variable.TTablaSueldo7.Rows(0)
		If Comentario.FunErrorADONET Then
			Variable.Cancelar = True
			Exit Sub
		End If
		On Error GoTo 0
		' Each pass must remove at least one quote or '#' from Formula; a pass that does not is
		' caught only by the 500-pass limit at the end of the loop.
		Do While InStr(Formula, """") <> 0 Or InStr(Formula, "#") <> 0
			Dim CriterioCadena As String
			Dim Legajo As Integer
			
			' '#' tokens are handled before quoted names even when a quote appears earlier in the
			' formula, and PosicionComilla2 then holds the position of the '#'.
			If InStr(Formula, "#") <> 0 Then
				PosicionComilla2 = InStr(Formula, "#")
				On Error Resume Next
				' A '#' token runs from the '#' through the next three-character sequence ]"] and
				' the +3 includes it. If that sequence is missing, or Mid raises, the check below
				' reports it.
				CorchetesFormato = Mid(Formula, PosicionComilla2, InStr(Formula, "]""]") - PosicionComilla2 + 3)
				' If ]"] is absent, InStr gives 0 and the Mid length becomes 3 minus the '#'
				' position; for most positions that is negative and raises, which Err.Number
				' catches, and the explicit InStr test covers the rest.
				If Err.Number OrElse InStr(Formula, "]""]") = 0 Then
					MsgBox("No es válida la sintaxis de :   " & Formula, MsgBoxStyle.Critical)
					Variable.Cancelar = True
					On Error GoTo 0
					Exit Sub
				End If
				On Error GoTo 0
			Else
				' PosicionComilla2 is the opening quote and PosicionCorcheteBarra the closing one;
				' both are used later to cut the token out of Formula.
				PosicionComilla2 = InStr(Formula, """")
				If InStr(PosicionComilla2 + 1, Formula, """") Then
					PosicionCorcheteBarra = InStr(PosicionComilla2 + 1, Formula, """")
				Else
					' The employee caption is parsed from ListaEmpleado.Text, which is expected to
					' hold the legajo, two spaces, the apellido, three spaces and then the nombre.
					MsgBox("No existe la una de las comillas en la ecuación " & Formula & " del empleado " & UCase(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  ")) & " " & Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  ")))) & ".", MsgBoxStyle.Critical)
					Variable.Cancelar = True
					Exit Sub
				End If
				' A quoted name must follow '(', '+', '-', '*' or '/', so its substituted value
				' always joins the expression through an operator; a name at position 1 needs no
				' operator.
				If PosicionComilla2 <> 1 Then
					If (Mid(Formula, PosicionComilla2 - 1, 1) <> "(") AndAlso (Mid(Formula, PosicionComilla2 - 1, 1) <> "+") AndAlso (Mid(Formula, PosicionComilla2 - 1, 1) <> "-") AndAlso (Mid(Formula, PosicionComilla2 - 1, 1) <> "*") AndAlso (Mid(Formula, PosicionComilla2 - 1, 1) <> "/") Then
						MsgBox("En la ecuación " & Formula & " del empleado " & UCase(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  ")) & " " & Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  ")))) & " falta un signo aritmético.", MsgBoxStyle.Critical)
						Variable.Cancelar = True
						Exit Sub
					End If
				End If
				' Len(Right(Formula, close)) equals the closing position, so the length works out
				' to close - open - 1, the text between the quotes. For 2*"Basico", open is 3 and
				' close is 10, giving Mid(Formula, 4, 6) = Basico.
				CorchetesFormato = Mid(Formula, PosicionComilla2 + 1, Len(VB.Right(Formula, PosicionCorcheteBarra)) - PosicionComilla2 - 1)
			End If
			' Mid from position 8 with an oversized length returns everything after #MAYOR[,
			' including the trailing ]"]. The tail kept after the value starts just past the three
			' characters of ]"].
			If VB.Left(CorchetesFormato, 7) = "#MAYOR[" Then
				If CalculoCampo Then
					Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnMayorMenor(Mid(CorchetesFormato, 8, Len(CorchetesFormato) - 1), True, ConceptoDato.Item("Legajo").ToString, ConceptoDato.Item("Apellido").ToString, ConceptoDato.Item("Nombre").ToString, ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]""]") - 2)
				Else
					' Legajo is the text before the first two-space run, apellido is the trimmed
					' text between that run and the first three-space run, and nombre is the
					' trimmed text after the three-space run.
					Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnMayorMenor(Mid(CorchetesFormato, 8, Len(CorchetesFormato) - 1), True, Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  ")), Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   "))), ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]""]") - 2)
				End If
			ElseIf VB.Left(CorchetesFormato, 7) = "#MENOR[" Then 
				If CalculoCampo Then
					' Same call as the #MAYOR[ branch but with False, which is the only thing that
					' separates the two functions.
					Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnMayorMenor(Mid(CorchetesFormato, 8, Len(CorchetesFormato) - 1), False, ConceptoDato.Item("Legajo").ToString, ConceptoDato.Item("Apellido").ToString, ConceptoDato.Item("Nombre").ToString, ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]""]") - 2)
				Else
					Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnMayorMenor(Mid(CorchetesFormato, 8, Len(CorchetesFormato) - 1), False, Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  ")), Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   "))), ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]""]") - 2)
				End If
			ElseIf VB.Left(CorchetesFormato, 9) = "Preaviso[" Then 
				' The column's text is converted implicitly to Date; a value that does not parse
				' as a date raises here, outside any error handler.
				IngresoDerecho = Seguro.Item("IngresoDerecho").ToString
				' The argument runs from position 10 to one before the last character, so
				' Preaviso[1.5] (length 13) yields Mid(…, 10, 3) = 1.5. The tail is cut after the
				' first ']' in Formula plus one more character, so this token must hold the first
				' ']' and be closed by a quote right after it.
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnPreaviso(CType(Val(Mid(CorchetesFormato, 10, Len(CorchetesFormato) - 10)), Single), IngresoDerecho, CDate(TextoFechaPeriodo.Text)))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 12) = "Integracion[" Then 
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnIntegracion(CType(Val(Mid(CorchetesFormato, 13, Len(CorchetesFormato) - 13)), Single), CDate(TextoFecha.Text)))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 14) = "Indemnizacion[" Then 
				FechaIndemnizacion = Seguro.Item("IngresoDerecho").ToString
				' Arguments are split on the first ';'. For Indemnizacion[3;1] (length 18, ';' at
				' 16), the first argument is Mid(…, 15, 1) = 3 and the second is Mid(…, 17, 1) =
				' 1, with the final ']' dropped.
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnIndemnizacion(CType(Val(Mid(CorchetesFormato, 15, InStr(CorchetesFormato, ";") - 15)), Single), CType(Val(Mid(CorchetesFormato, InStr(CorchetesFormato, ";") + 1, Len(CorchetesFormato) - InStr(CorchetesFormato, ";") - 1)), Single), FechaIndemnizacion, CDate(TextoFechaPeriodo.Text)))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 17) = "IndemnizacionSAC[" Then 
				' Every prefix tested here ends in '[', so Indemnizacion[ cannot capture
				' IndemnizacionSAC[ or IndemnizacionVAC[, and ProporcionalSAC[ cannot capture
				' ProporcionalSACIn[.
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnIndemnizacionSAC(CType(Val(Mid(CorchetesFormato, 18, Len(CorchetesFormato) - 18)), Single), CDate(TextoFecha.Text)))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 17) = "IndemnizacionVAC[" Then 
				IngresoDerecho = Seguro.Item("IngresoDerecho").ToString
				' The text after ';' is passed to Operacion.FnIndemnizacionVAC as a string rather
				' than through Val, unlike the number before it.
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnIndemnizacionVAC(CType(Val(Mid(CorchetesFormato, 18, InStr(CorchetesFormato, ";") - 18)), Single), IngresoDerecho, CDate(TextoFecha.Text), Mid(CorchetesFormato, InStr(CorchetesFormato, ";") + 1, Len(CorchetesFormato) - InStr(CorchetesFormato, ";") - 1)))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 16) = "ProporcionalSAC[" Then 
				' Everything between the bracket and the final character is the lookup criterion;
				' the value it returns is divided by 12 and stored in Tau as a Single.
				CriterioCadena = Mid(CorchetesFormato, 17, CorchetesFormato.Length - 17)
				If CalculoCampo Then
					Legajo = CInt(ConceptoDato.Item("Legajo").ToString)
					Tau = Operacion.FnVariableConcepto(ListaSueldo.Text, CriterioCadena, Legajo, "") / 12
				Else
					' Unlike the other branches, this legajo is read up to the first single space,
					' so the list text must start with the number and no padding.
					Legajo = CInt(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
					Tau = Operacion.FnVariableConcepto(ListaSueldo.Text, CriterioCadena, Legajo, "") / 12
				End If
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Tau)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
			ElseIf VB.Left(CorchetesFormato, 18) = "ProporcionalSACIn[" Then 
				' For ProporcionalSACIn[6;30;1] (length 25), Val on Mid(…, 19, 20) stops at the
				' first ';' and gives 6. The second ';' is searched from position 22 and found at
				' 23, so the middle argument is Mid(…, 21, 2) = 30 and the last is the single
				' character at 24, which is 1. The last argument must therefore be one digit
				' placed just before the ']'.
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnProporcionalSACIn(CType(Val(Mid(CorchetesFormato, 19, InStr(CorchetesFormato, ";"))), Single), CLng(Val(Mid(CorchetesFormato, InStr(CorchetesFormato, ";") + 1, InStr(Len(CorchetesFormato) - 3, CorchetesFormato, ";") - InStr(CorchetesFormato, ";") - 1))), CInt(Mid(CorchetesFormato, InStr(Len(CorchetesFormato) - 3, CorchetesFormato, ";") + 1, 1))))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 13) = "VACOrdinaria[" Then 
				IngresoDerecho = Seguro.Item("IngresoDerecho").ToString
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnVACOrdinaria(CType(Val(Mid(CorchetesFormato, 14, InStr(CorchetesFormato, ";") - 14)), Single), IngresoDerecho, Mid(CorchetesFormato, InStr(CorchetesFormato, ";") + 1, Len(CorchetesFormato) - InStr(CorchetesFormato, ";") - 1)))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 16) = "VACProporcional[" Then 
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnVACProporcional(CType(Val(Mid(CorchetesFormato, 17, InStr(CorchetesFormato, ";") - 17)), Single), CType(Val(Mid(CorchetesFormato, InStr(CorchetesFormato, ";") + 1, Len(CorchetesFormato) - InStr(CorchetesFormato, ";") - 1)), Single)))) & VB.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
				If Variable.Cancelar Then
					Exit Sub
				End If
			ElseIf VB.Left(CorchetesFormato, 10) = "Antigüedad" Then 
				If CalculoCampo Then
					' Both branches compute seniority from IngresoDerecho against
					' TextoFechaPeriodo.Text; this one converts with CDate inline instead of
					' through the local.
					Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnAntiguedad(CDate(Seguro.Item("IngresoDerecho").ToString), TextoFechaPeriodo.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
				Else
					IngresoDerecho = Seguro.Item("IngresoDerecho").ToString
					Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnAntiguedad(IngresoDerecho, TextoFechaPeriodo.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
				End If
			ElseIf VB.Left(CorchetesFormato, 10) = "TotalBruto" Then 
				If CalculoCampo Then
					' Anything longer than the bare name is read as a date index: one separator is
					' skipped and the next 10 characters, a dd/mm/yyyy-sized date, are sent to
					' Operacion.FnCorchetesFecha together with the column name Bruto.
					If Len(CorchetesFormato) > 10 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 12, 10), "Bruto", CInt(ConceptoDato.Item("Legajo").ToString), ConceptoDato.Item("Apellido").ToString, ConceptoDato.Item("Nombre").ToString, ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						' Without a date, the value comes from the Bruto column of the current row
						' as text, passed through Operacion.FnFormulaNumeroComaPorPunto instead of
						' Str.
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Operacion.FnFormulaNumeroComaPorPunto(Trim(ConceptoDato.Item("Bruto").ToString)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				Else
					If Len(CorchetesFormato) > 10 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 12, 10), "Bruto", CInt(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   "))), ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						' Str always writes '.' as the decimal separator and puts a leading space
						' before non-negative numbers, which Trim removes, so the spliced literal
						' does not depend on the regional settings.
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(TotalBruto)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				End If
			ElseIf VB.Left(CorchetesFormato, 14) = "TotalAdicional" Then 
				If CalculoCampo Then
					If Len(CorchetesFormato) > 14 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 16, 10), "Adicional", CInt(ConceptoDato.Item("Legajo").ToString), ConceptoDato.Item("Apellido").ToString, ConceptoDato.Item("Nombre").ToString, ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Operacion.FnFormulaNumeroComaPorPunto(Trim(ConceptoDato.Item("Adicional").ToString)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				Else
					If Len(CorchetesFormato) > 14 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 16, 10), "Adicional", CInt(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   "))), ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(TotalAdicional)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				End If
			ElseIf VB.Left(CorchetesFormato, 14) = "TotalDeduccion" Then 
				If CalculoCampo Then
					If Len(CorchetesFormato) > 14 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 16, 10), "Deduccion", CInt(ConceptoDato.Item("Legajo").ToString), ConceptoDato.Item("Apellido").ToString, ConceptoDato.Item("Nombre").ToString, ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Operacion.FnFormulaNumeroComaPorPunto(Trim(ConceptoDato.Item("Deduccion").ToString)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				Else
					If Len(CorchetesFormato) > 14 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 16, 10), "Deduccion", CInt(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   "))), ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(TotalDeduccion)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				End If
			ElseIf VB.Left(CorchetesFormato, 14) = "TotalInvisible" Then 
				If CalculoCampo Then
					If Len(CorchetesFormato) > 14 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 16, 10), "Invisible", CInt(ConceptoDato.Item("Legajo").ToString), ConceptoDato.Item("Apellido").ToString, ConceptoDato.Item("Nombre").ToString, ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Operacion.FnFormulaNumeroComaPorPunto(Trim(ConceptoDato.Item("Invisible").ToString)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				Else
					If Len(CorchetesFormato) > 14 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 16, 10), "Invisible", CInt(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   "))), ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(TotalInvisible)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				End If
			ElseIf VB.Left(CorchetesFormato, 9) = "TotalNeto" Then 
				If CalculoCampo Then
					If Len(CorchetesFormato) > 9 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 11, 10), "Neto", CInt(ConceptoDato.Item("Legajo").ToString), ConceptoDato.Item("Apellido").ToString, ConceptoDato.Item("Nombre").ToString, ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Operacion.FnFormulaNumeroComaPorPunto(Trim(ConceptoDato.Item("Neto").ToString)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
					End If
				Else
					If Len(CorchetesFormato) > 9 Then
						Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(CorchetesFormato, 11, 10), "Neto", CInt(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))), Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   "))), ListaSueldo.Text, TextoFechaPeriodo.Text, TextoFecha.Text))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
						If Variable.Cancelar Then
							Exit Sub
						End If
					Else
						' TotalNeto has no form-level total to fall back on, so without
						' CalculoCampo a bare TotalNeto is rejected and the calculation is
						' cancelled.
						MsgBox("La variable TotalNeto de la ecuación " & CorchetesFormato & " del empleado " & UCase(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  ")) & " " & Trim(VB.Right(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  "))) & " " & Trim(VB.Right(ListaEmpleado.Text, Len(ListaEmpleado.Text) - InStr(ListaEmpleado.Text, "   ")))) & " no tiene índices fecha.", MsgBoxStyle.Critical)
						Variable.Cancelar = True
						Exit Sub
					End If
				End If
			ElseIf VB.Left(CorchetesFormato, 11) = "FechaActual" Then 
				' TextoFecha.Text is read positionally as dd/mm/yyyy and turned into a fractional
				' year: year + (month-1)/12 + day/365.25. For 15/03/2024 that is 2024 + 2/12 +
				' 15/365.25 ≈ 2024.2077.
				TotalBase = Val(VB.Right(TextoFecha.Text, 4)) + ((Val(Mid(TextoFecha.Text, 4, 2)) - 1) * 4 / 48) + (Val(VB.Left(TextoFecha.Text, 2)) * 4 / 1461)
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(TotalBase)) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
			ElseIf CalculoCampo Then 
				' Any quoted name not matched above is treated as a concept or variable and looked
				' up by Operacion.FnVariableConcepto for the row's legajo, with an empty concept
				' name.
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnVariableConcepto(ListaSueldo.Text, CorchetesFormato, CInt(ConceptoDato.Item("Legajo").ToString), ""))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
			Else
				Formula = VB.Left(Formula, PosicionComilla2 - 1) & Trim(Str(Operacion.FnVariableConcepto(ListaSueldo.Text, CorchetesFormato, CInt(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " "))), NombreConcepto))) & VB.Right(Formula, Len(Formula) - PosicionCorcheteBarra)
			End If
			' After 500 passes the loop stops with Formula partly expanded; Cancelar tells the
			' caller not to evaluate it.
			Contador = Contador + 1
			If Contador >= 500 Then
				MsgBox("La sintaxis de la ecuación no puede ser interpretada.  Error : El proceso Do:Loop es indefinido", MsgBoxStyle.Critical)
				Variable.Cancelar = True
				Exit Do
			End If
		Loop 
	End Sub
	
	
End Class
