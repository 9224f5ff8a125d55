' Builds the text of a payroll report by appending to InformacionImpresion, one row of
' TTablaSueldo at a time, with Ciclo as the current row index. The heading methods read the
' current row and print a heading when its payroll name or cost centre differs from the key the
' caller holds ByRef, then store the new key so each heading appears once per group.
' SubImpresionConcepto prints the detail line for the current row and adds FM/FH multipliers into
' the caller's running sums. The closing methods look ahead at row Ciclo + 1 and, when the group
' key changes there, print that group's totals and zero the caller's sums, so headings must run
' before the detail line and closings after it. OpcionSueldo switches between two layouts with
' different nesting of employee and payroll totals.
Option Strict Off
Option Explicit On

Imports ADODB
Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form

	Private f As Integer
	
	''' <summary>
	''' Appends one detail line for row Ciclo, chosen by its Tipo code. A Tipo other than FA, FF,
	''' FM, FH or FD prints nothing and changes no sum. All four sums are ByRef so the caller's
	''' running totals grow. When the optional centre sum is omitted, its additions go to a local
	''' copy and are discarded.
	''' </summary>
	Private Sub SubImpresionConcepto(ByRef SumaEmpleadoMultiplicador As Decimal, ByRef SumaSueldoMultiplicador As Decimal, ByRef SumaTotalMultiplicador As Decimal, Optional ByRef SumaCentroMultiplicador As Decimal = 0)
		
        With TTablaSueldo.Rows(Ciclo)
            Select Case .Item("Tipo").ToString
                Case "FA"
                    ' The order number is right-aligned to column 30. Concept and amount together
                    ' fill 45 characters: "Basico" (6) with "1,234.50" (8) gets 31 spaces. A
                    ' longer concept or amount gets no padding.
                    InformacionImpresion = InformacionImpresion & Space(Math.Max(0, 30 - Len(.Item("Orden").ToString))) & .Item("Orden").ToString & "   " & .Item("Tipo").ToString & "   " & .Item("Concepto").ToString & Space(Math.Max(0, 45 - Len(.Item("Concepto").ToString) - Len(FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2)))) & FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
                Case "FF"
                    InformacionImpresion = InformacionImpresion & Space(Math.Max(0, 30 - Len(.Item("Orden").ToString))) & .Item("Orden").ToString & "   " & .Item("Tipo").ToString & "   " & .Item("Concepto").ToString & Space(Math.Max(0, 45 - Len(.Item("Concepto").ToString) - Len(FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2)))) & FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
                ' Only FM and FH rows add to the multiplier sums, and each such row adds to all
                ' four levels (employee, centre, payroll, grand) at once.
                Case "FM", "FH"
                    SumaEmpleadoMultiplicador = SumaEmpleadoMultiplicador + CDbl(.Item("Multiplicador").ToString)
                    SumaCentroMultiplicador = SumaCentroMultiplicador + CDbl(.Item("Multiplicador").ToString)
                    SumaSueldoMultiplicador = SumaSueldoMultiplicador + CDbl(.Item("Multiplicador").ToString)
                    SumaTotalMultiplicador = SumaTotalMultiplicador + CDbl(.Item("Multiplicador").ToString)
                    ' Concept and multiplier share 33 characters and the result is right-aligned
                    ' in 12 more, keeping the same 45-character end column as the other types.
                    ' "Horas" (5) with "8.00" (4) gets 24 spaces, and "1,234.50" (8) then gets 4
                    ' spaces.
                    InformacionImpresion = InformacionImpresion & Space(Math.Max(0, 30 - Len(.Item("Orden").ToString))) & .Item("Orden").ToString & "   " & .Item("Tipo").ToString & "   " & .Item("Concepto").ToString & Space(Math.Max(0, 33 - Len(.Item("Concepto").ToString) - Len(FormatNumber(.Item("Multiplicador").ToString, 2, -2, -2, -2)))) & FormatNumber(.Item("Multiplicador").ToString, 2, -2, -2, -2) & Space(Math.Max(0, 12 - Len(FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2)))) & FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
                Case "FD"
                    InformacionImpresion = InformacionImpresion & Space(Math.Max(0, 30 - Len(.Item("Orden").ToString))) & .Item("Orden").ToString & "   " & .Item("Tipo").ToString & "   " & .Item("Concepto").ToString & Space(Math.Max(0, 45 - Len(.Item("Concepto").ToString) - Len(FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2)))) & FormatNumber(.Item("Resultado").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
            End Select
        End With
		
	End Sub
	
	''' <summary>
	''' Prints the employee footer when the next row belongs to a different employee, comparing
	''' against the "Legajo   Apellido" form that EmpleadoActual is built in. Only the multiplier
	''' and result sums passed ByRef are zeroed, so the caller starts the next employee from zero.
	''' </summary>
	Private Sub SubUltimaLineaEmpleado(ByRef SumaEmpleadoMultiplicador As Decimal, ByRef SumaEmpleadoResultado As Decimal, ByVal SueldoActual As String, ByVal EmpleadoActual As String, ByRef SumaSueldoMultiplicador As Decimal, ByRef SumaSueldoResultado As Decimal)
		
        ' Looks one row ahead. The totals are printed only while Err.Number is zero.
        With TTablaSueldo.Rows(Ciclo + 1)
            If Err.Number Then Exit Sub
            ' In the payroll-first layout the employee footer names the payroll and is indented
            ' four spaces. The payroll total itself is left to SubUltimaLineaSueldo.
            If OpcionSueldo.Checked Then
                If EmpleadoActual <> (.Item("Legajo").ToString & "   " & .Item("Apellido").ToString) Then
                    InformacionImpresion = InformacionImpresion & "    _____________________________________________________________________________________________" & vbCrLf & vbTab
                    ' Employee, payroll name and multiplier share 38 characters before the
                    ' 12-character result column, so a longer name pushes the numbers right
                    ' instead of truncating.
                    InformacionImpresion = InformacionImpresion & "  Total del Empleado " & EmpleadoActual & " del sueldo " & SueldoActual & Space(Math.Max(0, 38 - Len(SueldoActual) - Len(EmpleadoActual) - Len(FormatNumber(SumaEmpleadoMultiplicador, 2, -2, -2, -2)))) & FormatNumber(SumaEmpleadoMultiplicador, 2, -2, -2, -2) & Space(Math.Max(0, 12 - Len(FormatNumber(SumaEmpleadoResultado, -1, -2, -2, -2)))) & FormatNumber(SumaEmpleadoResultado, 2, -2, -2, -2) & vbCrLf & vbTab

                    ' With CheckTotal on, the stored totals for this employee and payroll are
                    ' looked up in Resultado and printed under the running sums.
                    If CheckTotal.Checked Then
                        ' The employee number is the text before the first triple space of
                        ' EmpleadoActual: for "152   Perez", InStr gives 4, Left gives "152 " and
                        ' Val gives 152. Single quotes in the payroll name are doubled so the SQL
                        ' string literal stays closed.
                        SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, Apellido, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE Legajo = " & Val(Microsoft.VisualBasic.Left(EmpleadoActual, InStr(EmpleadoActual, "   "))) & " AND NombreSueldo = '" & Replace(SueldoActual, "'", "''") & "'")
                        ' Only the first returned row is printed. The query is limited to the
                        ' current payroll name.
                        With TTablaSueldo3.Rows(0)
                            InformacionImpresion = InformacionImpresion & "           ____________________________________________________________________________" & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "  Total Bruto : " & FormatNumber(.Item("Bruto").ToString, 2, -2, -2, -2) & "        Total Adicional : " & FormatNumber(.Item("Adicional").ToString, 2, -2, -2, -2) & "         Total Deducción : " & FormatNumber(.Item("Deduccion").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
                        End With

                        InformacionImpresion = InformacionImpresion & "                 Total Neto : " & FormatNumber(TTablaSueldo3.Rows(0).Item("Neto").ToString, 2, -2, -2, -2) & "         Total Invisible : " & FormatNumber(TTablaSueldo3.Rows(0).Item("Invisible").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
                        InformacionImpresion = InformacionImpresion & "    _____________________________________________________________________________________________" & vbCrLf & vbTab
                    End If
					
                    ' Reset only after the footer is printed, so the sums cover exactly the rows
                    ' of the employee just closed.
                    SumaEmpleadoMultiplicador = 0
                    SumaEmpleadoResultado = 0
                End If
            Else
                ' In the employee-first layout, an employee change is also where a payroll total
                ' can fall due.
                If EmpleadoActual <> (.Item("Legajo").ToString & "   " & .Item("Apellido").ToString) Then
                    ' When the next row has a new employee but the same payroll name, the payroll
                    ' total is printed and reset here, ahead of the employee footer. A change of
                    ' payroll name is handled in SubUltimaLineaSueldo instead.
                    If SueldoActual = .Item("NombreSueldo").ToString Then
                        InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                        InformacionImpresion = InformacionImpresion & "  Total General sueldo " & SueldoActual & Space(Math.Max(0, 48 - Len(SueldoActual) - Len(FormatNumber(SumaSueldoMultiplicador, -1, -2, -2, -2)))) & FormatNumber(SumaSueldoMultiplicador, 2, -2, -2, -2) & Space(Math.Max(0, 12 - Len(FormatNumber(SumaSueldoResultado, -1, -2, -2, -2)))) & FormatNumber(SumaSueldoResultado, 2, -2, -2, -2) & vbCrLf & vbTab
                        SumaSueldoMultiplicador = 0
                        SumaSueldoResultado = 0
                    End If
					
                    InformacionImpresion = InformacionImpresion & "_________________________________________________________________________________________________" & vbCrLf & vbTab
                    ' Employee and multiplier share 52 characters here because no payroll name is
                    ' printed on this line.
                    InformacionImpresion = InformacionImpresion & "Total del Empleado " & EmpleadoActual & Space(Math.Max(0, 52 - Len(EmpleadoActual) - Len(FormatNumber(SumaEmpleadoMultiplicador, 2, -2, -2, -2)))) & FormatNumber(SumaEmpleadoMultiplicador, 2, -2, -2, -2) & Space(Math.Max(0, 12 - Len(FormatNumber(SumaEmpleadoResultado, 2, -2, -2, -2)))) & FormatNumber(SumaEmpleadoResultado, 2, -2, -2, -2) & vbCrLf & vbTab
					
                    If CheckTotal.Checked Then
                        SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, Apellido, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE Legajo = " & Val(Microsoft.VisualBasic.Left(EmpleadoActual, InStr(EmpleadoActual, "   "))) & " AND NombreSueldo = '" & Replace(SueldoActual, "'", "''") & "'")
                        With TTablaSueldo3.Rows(0)
                            InformacionImpresion = InformacionImpresion & "           ____________________________________________________________________________" & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "Total Bruto : " & FormatNumber(.Item("Bruto").ToString, 2, -2, -2, -2) & "        Total Adicional : " & FormatNumber(.Item("Adicional").ToString, 2, -2, -2, -2) & "         Total Deducción : " & FormatNumber(.Item("Deduccion").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
                        End With
                        InformacionImpresion = InformacionImpresion & "               Total Neto : " & FormatNumber(TTablaSueldo3.Rows(0).Item("Neto").ToString, 2, -2, -2, -2) & "         Total Invisible : " & FormatNumber(TTablaSueldo3.Rows(0).Item("Invisible").ToString, 2, -2, -2, -2) & vbCrLf & vbTab
                        InformacionImpresion = InformacionImpresion & "_________________________________________________________________________________________________" & vbCrLf & vbTab
                    End If
					
                    ' Zeroed only when the employee changes, so consecutive rows of one employee
                    ' keep accumulating.
                    SumaEmpleadoMultiplicador = 0
                    SumaEmpleadoResultado = 0
                End If
            End If
        End With
		
	End Sub
	
	''' <summary>
	''' Prints the payroll total when the next row carries a different NombreSueldo, then zeroes
	''' both ByRef sums for the next payroll. Both layouts use the same test and differ only in
	''' indentation and padding width.
	''' </summary>
	Private Sub SubUltimaLineaSueldo(ByRef SumaSueldoMultiplicador As Decimal, ByRef SumaSueldoResultado As Decimal, ByVal SueldoActual As String)
		
        ' Looks ahead one row. Nothing is printed while Err.Number is nonzero.
        With TTablaSueldo.Rows(Ciclo + 1)
            If Err.Number Then Exit Sub
			
            If OpcionSueldo.Checked Then
                If SueldoActual <> .Item("NombreSueldo").ToString Then
                    InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                    ' Label, payroll name and multiplier fill 50 characters, then the result is
                    ' right-aligned in 12.
                    InformacionImpresion = InformacionImpresion & "Total General sueldo " & SueldoActual & Space(Math.Max(0, 50 - Len(SueldoActual) - Len(FormatNumber(SumaSueldoMultiplicador, 2, -2, -2, -2)))) & FormatNumber(SumaSueldoMultiplicador, 2, -2, -2, -2) & Space(Math.Max(0, 12 - Len(FormatNumber(SumaSueldoResultado, 2, -2, -2, -2)))) & FormatNumber(SumaSueldoResultado, 2, -2, -2, -2) & vbCrLf & vbTab
                    SumaSueldoMultiplicador = 0
                    SumaSueldoResultado = 0
                End If
            Else
                If SueldoActual <> .Item("NombreSueldo").ToString Then
                    InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                    InformacionImpresion = InformacionImpresion & "  Total General sueldo " & SueldoActual & Space(Math.Max(0, 48 - Len(SueldoActual) - Len(FormatNumber(SumaSueldoMultiplicador, -1, -2, -2, -2)))) & FormatNumber(SumaSueldoMultiplicador, 2, -2, -2, -2) & Space(Math.Max(0, 12 - Len(FormatNumber(SumaSueldoResultado, -1, -2, -2, -2)))) & FormatNumber(SumaSueldoResultado, 2, -2, -2, -2) & vbCrLf & vbTab
                    SumaSueldoMultiplicador = 0
                    SumaSueldoResultado = 0
                End If
            End If
        End With
	End Sub
	
	''' <summary>
	''' Prints the cost-centre total when the next row's CentroCosto differs from CentroActual, then
	''' zeroes both ByRef sums. Its multiplier sum is the one SubImpresionConcepto fills through its
	''' optional argument.
	''' </summary>
	Private Sub SubUltimaLineaCentro(ByRef SumaCentroMultiplicador As Decimal, ByRef SumaCentroResultado As Decimal, ByVal CentroActual As String)
		
        With TTablaSueldo.Rows(Ciclo + 1)
            If Not Err.Number Then
                If CentroActual <> .Item("CentroCosto").ToString Then
                    InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                    ' The label is longer than the payroll one, so the padding budget is 41 rather
                    ' than 50, keeping the numbers in the same columns.
                    InformacionImpresion = InformacionImpresion & "Total General Centro de costo " & CentroActual & Space(Math.Max(0, 41 - Len(CentroActual) - Len(FormatNumber(SumaCentroMultiplicador, 2, -2, -2, -2)))) & FormatNumber(SumaCentroMultiplicador, 2, -2, -2, -2) & Space(Math.Max(0, 12 - Len(FormatNumber(SumaCentroResultado, 2, -2, -2, -2)))) & FormatNumber(SumaCentroResultado, 2, -2, -2, -2) & vbCrLf & vbTab
                    SumaCentroMultiplicador = 0
                    SumaCentroResultado = 0
                End If
            End If
        End With
	End Sub
	
	''' <summary>
	''' Prints the payroll heading when row Ciclo starts a payroll name different from SueldoActual,
	''' then stores that name ByRef. Later rows with the same name then print no heading.
	''' </summary>
	Private Sub SubEncabezadoSueldo(ByRef SueldoActual As String)
		
        With TTablaSueldo.Rows(Ciclo)
			
            ' Only the payroll-first layout can add the descriptive block. The other layout prints
            ' an indented title and a blank line.
            If OpcionSueldo.Checked Then
                If SueldoActual <> .Item("NombreSueldo").ToString Then
                    InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                    InformacionImpresion = InformacionImpresion & "_________________________________________________________________________________________________" & vbCrLf & vbTab
                    InformacionImpresion = InformacionImpresion & "Liquidación de sueldo : " & .Item("NombreSueldo").ToString & vbCrLf & vbTab
                    If CheckDescripcion.Checked Then
                        ' The description is fetched by payroll name with quotes doubled, and only
                        ' the first returned row is printed.
                        SubAbrirTablaBDSueldo3("SELECT NombreSueldo, FechaDerecha, Domicilio, LugarPago, Empleador, Descripcion, DocEmpleador1, FechaPeriodoDerecho, CUIT, DocEmpleador2, Inscripcion, Caja, DocEmpleador3 FROM Descripcion WHERE NombreSueldo = '" & Replace(.Item("NombreSueldo").ToString, "'", "''") & "'")
                        With TTablaSueldo3.Rows(0)
                            InformacionImpresion = InformacionImpresion & "           ____________________________________________________________________________" & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "Fecha de pago : " & .Item("FechaDerecha").ToString & "      Fecha período : " & .Item("FechaPeriodoDerecho").ToString & "    " & vbCrLf & vbTab
                            ' DocEmpleador2 and DocEmpleador3 are printed directly before
                            ' Inscripcion and Caja, so any label or separator must come from the
                            ' stored value itself.
                            InformacionImpresion = InformacionImpresion & .Item("DocEmpleador2").ToString & .Item("Inscripcion").ToString & "    " & .Item("DocEmpleador3").ToString & .Item("Caja").ToString & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "Domicilio : " & .Item("Domicilio").ToString & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "Empleador : " & .Item("Empleador").ToString & "      " & .Item("DocEmpleador1").ToString & .Item("CUIT").ToString & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "Lugar de pago : " & .Item("LugarPago").ToString & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "Descripción : " & .Item("Descripcion").ToString & vbCrLf & vbTab
                            InformacionImpresion = InformacionImpresion & "_________________________________________________________________________________________________" & vbCrLf & vbTab
                        End With
                    Else
                        InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                    End If
					
                    ' Updated after the heading so the comparison above is false for the rest of
                    ' this payroll's rows.
                    SueldoActual = .Item("NombreSueldo").ToString
                End If
            Else
                If SueldoActual <> .Item("NombreSueldo").ToString Then
                    InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                    InformacionImpresion = InformacionImpresion & "    _____________________________________________________________________________________________" & vbCrLf & vbTab
                    InformacionImpresion = InformacionImpresion & "  Liquidación de sueldo : " & .Item("NombreSueldo").ToString & vbCrLf & vbTab
                    InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                    SueldoActual = .Item("NombreSueldo").ToString
                End If
            End If
        End With
	End Sub
	
	''' <summary>
	''' Prints a cost-centre heading when row Ciclo has a CentroCosto different from CentroActual,
	''' using a wider rule than the payroll heading.
	''' </summary>
	Private Sub SubEncabezadoCentro(ByRef CentroActual As String)
		
        With TTablaSueldo.Rows(Ciclo)
            If CentroActual <> .Item("CentroCosto").ToString Then
                InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                InformacionImpresion = InformacionImpresion & "_______________________________________________________________________________________________________________" & vbCrLf & vbTab
                InformacionImpresion = InformacionImpresion & "Centro de costos : " & .Item("CentroCosto").ToString & vbCrLf & vbTab
                InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                ' Stored ByRef so the caller's key matches this centre and the heading is not
                ' repeated on its following rows.
                CentroActual = .Item("CentroCosto").ToString
            End If
        End With
	End Sub
	
End Class
