' Builds the SQL filter strings and the rows of a payroll export from the form's list selections
' and the TTablaSueldo result set. The condition builders read the selected liquidations,
' employees and concepts, and return a parenthesised WHERE fragment through a ByRef string.
' FnVerificacionDatoCorrecto checks those same selections and shows a message for each rule that
' fails. The Excel routines append eight-cell rows to a ListView, with TablaExportacion as the
' export target: separator and blank rows, employee and liquidation headers when the current row's
' key changes, and one row per concept. Ciclo is shared state that selects the TTablaSueldo row
' each header and concept routine reads, and EmpleadoActual and SueldoActual are passed ByRef so a
' header is only printed once per group.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Builds the filter for the selected liquidations, employees and concepts. The result always
	''' starts with a group of liquidation names joined by Or, even when none is selected, and
	''' FnVerificacionDatoCorrecto rejects that empty case. The employee and concept groups are only
	''' appended, with And, when at least one item qualifies. Example: with "Marzo" and the item "15
	''' Apellido" selected, the centre-total branch yields "(Resultado.NombreSueldo = 'Marzo') And
	''' (Resultado.Legajo =15 )".
	''' </summary>
	Private Sub SubCondicionSueldoEmpleadoCentro(ByRef Condicion As String)
		' Bandera1, Bandera2 and Bandera4 mark the first item of each group, so that only later
		' items get the " Or " prefix.
		Dim Bandera1 As Boolean = True
		Dim Bandera2, Bandera4 As Boolean : Bandera2 = True : Bandera4 = True
		Dim Contador As Integer
		Condicion = "("
		
		' With the centre option and the total check both set, the fields are qualified with
		' Resultado and no concept filter is added; every other case uses Parcial and also filters
		' by concept.
		If OpcionCentro.Checked = True And CheckTotal.Checked = True Then
			'cargamos la condicion (nombre del sueldo) para poder buscar bien la consulta
			For Contador = 0 To ListaSueldo.Items.Count - 1
				If ListaSueldo.GetSelected(Contador) Then
					If Bandera1 = True Then
						' Single quotes in the name are doubled, so a name that contains an
						' apostrophe stays inside the SQL string literal.
						Bandera1 = False : Condicion = Condicion & "Resultado.NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Contador), "'", "''") & "'"
					Else
						Condicion = Condicion & " Or Resultado.NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Contador), "'", "''") & "'"
					End If
				End If
			Next Contador
			Condicion = Condicion & ")"
			
			For Contador = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(Contador) Then
					If Bandera4 = True Then
						' Items look like "Legajo   Apellido". InStr gives the 1-based position of
						' the triple space, and Left takes that many characters, so the number
						' keeps one trailing space: "15   Apellido" gives 4 and then "15 ". An
						' item with no triple space gives 0 and appends nothing.
						Bandera4 = False : Condicion = Condicion & " And (Resultado.Legajo =" & Strings.Left(VB6.GetItemString(ListaEmpleado, Contador), InStr(VB6.GetItemString(ListaEmpleado, Contador), "   ")) '5-3-07, chanchada para que funcione Ok
					Else
						Condicion = Condicion & " Or Resultado.Legajo =" & Strings.Left(VB6.GetItemString(ListaEmpleado, Contador), InStr(VB6.GetItemString(ListaEmpleado, Contador), "   ")) '5-3-07, chanchada para que funcione Ok
					End If
				End If
			Next Contador
			' The employee group is only closed when it was opened, so the parentheses stay
			' balanced.
			If Bandera4 = False Then Condicion = Condicion & ")"
		Else
			For Contador = 0 To ListaSueldo.Items.Count - 1
				If ListaSueldo.GetSelected(Contador) Then
					If Bandera1 = True Then
						Bandera1 = False : Condicion = Condicion & "Parcial.NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Contador), "'", "''") & "'"
					Else
						Condicion = Condicion & " Or Parcial.NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Contador), "'", "''") & "'"
					End If
				End If
			Next Contador
			Condicion = Condicion & ")"
			
			For Contador = 0 To ListaEmpleado.Items.Count - 1
				If ListaEmpleado.GetSelected(Contador) Then
					If Bandera4 = True Then
						' Substring(0, n) with n from InStr takes the same characters as Left in
						' the other branch: the number plus one space.
						Bandera4 = False : Condicion = Condicion & " And (Parcial.Legajo = " & VB6.GetItemString(ListaEmpleado, Contador).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, Contador), "   ")) '5-3-07, chanchada para que funcione Ok
					Else
						Condicion = Condicion & " Or Parcial.Legajo = " & VB6.GetItemString(ListaEmpleado, Contador).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, Contador), "   ")) '5-3-07, chanchada para que funcione Ok
					End If
				End If
			Next Contador
			If Bandera4 = False Then Condicion = Condicion & ")"
			
			For Contador = 0 To ListaConcepto.Items.Count - 1
				' When OpcionSeleccionConcepto is checked, the selected concepts are used; when it
				' is unchecked, the unselected ones are used instead, so the selection works as an
				' exclusion list.
				If (ListaConcepto.GetSelected(Contador) And OpcionSeleccionConcepto.Checked = True) Or (ListaConcepto.GetSelected(Contador) = False And OpcionSeleccionConcepto.Checked = False) Then
					If Bandera2 = True Then
						Bandera2 = False : Condicion = Condicion & " And (Parcial.Concepto = '" & Replace(VB6.GetItemString(ListaConcepto, Contador), "'", "''") & "'"
					Else
						Condicion = Condicion & " Or Parcial.Concepto = '" & Replace(VB6.GetItemString(ListaConcepto, Contador), "'", "''") & "'"
					End If
				End If
			Next Contador
			If Bandera2 = False Then Condicion = Condicion & ")"
		End If
	End Sub
	
	''' <summary>
	''' Returns True unless a rule fails. Only a missing liquidation stops the checks early. The
	''' later checks all run, so more than one message can appear before False is returned.
	''' </summary>
	Private Function FnVerificacionDatoCorrecto() As Boolean
		Dim Contador As Long
		Dim cantidadconceptos As Long
		Dim Bandera1 As Boolean : Bandera1 = False
		Dim Bandera3 As Boolean : Bandera3 = False
		' The result starts as True and each failing check only sets it to False.
		FnVerificacionDatoCorrecto = True
		
		
		For Contador = 0 To ListaSueldo.Items.Count - 1
			If ListaSueldo.GetSelected(Contador) = True Then Bandera3 = True : Exit For
		Next Contador
		If Bandera3 = False Then
			MsgBox("Seleccione, al menos, una Liquidación de sueldos.", MsgBoxStyle.Critical)
			FnVerificacionDatoCorrecto = False
			Exit Function
		End If
		
		'cargado 4/04/05
		If OpcionTotal.Checked = True Or (OpcionCentro.Checked And CheckTotal.Checked) Then Exit Function
		'para que no se fije si hay algun concepto seleccionado cuando se exporta el listado de totales o totales del centro
		
		For Contador = 0 To ListaConcepto.Items.Count - 1
			' Counts concepts with the same selected-or-unselected rule that
			' SubCondicionSueldoEmpleadoCentro uses to build its concept group.
			If (ListaConcepto.GetSelected(Contador) And OpcionSeleccionConcepto.Checked = True) Or (ListaConcepto.GetSelected(Contador) = False And OpcionSeleccionConcepto.Checked = False) Then Bandera1 = True : cantidadconceptos = cantidadconceptos + 1
		Next Contador
		If Bandera1 = False Then
			MsgBox("Seleccione, al menos, un Concepto.", MsgBoxStyle.Critical)
			FnVerificacionDatoCorrecto = False
		End If
		' The Tabla listing allows at most six concepts and exactly one liquidation.
		If OpcionTabla.Checked = True Then
			If cantidadconceptos > 6 Then
				MsgBox("En el listado Tabla, la cantidad máxima de conceptos es 6.", MsgBoxStyle.Critical)
				FnVerificacionDatoCorrecto = False
			End If
			' The counter is reset and reused to count selected liquidations. Zero fails the check
			' as well as two or more.
			Bandera1 = False
			cantidadconceptos = 0
			For Contador = 0 To ListaSueldo.Items.Count - 1
				If ListaSueldo.GetSelected(Contador) = True Then Bandera1 = True : cantidadconceptos = cantidadconceptos + 1
			Next Contador
			If cantidadconceptos <> 1 Then
				MsgBox("En el listado Tabla, sólo se puede seleccionar una liquidación de sueldos.", MsgBoxStyle.Critical)
				FnVerificacionDatoCorrecto = False
			End If
		End If
	End Function
	''' <summary>
	''' Same liquidation and employee filter as SubCondicionSueldoEmpleadoCentro, but with
	''' unqualified field names and no concept group, for a query over a single table.
	''' </summary>
	Private Sub SubCondicionTabla(ByRef Condicion As String)
		Dim Contador As Long
		Dim Bandera1, Bandera2 As Boolean : Bandera1 = True : Bandera2 = True
		Condicion = ""
		Condicion = "("
		For Contador = 0 To ListaSueldo.Items.Count - 1
			If ListaSueldo.GetSelected(Contador) Then
				If Bandera1 = True Then
					Bandera1 = False : Condicion = Condicion & "NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Contador), "'", "''") & "'"
				Else
					Condicion = Condicion & " Or NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Contador), "'", "''") & "'"
				End If
			End If
		Next Contador
		Condicion = Condicion & ")"
		For Contador = 0 To ListaEmpleado.Items.Count - 1
			If ListaEmpleado.GetSelected(Contador) Then
				If Bandera2 = True Then
					' The number is cut out of the item text as in the other builder, with one
					' trailing space kept: "15   Apellido" gives "15 ".
					Bandera2 = False : Condicion = Condicion & " And (Legajo =" & VB6.GetItemString(ListaEmpleado, Contador).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, Contador), "   ")) '5-3-07, chanchada para que funcione Ok
				Else
					Condicion = Condicion & " Or Legajo =" & VB6.GetItemString(ListaEmpleado, Contador).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, Contador), "   ")) '5-3-07, chanchada para que funcione Ok
				End If
			End If
		Next Contador
		If Bandera2 = False Then Condicion = Condicion & ")"
	End Sub
	''' <summary>
	''' Appends a separator row: "---" in the first cell and seven empty cells, so that every
	''' exported row has eight columns.
	''' </summary>
	Private Sub SubImpresionLineaExcel(ByVal Tabla As System.Windows.Forms.ListView)
		Dim Antecesor As Integer
		With Tabla
			Antecesor = .Items.Count - 1
			' The second argument of Items.Add is an image index, not a position. The item still
			' goes to the end of an unsorted list, so Antecesor + 1 is the index of the new row.
			.Items.Add("---", Antecesor)
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
		End With
	End Sub
	''' <summary>
	''' Appends a blank eight-cell row, built the same way as the separator row.
	''' </summary>
	Private Sub SubImpresionEspacioExcel(ByVal Tabla As System.Windows.Forms.ListView)
		Dim Antecesor As Integer
		With Tabla
			Antecesor = .Items.Count - 1
			.Items.Add("", Antecesor)
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
			.Items.Item(Antecesor + 1).SubItems.Add("")
		End With
	End Sub
	''' <summary>
	''' Writes an employee block when the current row's legajo-and-surname key differs from
	''' EmpleadoActual. The key is updated through ByRef, so later rows of the same employee add
	''' nothing.
	''' </summary>
	Private Sub SubEncabezadoEmpleadoExcel(ByRef EmpleadoActual As String, ByVal SueldoActual As String)
		Dim Antecesor As Integer
		' Ciclo must already point at the row being exported.
		Dim FilaTSueldo As DataRow = TTablaSueldo.Rows(Ciclo)
		Dim FilaTSueldo3 As DataRow
		With TablaExportacion
			If OpcionSueldo.Checked = True Then
				' The key uses the same triple-space format as the employee list items, so the
				' legajo can be cut from it the same way.
				If EmpleadoActual <> FilaTSueldo("Legajo").ToString & "   " & FilaTSueldo("Apellido").ToString Then
					EmpleadoActual = FilaTSueldo("Legajo").ToString & "   " & FilaTSueldo("Apellido").ToString
					SubImpresionLineaExcel(TablaExportacion)
					Antecesor = .Items.Count - 1
					.Items.Add("Empleado", Antecesor)
					.Items.Item(Antecesor + 1).SubItems.Add(EmpleadoActual)
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					Antecesor = .Items.Count - 1
					' Column header row for the concept rows that SubImpresionConceptoExcel
					' writes: Orden, Tipo, Concepto, Multiplicador, Resultado.
					.Items.Add("Orden", Antecesor)
					.Items.Item(Antecesor + 1).SubItems.Add("Tipo")
					.Items.Item(Antecesor + 1).SubItems.Add("Concepto")
					.Items.Item(Antecesor + 1).SubItems.Add("Multiplicador")
					.Items.Item(Antecesor + 1).SubItems.Add("Resultado")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					SubImpresionEspacioExcel(TablaExportacion)
				End If
			Else
				If EmpleadoActual <> FilaTSueldo("Legajo").ToString & "   " & FilaTSueldo("Apellido").ToString Then
					EmpleadoActual = FilaTSueldo("Legajo").ToString & "   " & FilaTSueldo("Apellido").ToString 'Ciclo lo usa ara no perder al pasar a otra tabla
					SubImpresionLineaExcel(TablaExportacion)
					Antecesor = .Items.Count - 1
					.Items.Add("Empleado", Antecesor)
					' In this grouping the name is trimmed in the output, while EmpleadoActual
					' keeps the untrimmed key for comparison.
					.Items.Item(Antecesor + 1).SubItems.Add(EmpleadoActual.Trim)
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					Antecesor = .Items.Count - 1
					.Items.Add("Orden", Antecesor)
					.Items.Item(Antecesor + 1).SubItems.Add("Tipo")
					.Items.Item(Antecesor + 1).SubItems.Add("Concepto")
					.Items.Item(Antecesor + 1).SubItems.Add("Multiplicador")
					.Items.Item(Antecesor + 1).SubItems.Add("Resultado")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					If CheckDatoEmpleado.Checked = True Then
						' Left cuts the legajo out of the key, with one trailing space, to query
						' the Empleado table.
						SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, IngresoDerecho, Sector, Categoria, CUIL, Cargo FROM Empleado WHERE Legajo = " & Strings.Left(EmpleadoActual, InStr(EmpleadoActual, "   "))) '5-3-07, chanchada para que funcione Ok
						' Reads the first row of TTablaSueldo3 after the query, so the query has
						' to return at least one row.
						FilaTSueldo3 = TTablaSueldo3.Rows(0)
						SubImpresionLineaExcel(TablaExportacion)
						Antecesor = .Items.Count - 1
						.Items.Add("Ingreso :", Antecesor)
						' IngresoDerecho is read as text, converted with CDate and shown as a
						' short date. Text that is not a date makes CDate raise an error.
						.Items.Item(Antecesor + 1).SubItems.Add(FormatDateTime(CDate(FilaTSueldo3("IngresoDerecho").ToString), DateFormat.ShortDate))
						.Items.Item(Antecesor + 1).SubItems.Add("Sector :")
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Sector").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("CUIL :")
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("CUIL").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						Antecesor = .Items.Count - 1
						.Items.Add("Categoría :", Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Categoria").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("Cargo :")
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Cargo").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						SubImpresionLineaExcel(TablaExportacion)
					Else
						SubImpresionEspacioExcel(TablaExportacion)
					End If
					' SueldoActual is only read here. When the row's liquidation equals it, the
					' liquidation name is printed again inside the new employee block. When it
					' differs, SubEncabezadoSueldoExcel prints the liquidation header.
					If SueldoActual = FilaTSueldo("NombreSueldo").ToString Then
						SubImpresionEspacioExcel(TablaExportacion)
						SubImpresionLineaExcel(TablaExportacion)
						Antecesor = .Items.Count - 1
						.Items.Add("Liquidación de sueldo :", Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("NombreSueldo").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						SubImpresionLineaExcel(TablaExportacion)
					End If
				End If
			End If
		End With
	End Sub
	''' <summary>
	''' Writes a liquidation header when the row's NombreSueldo differs from SueldoActual, then
	''' stores the new name through ByRef so the header appears once per change.
	''' </summary>
	Private Sub SubEncabezadoSueldoExcel(ByRef SueldoActual As String)
		Dim Antecesor As Integer
		Dim FilaTSueldo As DataRow = TTablaSueldo.Rows(Ciclo)
		Dim FilaTSueldo3 As DataRow
		With TablaExportacion
			If OpcionSueldo.Checked = True Then
				If SueldoActual <> FilaTSueldo("NombreSueldo").ToString Then
					SubImpresionEspacioExcel(TablaExportacion)
					SubImpresionLineaExcel(TablaExportacion)
					Antecesor = .Items.Count - 1
					.Items.Add("Liquidación de sueldo :", Antecesor)
					.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("NombreSueldo").ToString.Trim)
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					If CheckDescripcion.Checked = True Then
						' Quotes in the liquidation name are doubled before the name goes into the
						' SQL literal.
						SubAbrirTablaBDSueldo3("SELECT NombreSueldo, FechaDerecha, Domicilio, LugarPago, Empleador, Descripcion, DocEmpleador1, FechaPeriodoDerecho, CUIT, DocEmpleador2, Inscripcion, Caja, DocEmpleador3 FROM Descripcion WHERE NombreSueldo = '" & Replace(FilaTSueldo("NombreSueldo").ToString, "'", "''") & "'")
						' Takes the first description row, so a Descripcion record must exist for
						' the liquidation.
						FilaTSueldo3 = TTablaSueldo3.Rows(0)
						SubImpresionLineaExcel(TablaExportacion)
						Antecesor = .Items.Count - 1
						.Items.Add("Fecha de pago :", Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FormatDateTime(CDate(FilaTSueldo3("FechaDerecha").ToString), DateFormat.ShortDate))
						.Items.Item(Antecesor + 1).SubItems.Add("Fecha período :")
						.Items.Item(Antecesor + 1).SubItems.Add(FormatDateTime(CDate(FilaTSueldo3("FechaPeriodoDerecho").ToString), DateFormat.ShortDate))
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						Antecesor = .Items.Count - 1
						' The first cell of this row holds the DocEmpleador2 value itself, not a
						' fixed label, and the next cells alternate values from Inscripcion,
						' DocEmpleador3 and Caja.
						.Items.Add(FilaTSueldo3("DocEmpleador2").ToString, Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Inscripcion").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("DocEmpleador3").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Caja").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						Antecesor = .Items.Count - 1
						.Items.Add("Domicilio :", Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Domicilio").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						Antecesor = .Items.Count - 1
						.Items.Add("Empleador :", Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Empleador").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("DocEmpleador1").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("CUIT").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						Antecesor = .Items.Count - 1
						.Items.Add("Lugar de pago :", Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("LugarPago").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						Antecesor = .Items.Count - 1
						.Items.Add("Descripción :", Antecesor)
						.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo3("Descripcion").ToString.Trim)
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						.Items.Item(Antecesor + 1).SubItems.Add("")
						SubImpresionLineaExcel(TablaExportacion)
					Else
						SubImpresionEspacioExcel(TablaExportacion)
					End If
					' Updated only after the block is written, so the comparison above still sees
					' the previous liquidation.
					SueldoActual = FilaTSueldo("NombreSueldo").ToString
				End If
			Else
				' The non-Sueldo grouping prints just the liquidation name between blank rows,
				' without a description block.
				If SueldoActual <> FilaTSueldo("NombreSueldo").ToString Then
					SubImpresionEspacioExcel(TablaExportacion)
					SubImpresionLineaExcel(TablaExportacion)
					Antecesor = .Items.Count - 1
					.Items.Add("Liquidación de sueldo :", Antecesor)
					.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("NombreSueldo").ToString.Trim)
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					.Items.Item(Antecesor + 1).SubItems.Add("")
					SubImpresionEspacioExcel(TablaExportacion)
					SueldoActual = FilaTSueldo("NombreSueldo").ToString
				End If
			End If
		End With
	End Sub
	''' <summary>
	''' Writes one concept row for the current TTablaSueldo row, according to its Tipo. Only FM and
	''' FH rows fill the Multiplicador column and add to the running sums, and a Tipo other than FA,
	''' FF, FM, FH or FD writes no row.
	''' </summary>
	Private Sub SubImpresionConceptoExcel(ByRef SumaEmpleadoMultiplicador As Decimal, ByRef SumaSueldoMultiplicador As Decimal, ByRef SumaTotalMultiplicador As Decimal, Optional ByRef SumaCentroMultiplicador As Decimal = 0)
		Dim Antecesor As Integer
		Dim FilaTSueldo As DataRow = TTablaSueldo.Rows(Ciclo)
		Dim Tipo As String
		With TablaExportacion
			Tipo = FilaTSueldo("Tipo").ToString
			If Tipo = "FA" Then
				Antecesor = .Items.Count - 1
				.Items.Add(FilaTSueldo("Orden").ToString.Trim, Antecesor)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Tipo").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Concepto").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Resultado").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add("") 'multiplicador sueldo
				.Items.Item(Antecesor + 1).SubItems.Add("")
			ElseIf Tipo = "FF" Then
				Antecesor = .Items.Count - 1
				.Items.Add(FilaTSueldo("Orden").ToString.Trim, Antecesor)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Tipo").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Concepto").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Resultado").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add("")
			ElseIf Tipo = "FM" OrElse Tipo = "FH" Then
				' Under Option Strict Off the Multiplicador text is converted to Decimal
				' implicitly, so text that is not numeric raises an InvalidCastException. Example:
				' "8" adds 8 to each of the four sums, which keep totals per employee, centre,
				' liquidation and overall.
				SumaEmpleadoMultiplicador += FilaTSueldo("Multiplicador").ToString
				SumaCentroMultiplicador += FilaTSueldo("Multiplicador").ToString
				SumaSueldoMultiplicador += FilaTSueldo("Multiplicador").ToString
				SumaTotalMultiplicador += FilaTSueldo("Multiplicador").ToString
				Antecesor = .Items.Count - 1
				.Items.Add(FilaTSueldo("Orden").ToString.Trim, Antecesor)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Tipo").ToString.Trim)
				' The concept text is written untrimmed in this branch, while the other branches
				' trim it.
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Concepto").ToString)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Multiplicador").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Resultado").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add("")
			ElseIf Tipo = "FD" Then
				Antecesor = .Items.Count - 1
				.Items.Add(FilaTSueldo("Orden").ToString.Trim, Antecesor)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Tipo").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Concepto").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add(FilaTSueldo("Resultado").ToString.Trim)
				.Items.Item(Antecesor + 1).SubItems.Add("")
				.Items.Item(Antecesor + 1).SubItems.Add("") 'multiplicador sueldo
				.Items.Item(Antecesor + 1).SubItems.Add("")
			End If
		End With
	End Sub
End Class
