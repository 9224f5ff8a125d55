' Loads a selected payroll's per-employee results with their summed totals, and recalculates one
' employee's concepts from stored formulas. Choosing a payroll fills the employee list and footer
' totals, and enables editing only when the payroll is not confirmed. The calculation walks the
' rows of TablaConcepto and evaluates each concept's formula through SubCalculoFormula. It writes
' each amount, rounded to cents, back to Parcial by concept type and adds it to the class-level
' Total fields, then stores those totals and a rounding adjustment in Resultado. Shared state
' includes the Ciclo counter, the Cancelar flag, ResultadoFormula and the TTablaSueldo tables,
' which each SubAbrirTablaBDSueldo call reopens, so every query replaces what earlier code read.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Resets the form for the payroll named in ListaSueldo, fills the employee list and footer
	''' totals, and sets which buttons are usable; empty text does nothing.
	''' </summary>
	Private Sub ListaSueldo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaSueldo.SelectedIndexChanged
		If (ListaSueldo.Text = "") Then
			Exit Sub
		End If
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		' CambioInterno stays True while controls are filled in code and is set back to False on
		' both exit paths.
		CambioInterno = True
		BotonAdicion.Enabled = False
		BotonModificar.Enabled = False
		BotonEliminarConcepto.Enabled = False
		BotonCalculo.Enabled = False
		BotonEliminar.Enabled = False
		BotonHijoSueldo.Enabled = False
		TextoHistorico.Text = ""
		TextoBruto.Text = ""
		TextoAdicional.Text = ""
		TextoDeduccion.Text = ""
		TextoInvisible.Text = ""
		TextoNeto.Text = ""
		TextoObservacion.Text = ""
		TablaConcepto.Items.Clear()
		' Resume Next stays active to the end of the success path, so a missing Descripcion row or
		' an unparsable date skips those lines silently instead of aborting.
		On Error Resume Next
		' Quotes are doubled so a name containing an apostrophe stays a valid literal; one Err
		' check after both queries catches a failure in either.
		Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' ORDER BY Legajo, Apellido, Nombre")
		Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Descripcion, Confirmado, FechaDerecha, FechaPeriodoDerecho FROM Descripcion WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
		If Err.Number <> 0 Then
			MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, MsgBoxStyle.Critical)
			BotonRecibos.Enabled = False
			CheckPrevisualizar.Enabled = False
			Check2Recibos.Enabled = False
			BotonLibro.Enabled = False
			ListaEmpleado.Items.Clear()
			TextoLiqBruto.Text = ""
			TextoLiqAdicional.Text = ""
			TextoLiqDeduccion.Text = ""
			TextoLiqNeto.Text = ""
			TextoLiqInvisible.Text = ""
			TextoFecha.Text = ""
			TextoFechaPeriodo.Text = ""
			CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Unchecked
			CambioInterno = False
			On Error GoTo 0
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		ListaEmpleado.Items.Clear()
		Dim UltimaFila As Integer
		UltimaFila = TTablaSueldo.Rows.Count - 1
		Ciclo = 0
		Do While Ciclo <= UltimaFila
			Dim dr As DataRow
			dr = TTablaSueldo.Rows(Ciclo)
			' Each entry starts with the Legajo followed by two spaces; BotonCalculo_Click reads
			' the Legajo back as the text up to the first space.
			ListaEmpleado.Items.Add(System.Convert.ToString(dr.Item("Legajo").ToString & "  " & dr.Item("Apellido").ToString & "   " & dr.Item("Nombre").ToString))
			Ciclo = Ciclo + 1
		Loop 
		Call SubGranTotal(TTablaSueldo)
		BotonRecibos.Enabled = True
		CheckPrevisualizar.Enabled = True
		Check2Recibos.Enabled = True
		BotonLibro.Enabled = True
		BotonExportacionSIJP.Enabled = True
		BotonCImpresionR.Enabled = True
		Dim dr2 As DataRow
		' Only the first Descripcion row is used.
		dr2 = TTablaSueldo2.Rows(0)
		TextoFecha.Text = FormatDateTime(CDate(dr2.Item("FechaDerecha").ToString), DateFormat.ShortDate)
		TextoFechaPeriodo.Text = FormatDateTime(CDate(dr2.Item("FechaPeriodoDerecho").ToString), DateFormat.ShortDate)
		' Editing and calculation buttons were disabled at the start, so a confirmed payroll keeps
		' them off and only an unconfirmed one turns them back on.
		If CBool(dr2.Item("Confirmado").ToString) = True Then
			CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Unchecked
			BotonAdicion.Enabled = True
			BotonModificar.Enabled = True
			BotonEliminarConcepto.Enabled = True
			BotonCalculo.Enabled = True
			BotonEliminar.Enabled = True
			BotonHijoSueldo.Enabled = True
		End If 
		TextoObservacion.Text = "" & dr2.Item("Descripcion").ToString
		On Error GoTo 0
		CambioInterno = False
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Sums five money columns over every row and shows each total with two decimals, e.g. Bruto
	''' 1000.5 and 250.25 give 1,250.75 under a culture that groups with commas. Resume Next is
	''' cancelled at once, so an empty or non-numeric cell makes CDbl raise to the caller. The
	''' class-level Ciclo is reused as the counter, so both callers invoke this only after their own
	''' loops finish.
	''' </summary>
	Private Sub SubGranTotal(ByRef TTablaSueldo As DataTable)
		Dim FAdicional As Double
		Dim FBruto As Double
		Dim FDeduccion As Double
		Dim FNeto As Double
		Dim FInvisible As Double
		On Error Resume Next
		On Error GoTo 0
		Dim UltimaFila As Integer
		UltimaFila = TTablaSueldo.Rows.Count - 1
		Ciclo = 0
		Do While Ciclo <= UltimaFila
			Dim dr As DataRow
			dr = TTablaSueldo.Rows(Ciclo)
			FBruto = FBruto + CDbl(dr.Item("Bruto").ToString)
			FAdicional = FAdicional + CDbl(dr.Item("Adicional").ToString)
			FDeduccion = FDeduccion + CDbl(dr.Item("Deduccion").ToString)
			FNeto = FNeto + CDbl(dr.Item("Neto").ToString)
			FInvisible = FInvisible + CDbl(dr.Item("Invisible").ToString)
			Ciclo = Ciclo + 1
		Loop 
		TextoLiqBruto.Text = FormatNumber(FBruto, 2)
		TextoLiqAdicional.Text = FormatNumber(FAdicional, 2)
		TextoLiqDeduccion.Text = FormatNumber(FDeduccion, 2)
		TextoLiqNeto.Text = FormatNumber(FNeto, 2)
		TextoLiqInvisible.Text = FormatNumber(FInvisible, 2)
	End Sub
	
	''' <summary>
	''' Opens the concept dialog modally, only after an employee is selected.
	''' </summary>
	Private Sub BotonAdicion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonAdicion.Click
		If ListaEmpleado.Text = "" Then
			MsgBox("Antes debe seleccionar un Empleado.", MsgBoxStyle.Critical)
			Exit Sub
		End If
		IAConcepto.DefInstance.ShowDialog()
	End Sub
	
	''' <summary>
	''' Recalculates every concept of the selected employee, saves each result, then the employee's
	''' totals and rounding adjustment, and refreshes the footer totals.
	''' </summary>
	Public Sub BotonCalculo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCalculo.Click
		Dim SNeto As Single
		Dim Numero1 As Single
		Dim NetoAjustado As Single
		Dim LetrasNeto As New VB6.FixedLengthString(200)
		
		Dim i As Short
		Dim TipoCalculo As String
		Dim NombreConcepto As String
		Dim FormulaMulti As String
		Dim FormulaValor As String
		Dim ResultadoFormulaMulti As Single
		If ListaEmpleado.Text = "" Then
			MsgBox("Antes debe seleccionar un Empleado.", MsgBoxStyle.Critical)
			Exit Sub
		End If
		
		' These totals are class-level and also grow inside SubConceptoFAdicionalRedondeo, so they
		' must start at zero.
		TotalAdicional = 0
		TotalBruto = 0
		TotalInvisible = 0
		TotalDeduccion = 0
		
		Call ListaEmpleado_SelectedIndexChanged(ListaEmpleado, New System.EventArgs())
		On Error Resume Next
		' For "123  Perez   Juan", InStr returns 4 and "123 " is inserted as the numeric Legajo;
		' the trailing space does not disturb the SQL.
		Call SubAbrirTablaBDSueldo4("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")) & " AND Concepto = '" & "Ajuste redondeo" & "'")
		Dim drS4 As DataRow
		' With no rounding row, Rows(0) raises; the error is cleared and the reset is skipped.
		drS4 = TTablaSueldo4.Rows(0)
		If Err.Number <> 0 Then
			Err.Clear()
		Else
			' Zeroing FormulaValor means that if this concept is also listed, its evaluation in
			' the loop below yields 0 rather than the previous adjustment.
			drS4.Item("Resultado") = 0
			drS4.Item("Exento") = 0
			drS4.Item("FormulaValor") = 0
			BDTablaSueldo4.Update(TTablaSueldo4)
			TTablaSueldo4.AcceptChanges()
			If Err.Number <> 0 Then
				MsgBox("Ocurrio un error con el cálculo del redondeo del legajo " & drS4.Item("Legajo").ToString & "." & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Critical)
				Exit Sub
			End If
		End If
		Dim UltimoConcepto As Short
		UltimoConcepto = TablaConcepto.Items.Count - 1
		i = 0
		' One pass per listed concept: SubItems(1) holds the concept name used in queries,
		' SubItems(2) selects the extra multiplier step.
		Do While i <= UltimoConcepto
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Tipo, Resultado, Retencion, Exento, Descuento, Multiplicador, FormulaMulti, FormulaValor FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")) & " AND Concepto = '" & Replace(TablaConcepto.Items.Item(i).SubItems(1).Text, "'", "''") & "'")
			Dim drS As DataRow
			drS = TTablaSueldo.Rows(0)
			If Err.Number <> 0 Then
				MsgBox("No es posible encontrar el registro a modificar. El cálculo no puede ser finalizado. Error : " & Err.Description, MsgBoxStyle.Critical)
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				On Error GoTo 0
				Exit Sub
			End If
			' For "FMHorario" the FormulaMulti formula is evaluated first and its result kept in
			' ResultadoFormulaMulti; otherwise that variable keeps 0 or the value from an earlier
			' FMHorario concept in this run.
			Select Case TablaConcepto.Items.Item(i).SubItems(2).Text
				Case "FMHorario"
					FormulaMulti = drS.Item("FormulaMulti").ToString
					NombreConcepto = drS.Item("Concepto").ToString
					Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
					Call SubAbrirTablaBDSueldo7("SELECT NombreSueldo, Legajo, IngresoDerecho FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
					Call SubCalculoFormula(FormulaMulti, NombreConcepto)
					If Cancelar Then
						Cancelar = False
						LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
						On Error GoTo 0
						Exit Sub
					End If
					ResultadoFormulaMulti = ResultadoFormula
			End Select
			NombreConcepto = drS.Item("Concepto").ToString
			FormulaValor = drS.Item("FormulaValor").ToString
			
			' Tables 8 and 7 are reopened on this employee's Resultado and Empleado rows right
			' before the evaluation.
			Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
			Call SubAbrirTablaBDSueldo7("SELECT NombreSueldo, Legajo, IngresoDerecho FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
			' The result comes back through the shared ResultadoFormula, read below.
			Call SubCalculoFormula(FormulaValor, NombreConcepto)
			If Cancelar Then
				Cancelar = False
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				On Error GoTo 0
				Exit Sub
			End If
			' Errors raised inside the formula routines without their own handler resume here,
			' because Resume Next is active in this method.
			If Err.Number <> 0 Then
				MsgBox("No es posible calcular el concepto " & NombreConcepto & ". El cálculo no puede ser finalizado. Error : " & Err.Description, MsgBoxStyle.Critical)
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				On Error GoTo 0
				Exit Sub
			End If
			
			TipoCalculo = drS.Item("Tipo").ToString
			' Every amount is rounded to cents with CInt(x * 100) / 100, and CInt rounds exact
			' halves to the even integer.
			Select Case TipoCalculo
				Case "FH"
					' FH scales the formula result by the Multiplicador stored in Valores for this
					' concept.
					Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Concepto, Valor, Multiplicador FROM Valores WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")) & " AND Concepto = '" & Replace(TablaConcepto.Items.Item(i).SubItems(1).Text, "'", "''") & "'")
					Dim drS2 As DataRow
					drS2 = TTablaSueldo2.Rows(0)
					If Err.Number <> 0 Then
						MsgBox("No es posible encontrar el registro a modificar. El cálculo no puede ser finalizado. Error : " & Err.Description, MsgBoxStyle.Critical)
						LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
						Exit Sub
					End If
					' Multiplicador 2.5 and a formula result of 1234.567 give 308641.75, which
					' CInt turns into 308642, stored as 3086.42.
					drS.Item("Resultado") = CInt(CDbl(drS2.Item("Multiplicador").ToString) * ResultadoFormula * 100) / 100
					drS.Item("Retencion") = CInt(CDbl(drS2.Item("Multiplicador").ToString) * ResultadoFormula * 100) / 100
					TotalBruto = TotalBruto + CInt(CDbl(drS2.Item("Multiplicador").ToString) * ResultadoFormula * 100) / 100
				Case "FM"
					drS.Item("Multiplicador") = ResultadoFormulaMulti
					drS.Item("Resultado") = CInt(ResultadoFormulaMulti * ResultadoFormula * 100) / 100
					drS.Item("Retencion") = CInt(ResultadoFormulaMulti * ResultadoFormula * 100) / 100
					TotalBruto = TotalBruto + CInt(ResultadoFormulaMulti * ResultadoFormula * 100) / 100
				Case "FF"
					drS.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
					drS.Item("Retencion") = CInt(ResultadoFormula * 100) / 100
					TotalBruto = TotalBruto + CInt(ResultadoFormula * 100) / 100
				Case "FA"
					drS.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
					drS.Item("Exento") = CInt(ResultadoFormula * 100) / 100
					TotalAdicional = TotalAdicional + CInt(ResultadoFormula * 100) / 100
				' Deductions go to Descuento and TotalDeduccion, FA amounts to Exento and
				' TotalAdicional, FI only to TotalInvisible; other types leave the row unchanged.
				Case "FD"
					drS.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
					drS.Item("Descuento") = CInt(ResultadoFormula * 100) / 100
					TotalDeduccion = TotalDeduccion + CInt(ResultadoFormula * 100) / 100
				Case "FI"
					drS.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
					TotalInvisible = TotalInvisible + CInt(ResultadoFormula * 100) / 100
			End Select
			' Each concept row is saved as soon as it is computed, so an abort later in the loop
			' leaves earlier concepts updated.
			BDTablaSueldo.Update(TTablaSueldo)
			TTablaSueldo.AcceptChanges()
			i = CShort(i + 1)
		Loop 
		'''''''''''''''''''''''''''''''''''GRABO EN LA BASE
		Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto, Letra, Invisible, Historico FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
		Dim drS3 As DataRow
		drS3 = TTablaSueldo3.Rows(0)
		If Err.Number <> 0 Then
			MsgBox("No es posible encontrar el registro a modificar.", MsgBoxStyle.Critical)
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			On Error GoTo 0
			Exit Sub
		End If
		drS3.Item("Bruto") = CInt(TotalBruto * 100) / 100
		drS3.Item("Adicional") = CInt(TotalAdicional * 100) / 100
		drS3.Item("Deduccion") = CInt(TotalDeduccion * 100) / 100
		drS3.Item("Invisible") = CInt(TotalInvisible * 100) / 100
		' Invisible is kept apart from Neto: Bruto 1000, Adicional 200 and Deduccion 150 give Neto
		' 1050.
		drS3.Item("Neto") = CInt((TotalBruto + TotalAdicional - TotalDeduccion) * 100) / 100
		
		''''''''''''''''''' AJUSTE REDONDEO
		Call SubAbrirTablaBDSueldo4("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Strings.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")) & " AND Concepto = '" & "Ajuste redondeo" & "'")
		Dim drS4X As DataRow
		drS4X = TTablaSueldo4.Rows(0)
		If Err.Number <> 0 Then
			Err.Clear()
		Else
			' Val reads only a period as the decimal separator whatever the culture.
			SNeto = Val(FnFormulaNumeroComaPorPunto((drS3.Item("Neto").ToString)))
			NetoAjustado = SNeto
			' The fraction is compared with one half: 1234.70 gives 0.2 and rises to 1235 with an
			' adjustment of 0.30; 1234.20 gives -0.3 and becomes 1234.50, also 0.30; exactly .50
			' is left as is.
			Select Case SNeto - Int(SNeto) - 0.5
				Case Is > 0
					SNeto = Int(SNeto) + 1
					Numero1 = SNeto - NetoAjustado
					Call SubConceptoFAdicionalRedondeo(Numero1, drS4X)
				Case 0
				Case Is < 0
					SNeto = Int(SNeto) + 0.5
					Numero1 = SNeto - NetoAjustado
					Call SubConceptoFAdicionalRedondeo(Numero1, drS4X)
			End Select
			
			' Adicional is written again because SubConceptoFAdicionalRedondeo added the
			' adjustment to TotalAdicional; Neto takes the rounded value directly.
			drS3.Item("Adicional") = CInt(TotalAdicional * 100) / 100
			drS3.Item("Neto") = SNeto
		End If
		
		'''''''''''''''''''''''''FIN AJUSTE REDON
		Call IAConcepto.DefInstance.ValorNetoLetras(CSng(drS3.Item("Neto").ToString), LetrasNeto.Value)
		drS3.Item("Letra") = LetrasNeto.Value
		BDTablaSueldo3.Update(TTablaSueldo3)
		TTablaSueldo3.AcceptChanges()
		''''''''''''''''''''''''ACTUALIZAR HISTORICO GRUPO
		Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto, Letra, Invisible, Historico FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
		Call SubGranTotal(TTablaSueldo3)
		On Error GoTo 0
		' Resume Next is switched off before the final refresh, so errors there are no longer
		' swallowed.
		Call ListaEmpleado_SelectedIndexChanged(ListaEmpleado, New System.EventArgs())
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Writes the rounding amount, rounded to cents, into the adjustment row's Resultado, Exento
	''' and FormulaValor and saves it; failures are shown in a message, not raised.
	''' </summary>
	Private Sub SubConceptoFAdicionalRedondeo(ByVal Valor As Single, ByVal FTablaSueldo4 As DataRow)
		On Error Resume Next
		FTablaSueldo4.Item("Resultado") = CInt(Valor * 100) / 100
		FTablaSueldo4.Item("Exento") = CInt(Valor * 100) / 100
		FTablaSueldo4.Item("FormulaValor") = CInt(Valor * 100) / 100
		' TotalAdicional grows before the save, so it includes the adjustment even if the save
		' fails.
		TotalAdicional = TotalAdicional + CInt(Valor * 100) / 100
		BDTablaSueldo4.Update(TTablaSueldo4)
		TTablaSueldo4.AcceptChanges()
		If Err.Number <> 0 Then
			MsgBox("Ocurrio un error con el redondeo del legajo " & FTablaSueldo4.Item("Legajo").ToString & ". Verifique los datos." & vbCrLf & "Error : " & Err.Description, MsgBoxStyle.Critical)
		End If
		On Error GoTo 0
	End Sub
	
	''' <summary>
	''' Evaluates a formula that may be a "#SI[...]" conditional, choosing a branch and recursing
	''' into nested conditionals; callers read ResultadoFormula and Cancelar after it returns.
	''' </summary>
	Private Sub SubCalculoFormula(ByRef Formula As String, ByRef NombreConcepto As String)
		Dim SubFormula As String
		Dim PosicionFormulaCond As Short
		Dim inSubFormula2 As Short
		' Every comma becomes a period, e.g. "1,5*X" becomes "1.5*X"; Formula is ByRef, so the
		' caller's string is rewritten too.
		PosicionFormulaCond = CShort(InStr(1, Formula, ","))
		Do While PosicionFormulaCond
			Formula = Strings.Left(Formula, PosicionFormulaCond - 1) & "." & Strings.Right(Formula, Len(Formula) - PosicionFormulaCond)
			PosicionFormulaCond = CShort(InStr(1, Formula, ","))
		Loop 
		' Cancelar is cleared here so only the routines called below can set it.
		Cancelar = False
		If InStr(Formula, "#SI[") <> 0 Then
			' The condition is expected as "#SI[condition;then;else]" from the first character.
			' The condition runs from position 5 to the first ';'. The then part starts at
			' Len(condition) + 6 and ends at the next ';' outside brackets. The else part runs from
			' that ';' to the end, minus the last character. For "#SI[A>1;B;C]" this gives "A>1", "B" and
			' "C".
			SubFormula = Mid(Formula, 5, InStr(Formula, ";") - 5)
			Call InterpretacionFormulaCondicional(SubFormula, NombreConcepto)
			If Cancelar Then
				Exit Sub
			End If
			If ResultadoFormulaCondicional Then
				' In "#SI[A>1;B;C]" the condition has length 3, so the then part starts at 9; if
				' the ';' after it is at 10, the length is 10 - 9 = 1.
				inSubFormula2 = CShort(Len(SubFormula) + 6)
				SubFormula = Mid(Formula, inSubFormula2, Operacion.FnPuntoComaExterno(Formula, Len(SubFormula) + 6) - Len(SubFormula) - 6)
			Else
				' For the same example the search starts after the first ';' at 8, finds the next
				' one at 10, and takes 12 - 10 - 1 = 1 character from 11, dropping the closing
				' ']'.
				inSubFormula2 = CShort(Operacion.FnPuntoComaExterno(Formula, InStr(Formula, ";") + 1))
				SubFormula = Mid(Formula, inSubFormula2 + 1, Len(Formula) - inSubFormula2 - 1)
			End If
			' A nested conditional recurses; any error it raises is turned into Cancelar plus a
			' message instead of reaching the caller.
			If InStr(SubFormula, "#SI[") <> 0 Then
				On Error Resume Next
				Call SubCalculoFormula(SubFormula, NombreConcepto)
				If Err.Number <> 0 Then
					Cancelar = True
					MsgBox("La ecuación condicional   " & Formula & "   genera un error de anidación. Pruebe simplificando la ecuación.   error : " & Err.Description, CObj(MsgBoxStyle.Critical))
				End If
				On Error GoTo 0
			Else
				' A branch without a conditional goes straight to the plain formula interpreter.
				Call InterpretacionFormula(SubFormula, NombreConcepto)
			End If
		Else
			Call InterpretacionFormula(Formula, NombreConcepto)
		End If
	End Sub
End Class
