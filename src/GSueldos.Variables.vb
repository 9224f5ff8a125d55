' Expands the placeholders inside a payroll formula string into numbers for the employee row
' currently selected, leaving a purely arithmetic expression. The single routine edits the
' caller's string in place, taking one placeholder per pass. Tokens beginning with # and closed by
' ]"] are taken before any double-quoted name, and each quoted name is dispatched by its prefix to
' the matching Operacion function, a running total or a date value. Errors show a message box, set
' the form-wide Cancelar flag and return early, so callers must test Cancelar before using
' Formula.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Partial Friend Class GSueldos
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Formula is ByRef: each pass splices one result into it, so on an early exit it stays partly
    ''' substituted. Employee data comes from the TTabla2 row at ListaEmpleadoIndiceGeneral, and
    ''' dates come from TextoFecha and CombinadaFechaPeriodo.
    ''' </summary>
    Private Sub SubReemplazoVariableFuncion(ByRef Formula As String)
        'Reemplaza las anotaciones "Variables" e "Índices" por su valor reemplazándolo en el string Formula

        'analiza primero las funciones luego invocan a las variables
        Dim PosicionInicialVariable As Integer
        Dim PosicionFinalVariable As Integer
        Dim VariableFuncion As String
        ' Counts passes of the loop below; it exists only to stop a formula whose placeholders
        ' never disappear.
        Dim I As Short
        Dim DTEmp As DataRow

        I = 0
        ' Row of the employee being computed; Legajo, Apellido, Nombre and Ingreso are read from
        ' it by the branches below.
        DTEmp = TTabla2.Rows(CInt(ListaEmpleadoIndiceGeneral))

        ' Each pass must remove at least one quote or # from Formula, or the loop only ends
        ' through the 500-pass guard.
        Do While InStr(Formula, """")<>0 or InStr(Formula, "#")<>0 'sigue si existe una comilla
            ' # tokens go first because they can hold quoted names up to their closing ]"];
            ' replacing the whole token keeps those inner names from being expanded one at a time.
            If InStr(Formula, "#") <> 0 Then
                PosicionInicialVariable = InStr(Formula, "#")
                ' Error trapping lasts only for the Mid call and is switched off again on both the
                ' failure and the success path.
                On Error Resume Next
                ' The token runs from # through the closing ]"], so the length adds 3 for those
                ' characters. If ]"] is absent, or Mid raises, the check below reports it as bad
                ' syntax.
                VariableFuncion = Mid(Formula, PosicionInicialVariable, InStr(Formula, "]""]") - PosicionInicialVariable + 3)
                If Err.Number<>0 OrElse InStr(Formula, "]""]") = 0 Then
                    MsgBox("No es válida la sintaxis de :   " & Formula, 16)
                    Cancelar = true
                    On Error GoTo 0
                    Exit Sub
                End If
                On Error GoTo 0
            Else
                ' Quoted name: the opening quote is the first one in Formula and the closing quote
                ' is the next one after it.
                PosicionInicialVariable = InStr(Formula, """")
                If InStr(PosicionInicialVariable + 1, Formula, """") <> 0 Then
                    PosicionFinalVariable = InStr(PosicionInicialVariable + 1, Formula, """")
                Else
                    MsgBox("No existe la una de las comillas en la ecuación " & Formula & " del empleado " & UCase(DTEmp("Legajo").ToString & " " & DTEmp("Apellido").ToString) & ".", 16)
                    Cancelar = true
                    Exit Sub
                End If
                ' A quoted name that is not at the very start must follow (, +, -, * or /, so the
                ' number it becomes joins the expression through an operator.
                If PosicionInicialVariable <> 1 Then
                    If CStr(Mid(Formula, PosicionInicialVariable - 1, 1))<>"(" AndAlso CStr(Mid(Formula, PosicionInicialVariable - 1, 1))<>"+" AndAlso CStr(Mid(Formula, PosicionInicialVariable - 1, 1))<>"-" AndAlso CStr(Mid(Formula, PosicionInicialVariable - 1, 1))<>"*" AndAlso CStr(Mid(Formula, PosicionInicialVariable - 1, 1))<>"/" Then
                        ' The employee label here comes from ListaEmpleado's text, cut at its
                        ' first run of two spaces and its first run of three spaces, rather than
                        ' from DTEmp.
                        MsgBox("En la ecuación " & Formula & " del empleado " & UCase(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "  ")) & " " & Trim(Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   ")), Len(Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, "   "))) - InStr(ListaEmpleado.Text, "  ")))) & " falta un signo aritmético.", 16)
                        Cancelar = true
                        Exit Sub
                    End If
                End If
                ' Len(Right(Formula, PosicionFinalVariable)) equals PosicionFinalVariable, so this
                ' takes the text between the quotes: in 500+"Gasto"+200 the quotes sit at 5 and
                ' 11, giving Mid(Formula, 6, 5) = Gasto.
                VariableFuncion = Mid(Formula, PosicionInicialVariable + 1, Len(Microsoft.VisualBasic.Right(Formula, PosicionFinalVariable)) - PosicionInicialVariable - 1)
            End If

            ' Only # tokens can start with #, so these two branches handle the text the # branch
            ' cut out.
            If CStr(Mid(VariableFuncion, 1, 7)) = "#MAYOR[" Then
                ' The argument is everything after "#MAYOR[", including the trailing ]"]. The tail
                ' kept starts three characters past the first ]"] in Formula. Trim strips the
                ' leading space that Str puts before non-negative numbers, and Str always writes a
                ' period as the decimal point.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnMayorMenor(Mid(VariableFuncion, 8, Len(VariableFuncion) - 1), True, CInt(DTEmp("Legajo").ToString), DTEmp("Apellido").ToString, DTEmp("Nombre").ToString, TextoNombre.Text, CombinadaFechaPeriodo.Text, TextoFecha.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]""]") - 2)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Mid(VariableFuncion, 1, 7)) = "#MENOR[" Then
                ' Same as #MAYOR[ except that False is passed to FnMayorMenor.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnMayorMenor(Mid(VariableFuncion, 8, Len(VariableFuncion) - 1), False, CInt(DTEmp("Legajo").ToString), DTEmp("Apellido").ToString, DTEmp("Nombre").ToString, TextoNombre.Text, CombinadaFechaPeriodo.Text, TextoFecha.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]""]") - 2)
                If Cancelar Then
                    Exit Sub
                End If

                'Error 27/08/2002
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 9)) = "Preaviso[" Then
                Dim DFechaIngreso As Date
                DFechaIngreso = CDate(DTEmp("Ingreso").ToString)
                ' For "Preaviso[2]" the argument is Mid(11 chars, 10, 1) = 2. The tail resumes two
                ' characters after the first ] in Formula, skipping that bracket and the closing
                ' quote, so it assumes the first ] in Formula belongs to this token.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnPreaviso(Val(Mid(VariableFuncion, 10, Len(VariableFuncion) - 10)), DFechaIngreso, CDate(CombinadaFechaPeriodo.Text)))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Mid(VariableFuncion, 1, 12)) = "Integracion[" Then
                ' Same bracket-and-tail handling as Preaviso, but the only other input is the
                ' TextoFecha date.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnIntegracion(Val(Mid(VariableFuncion, 13, Len(VariableFuncion) - 13)), CDate(TextoFecha.Text)))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If

                'Error 24/04/2003
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 14)) = "Indemnizacion[" Then
                Dim DFechaIngreso As Date
                DFechaIngreso = CDate(DTEmp("Ingreso").ToString)
                ' Two numbers split at the ;: for "Indemnizacion[3;1]" the ; is at 16, giving
                ' Mid(15, 1) = 3 and Mid(17, 1) = 1. "IndemnizacionSAC[" never matches here
                ' because its 14th character is S, not [.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnIndemnizacion(Val(Mid(VariableFuncion, 15, InStr(VariableFuncion, ";") - 15)), Val(Mid(VariableFuncion, InStr(VariableFuncion, ";") + 1, Len(VariableFuncion) - InStr(VariableFuncion, ";") - 1)), DFechaIngreso, CDate(CombinadaFechaPeriodo.Text)))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 17)) = "IndemnizacionSAC[" Then
                ' The single number between "IndemnizacionSAC[" and the final ] is sent with the
                ' TextoFecha date.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnIndemnizacionSAC(Val(Mid(VariableFuncion, 18, VariableFuncion.Length - 18)), CDate(TextoFecha.Text)))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 17)) = "IndemnizacionVAC[" Then
                Dim DFechaIngreso As Date
                DFechaIngreso = CDate(DTEmp("Ingreso").ToString)
                ' The part after the ; is passed as text, not through Val, along with the ingress
                ' date and the TextoFecha date.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnIndemnizacionVAC(Val(Mid(VariableFuncion, 18, InStr(VariableFuncion, ";") - 18)), DFechaIngreso, CDate(TextoFecha.Text), Mid(VariableFuncion, InStr(VariableFuncion, ";") + 1, Len(VariableFuncion) - InStr(VariableFuncion, ";") - 1)))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 16)) = "ProporcionalSAC[" Then
                Dim Variable As String
                Dim IndiceFecha As String
                Dim Legajo As Integer
                Dim ValorAux As Single
                Dim TotalBrutoAux As Single

                Legajo = CInt(DTEmp("Legajo").ToString)

                ' The bracket holds a concept name. Its value comes from FnVariableConcepto with
                ' an empty date index and is divided by 12, so an annual sum of 1200 becomes 100.
                Variable = Mid(VariableFuncion, 17, VariableFuncion.Length - 17)
                IndiceFecha = ""
                TotalBrutoAux = Operacion.FnVariableConcepto(TextoNombre.Text, Variable, Legajo, IndiceFecha)
                ValorAux = TotalBrutoAux / 12
                ' The tail is cut at the closing quote of this name. Unlike most function
                ' branches, Cancelar is not tested after this one.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(ValorAux)) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 18)) = "ProporcionalSACIn[" Then
                ' For "ProporcionalSACIn[10;20;1]" the first Val reads 10 and stops at the ;. The
                ' second ; is searched from Len-3 = 23 and found at 24, giving 20 and a final
                ' one-digit value of 1. The last argument must therefore be a single digit.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnProporcionalSACIn(Val(Mid(VariableFuncion, 19, InStr(VariableFuncion, ";"))), Val(Mid(VariableFuncion, InStr(VariableFuncion, ";") + 1, InStr(Len(VariableFuncion) - 3, VariableFuncion, ";") - InStr(VariableFuncion, ";") - 1)), CInt(Mid(VariableFuncion, InStr(Len(VariableFuncion) - 3, VariableFuncion, ";") + 1, 1))))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 13)) = "VACOrdinaria[" Then
                Dim DFechaIngreso As Date
                DFechaIngreso = CDate(DTEmp("Ingreso").ToString)
                ' Number before the ; plus text after it, with the ingress date taken from the
                ' employee row.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnVACOrdinaria(Val(Mid(VariableFuncion, 14, InStr(VariableFuncion, ";") - 14)), DFechaIngreso, Mid(VariableFuncion, InStr(VariableFuncion, ";") + 1, Len(VariableFuncion) - InStr(VariableFuncion, ";") - 1)))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 16)) = "VACProporcional[" Then
                ' Same split as VACOrdinaria, but no employee date is passed.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnVACProporcional(Val(Mid(VariableFuncion, 17, InStr(VariableFuncion, ";") - 17)), Mid(VariableFuncion, InStr(VariableFuncion, ";") + 1, Len(VariableFuncion) - InStr(VariableFuncion, ";") - 1)))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - InStr(Formula, "]") - 1)
                If Cancelar Then
                    Exit Sub
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 10)) = "Antigüedad" Then
                Dim DFechaAnt As Date
                DFechaAnt = CDate(DTEmp("Ingreso").ToString)
                ' Only the first 10 characters are compared, so any name that starts with
                ' Antigüedad lands here, with the ingress date and the period text as inputs.
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnAntiguedad(DFechaAnt, CombinadaFechaPeriodo.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 10)) = "TotalBruto" Then
                ' A longer name is read as TotalBruto[dd/mm/yyyy]: the 10 characters from position
                ' 12 are the date given to FnCorchetesFecha together with the "Bruto" kind.
                If VariableFuncion.Length > 10 Then
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(VariableFuncion, 12, 10), "Bruto", CInt(DTEmp("Legajo").ToString), DTEmp("Apellido").ToString(), DTEmp("Nombre").ToString, TextoNombre.Text, CombinadaFechaPeriodo.Text, TextoFecha.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                    If Cancelar Then
                        Exit Sub
                    End If
                Else
                    ' With no date, the form's current TotalBruto value is substituted.
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(TotalBruto)) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 14)) = "TotalAdicional" Then
                If VariableFuncion.Length > 14 Then
                    ' Same date-bracket rule as TotalBruto, with the date at position 16 and the
                    ' "Adicional" kind; without a bracket the TotalAdicional value is used.
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(VariableFuncion, 16, 10), "Adicional", CInt(DTEmp("Legajo").ToString), DTEmp("Apellido").ToString(), DTEmp("Nombre").ToString, TextoNombre.Text, CombinadaFechaPeriodo.Text, TextoFecha.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                    If Cancelar Then
                        Exit Sub
                    End If
                Else
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(TotalAdicional)) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 14)) = "TotalDeduccion" Then
                If VariableFuncion.Length > 14 Then
                    ' Deduction totals follow the same two cases, using "Deduccion" and
                    ' TotalDeduccion.
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(VariableFuncion, 16, 10), "Deduccion", CInt(DTEmp("Legajo").ToString), DTEmp("Apellido").ToString(), DTEmp("Nombre").ToString, TextoNombre.Text, CombinadaFechaPeriodo.Text, TextoFecha.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                    If Cancelar Then
                        Exit Sub
                    End If
                Else
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(TotalDeduccion)) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 14)) = "TotalInvisible" Then
                If VariableFuncion.Length > 14 Then
                    ' Invisible totals follow the same two cases, using "Invisible" and
                    ' TotalInvisible.
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(VariableFuncion, 16, 10), "Invisible", CInt(DTEmp("Legajo").ToString), DTEmp("Apellido").ToString(), DTEmp("Nombre").ToString, TextoNombre.Text, CombinadaFechaPeriodo.Text, TextoFecha.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                    If Cancelar Then
                        Exit Sub
                    End If
                Else
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(TotalInvisible)) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 9)) = "TotalNeto" Then
                ' TotalNeto has no plain running value here, so it works only with a date bracket;
                ' otherwise the formula is cancelled.
                If VariableFuncion.Length > 9 Then
                    Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnCorchetesFecha(Mid(VariableFuncion, 11, 10), "Neto", CInt(DTEmp("Legajo").ToString), DTEmp("Apellido").ToString(), DTEmp("Nombre").ToString, TextoNombre.Text, CombinadaFechaPeriodo.Text, TextoFecha.Text))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
                    If Cancelar Then
                        Exit Sub
                    End If
                Else
                    MsgBox("La variable TotalNeto de la ecuación " & VariableFuncion & " del empleado " & UCase(DTEmp("Legajo").ToString & "  " & DTEmp("Apellido").ToString & " " & DTEmp("Nombre").ToString) & " no tiene índices fecha.", 16)
                    Cancelar = true
                    Exit Sub
                End If
            ElseIf CStr(Microsoft.VisualBasic.Left(VariableFuncion, 11)) = "FechaActual" Then
                Dim DiferenciaFecha As Double
                ' Turns TextoFecha, read as dd/mm/yyyy, into fractional years: year + (month-1)/12
                ' + day/365.25. For 15/03/2020 that is 2020 + 0.1667 + 0.0411 ≈ 2020.2078.
                DiferenciaFecha = Val(Microsoft.VisualBasic.Right(TextoFecha.Text, 4)) + (Val(Mid(TextoFecha.Text, 4, 2)) - 1) * 4 / 48 + Val(Microsoft.VisualBasic.Left(TextoFecha.Text, 2)) * 4 / 1461
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(DiferenciaFecha)) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
            Else
                ' Any other quoted name counts as a payroll concept, taken from FnVariableConcepto
                ' for this employee with an empty date index.
                Dim Legajo As Integer
                Legajo = CInt(DTEmp("Legajo").ToString)

                'deja en fORMULA la parte de la ecuación que tiene comillas ej  500+600+"Gasto"+200
                Formula = Microsoft.VisualBasic.Left(Formula, PosicionInicialVariable - 1) & Trim(Str(Operacion.FnVariableConcepto(TextoNombre.Text, VariableFuncion, Legajo, ""))) & Microsoft.VisualBasic.Right(Formula, Len(Formula) - PosicionFinalVariable)
            End If
            ' The limit of 500 passes bounds formulas whose substitutions keep leaving a quote or
            ' # behind.
            I = I + 1
            ' Hitting the limit cancels and leaves the loop, so Formula stays partly substituted.
            If I >= 500 Then
                MsgBox("La sintaxis de la ecuación no puede ser interpretada.  Error : El proceso Do:Loop es indefinido", 16)
                Cancelar = True
                Exit Do
            End If
        Loop

    End Sub

End Class
