' Runs the salary calculation for the open payroll. It walks the employee rows (TTabla2) and the
' concept rows (TTabla4) together by Legajo, evaluates each active concept's formulas through
' SubCalculoFormula, and saves one result row per concept at once. It keeps per-employee totals,
' which are reset after SubFinCalculoEmpleado finishes each employee. List selection options
' decide which employees are processed, and a missing hourly value row or a cancel during formula
' evaluation stops the run and disables the calculate controls. Demo mode and out-of-range trial
' dates go to CalculoDemo instead, and a shared default instance gives VB6-style access to the
' form.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class GSueldos
	Inherits System.Windows.Forms.Form

#Region "Código generado por el Diseñador de Windows Forms "
    ''' <summary>
    ''' Lazily creates the default instance and rebuilds it when the previous one was disposed, so
    ''' callers never get a closed form. m_InitializingDefInstance is true only while the
    ''' constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As GSueldos
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New GSueldos()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As GSueldos)
            ' The setter stores the value as given; the getter still rebuilds the form if it is
            ' Nothing or disposed.
            m_vb6FormDefInstance = Value
        End Set
    End Property

#End Region

    Private Sub BotonCalculo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCalculo.Click
		' Demo mode never opens the database: it shows the notice and runs the simulated
		' calculation.
		If EstadoPrograma = "Demo" Then
			MsgBox("Disculpe, en estado Demo se realizará un cálculo de valores simulado con los datos de la liquidación modelo.", MsgBoxStyle.Information)
			Call CalculoDemo()
			Exit Sub
		End If
		Dim AbandonoFor, Empleado As Boolean
		Dim ContEmpleado, IndiceEmpleadoAcceso As Integer
		Dim Multiplicador As Single
		Dim RegTablaEmpleado, RegTablaParcial, RegTablaTarea, RegTablaCampoEmpleado, RegTablaConceptos As DataRow
		Dim FormulaMulti As String
		Dim RegTablaSueldo6, RegTablaSueldo3, RegTablaSueldo5 As DataRow
		Dim Formula As String
		' In evaluation mode, FnDiasPrueba must give 1 to 32 for both the payment date and the
		' period date. A result of 0 or 33 sends the run to CalculoDemo.
		If Evaluacion Then
			If FnDiasPrueba(CDate(TextoFecha.Text)) <= 0 Or FnDiasPrueba(CDate(TextoFecha.Text)) > 32 Or FnDiasPrueba(CDate(CombinadaFechaPeriodo.Text)) <= 0 Or FnDiasPrueba(CDate(CombinadaFechaPeriodo.Text)) > 32 Then
				MsgBox("Disculpe, la fecha de pago y/o período de pago está fuera del rango permitido para el estado Profesional modo prueba. Se realizará un cálculo de valores simulado con los datos de la liquidación modelo.", MsgBoxStyle.Information)
				Call CalculoDemo()
				Exit Sub
			End If
		End If
		' Totals belong to one employee; they are cleared here and again after each employee is
		' finished.
		FilaGrillaConcepto = 0
		TotalAdicional = 0
		TotalBruto = 0
		TotalInvisible = 0
		TotalDeduccion = 0
		NumeroEscrito = ""
        ' Errors while opening the five tables are held back and checked once through
        ' FunErrorADONET, which ends the click before the progress form appears.
        On Error Resume Next
		Call SubAbrirTablaBDSueldo4("SELECT * FROM Hijos")
		Call SubAbrirTablaBDSueldo5("SELECT * FROM Empleado")
		Call SubAbrirTablaBDSueldo6("SELECT * FROM Parcial")
		Call SubAbrirTablaBDSueldo7("SELECT * FROM Resultado")
		Call SubAbrirTablaBDSueldo8("SELECT * FROM EmpleadoCampo")
		If FunErrorADONET() Then Exit Sub
        On Error GoTo 0
		' Shows the progress form with its cancel button hidden and disables this form for the
		' whole run. DoEvents lets the form paint before the long loop starts, and the label
		' starts on the first employee row.
		With Estado.DefInstance
			.BotonCancelar.Visible = False
			.Show()
			System.Windows.Forms.Application.DoEvents()
			RegTablaEmpleado = TTabla2.Rows(0)
			.EtiquetaNombre.Text = RegTablaEmpleado.Item("Legajo").ToString & "  " & RegTablaEmpleado.Item("Apellido").ToString & " " & RegTablaEmpleado.Item("Nombre").ToString
			.EtiquetaEstado.Text = "Calculando sueldos..."
			Me.Enabled = False
		End With
		' Finds the first employee to process. A row is skipped when it is selected while selected
		' employees are excluded, or unselected while only selected employees are wanted. The list
		' index is used directly as the TTabla2 row index.
		Do
			If (ListaEmpleado.GetSelected(ContEmpleado) And OpcionNoSeleccionEmpleado.Checked) Or (Not ListaEmpleado.GetSelected(ContEmpleado) And OpcionSeleccionEmpleado.Checked And OpcionSeleccion.Checked) Then
				ContEmpleado = ContEmpleado + 1
				' Running past the last employee while skipping leaves nothing to calculate, so
				' the run ends here.
				If ContEmpleado > TTabla2.Rows.Count - 1 Then
					Estado.DefInstance.Close()
					Me.Enabled = True
					MsgBox("No es posible realizar los cálculos de valores ya que ningún empleado cumple con todas las condiciones. Es lógico pensar que se produjo un error con anterioridad que no fue detectado.", MsgBoxStyle.Exclamation)
					Exit Sub
				End If
				RegTablaEmpleado = TTabla2.Rows(ContEmpleado)
				Estado.DefInstance.EtiquetaNombre.Text = RegTablaEmpleado.Item("Legajo").ToString & "  " & RegTablaEmpleado.Item("Apellido").ToString & " " & RegTablaEmpleado.Item("Nombre").ToString
			Else
				' Merge step that subtracts the employee's Legajo from the concept's. Zero is a
				' match; a positive value means this employee has no concepts, so the next
				' employee is tried; a negative value skips concepts of lower Legajos. This needs
				' both tables in ascending Legajo order. Example: employee 5 against concepts 3, 5
				' gives -2, then 0, and stops on the second concept.
				Do While IndiceEmpleadoAcceso <= TTabla4.Rows.Count - 1
					RegTablaConceptos = TTabla4.Rows(IndiceEmpleadoAcceso)
					RegTablaEmpleado = TTabla2.Rows(ContEmpleado)
					Select Case CDbl(RegTablaConceptos.Item("Legajo").ToString) - CDbl(RegTablaEmpleado.Item("Legajo").ToString)
						Case 0
							Empleado = True
							Call SubDatoEmpleado(ContEmpleado)
							Exit Do
						Case Is > 0
							ContEmpleado = ContEmpleado + 1
							If ContEmpleado > TTabla2.Rows.Count - 1 Then
								Estado.DefInstance.Close()
								Me.Enabled = True
								MsgBox("No es posible realizar los cálculos de valores ya que ningún empleado cumple con todas las condiciones. Es lógico pensar que se produjo un error con anterioridad que no fue detectado.", MsgBoxStyle.Exclamation)
								Exit Sub
							End If
							RegTablaEmpleado = TTabla2.Rows(ContEmpleado)
							Estado.DefInstance.EtiquetaNombre.Text = RegTablaEmpleado.Item("Legajo").ToString & "  " & RegTablaEmpleado.Item("Apellido").ToString & " " & RegTablaEmpleado.Item("Nombre").ToString
							Exit Do
						Case Is < 0
							IndiceEmpleadoAcceso = IndiceEmpleadoAcceso + 1
							' Running out of concepts before a match means the current employee
							' has no concepts at all.
							If IndiceEmpleadoAcceso > TTabla4.Rows.Count - 1 Then
								Estado.DefInstance.Close()
								Me.Enabled = True
								MsgBox("No es posible realizar los cálculos de valores ya que el único empleado : " & RegTablaEmpleado.Item("Legajo").ToString & "  " & RegTablaEmpleado.Item("Apellido").ToString & " " & RegTablaEmpleado.Item("Nombre").ToString & ", que cumple con todas las condiciones, no tiene conceptos de liquidación. Es lógico pensar que se produjo un error con anterioridad que no fue detectado.", MsgBoxStyle.Exclamation)
								Exit Sub
							End If
					End Select
				Loop
			End If
			' Empleado is cleared so the later search for the next employee starts false.
			If Empleado Then
				Empleado = False
				Exit Do
			End If
		Loop
		' Each pass handles one concept row. While its Legajo matches the current employee the
		' concept is calculated; otherwise the employee is finished and the next one is searched.
		Do While IndiceEmpleadoAcceso <= TTabla4.Rows.Count - 1
			RegTablaConceptos = TTabla4.Rows(IndiceEmpleadoAcceso)
			RegTablaEmpleado = TTabla2.Rows(ContEmpleado)
			If RegTablaEmpleado.Item("Legajo").ToString = RegTablaConceptos.Item("Legajo").ToString Then
				' Desactivado is compared as text so both the English and Spanish spellings of
				' false count as active; any other value skips the concept.
				If RegTablaConceptos.Item("Desactivado").ToString = "False" Or RegTablaConceptos.Item("Desactivado").ToString = "Falso" Then
					' Alternative concepts are left out only when OpcionNoAlternativo is checked.
					If Not (CBool(RegTablaConceptos.Item("Alternativo").ToString) And OpcionNoAlternativo.Checked) Then
						If RegTablaConceptos.Item("Tipo").ToString = "FH" Then
							' An FH concept needs its Valores row for this payroll name, concept
							' and Legajo, and quotes are doubled for the SQL. With no such row,
							' Rows(0) raises, and the run stops with the calculate controls
							' disabled.
							On Error Resume Next
							Err.Clear()
							Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Apellido, Nombre, Concepto, Categoria, Tipo, Valor, Multiplicador FROM Valores WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "' AND Concepto = '" & Replace(RegTablaConceptos.Item("Concepto").ToString, "'", "''") & "' AND Legajo = " & RegTablaConceptos.Item("Legajo").ToString)
							RegTablaSueldo3 = TTablaSueldo3.Rows(0)
							If Err.Number <> 0 Then
								Estado.DefInstance.Close()
								Me.Enabled = True
								BotonCalculo.Enabled = False
								TablaConcepto.Enabled = False
								EtiquetaIngresado.Enabled = False
								MsgBox("Se produjo un error de datos. No es posible encontrar el registro del valor horario del concepto " & UCase(RegTablaConceptos.Item("Concepto").ToString) & "." & vbCr & vbLf & "Error : " & Err.Description, MsgBoxStyle.Critical)
								Exit Sub
							End If
							On Error GoTo 0
						ElseIf RegTablaConceptos.Item("Tipo").ToString = "FM" Then
							FormulaMulti = RegTablaConceptos.Item("Multiplicador").ToString
							ListaEmpleadoIndiceGeneral = ContEmpleado
							Call SubCalculoFormula(FormulaMulti)
							Multiplicador = ResultadoFormula
						End If
						Formula = RegTablaConceptos.Item("Valor").ToString
						' SubCalculoFormula finds the employee through ListaEmpleadoIndiceGeneral,
						' so it is set before every call.
						ListaEmpleadoIndiceGeneral = ContEmpleado
						Call SubCalculoFormula(Formula)
						' Cancelar, raised during formula evaluation, ends the whole run. Rows
						' already saved for earlier concepts stay in the results table.
						If Cancelar Then
							Estado.DefInstance.Close()
							BotonCalculo.Enabled = False
							TablaConcepto.Enabled = False
							EtiquetaIngresado.Enabled = False
							Me.Enabled = True
							Cancelar = False
							Exit Sub
						End If
						' Builds one result row per concept, copying the employee's and the
						' concept's identity fields.
						RegTablaSueldo6 = TTablaSueldo6.NewRow
						RegTablaSueldo6.Item("NombreSueldo") = TextoNombre.Text
						RegTablaSueldo6.Item("Legajo") = RegTablaEmpleado.Item("Legajo").ToString
						RegTablaSueldo6.Item("Apellido") = RegTablaEmpleado.Item("Apellido").ToString
						RegTablaSueldo6.Item("Nombre") = RegTablaEmpleado.Item("Nombre").ToString
						RegTablaSueldo6.Item("Orden") = RegTablaConceptos.Item("Orden").ToString
						RegTablaSueldo6.Item("Concepto") = RegTablaConceptos.Item("Concepto").ToString
						RegTablaSueldo6.Item("Tipo") = RegTablaConceptos.Item("Tipo").ToString
						' Each amount is rounded to cents with CInt(x*100)/100, so 123.456 becomes
						' 12345.6, then 12346, then 123.46; amounts must stay within CInt range,
						' about 21,474,836.47. FF, FH and FM add to TotalBruto, FA to
						' TotalAdicional and Exento, FD to TotalDeduccion and Descuento, and FI
						' only to TotalInvisible. Any other type saves a row with no amount.
						Select Case RegTablaConceptos.Item("Tipo").ToString
							Case "FF"
								RegTablaSueldo6.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("Retencion") = CInt(ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("FormulaValor") = RegTablaConceptos.Item("Valor").ToString
								TotalBruto = TotalBruto + CInt(ResultadoFormula * 100) / 100
							Case "FH"
								' The multiplier comes from the Valores row loaded above; a
								' formula result of 150 with a multiplier of 8 stores 1200.
								RegTablaSueldo5 = TTablaSueldo3.Rows(0)
								RegTablaSueldo6.Item("Multiplicador") = RegTablaSueldo5.Item("Multiplicador").ToString
								RegTablaSueldo6.Item("Resultado") = CInt(ResultadoFormula * CDbl(RegTablaSueldo5.Item("Multiplicador").ToString) * 100) / 100
								RegTablaSueldo6.Item("Retencion") = CInt(ResultadoFormula * CDbl(RegTablaSueldo5.Item("Multiplicador").ToString) * 100) / 100
								RegTablaSueldo6.Item("FormulaValor") = RegTablaConceptos.Item("Valor").ToString
								TotalBruto = TotalBruto + CInt(ResultadoFormula * CDbl(RegTablaSueldo5.Item("Multiplicador").ToString) * 100) / 100
							Case "FM"
								' Multiplicador is a Single, so the FM multiplier is held in
								' single precision before the product.
								RegTablaSueldo6.Item("Multiplicador") = Multiplicador
								RegTablaSueldo6.Item("Resultado") = CInt(Multiplicador * ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("Retencion") = CInt(Multiplicador * ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("FormulaMulti") = RegTablaConceptos.Item("Multiplicador").ToString
								RegTablaSueldo6.Item("FormulaValor") = RegTablaConceptos.Item("Valor").ToString
								TotalBruto = TotalBruto + CInt(Multiplicador * ResultadoFormula * 100) / 100
							Case "FA"
								RegTablaSueldo6.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("Exento") = CInt(ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("FormulaValor") = RegTablaConceptos.Item("Valor").ToString
								TotalAdicional = TotalAdicional + CInt(ResultadoFormula * 100) / 100
							Case "FD"
								RegTablaSueldo6.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("Descuento") = CInt(ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("FormulaValor") = RegTablaConceptos.Item("Valor").ToString
								TotalDeduccion = TotalDeduccion + CInt(ResultadoFormula * 100) / 100
							Case "FI"
								RegTablaSueldo6.Item("Resultado") = CInt(ResultadoFormula * 100) / 100
								RegTablaSueldo6.Item("FormulaValor") = RegTablaConceptos.Item("Valor").ToString
								TotalInvisible = TotalInvisible + CInt(ResultadoFormula * 100) / 100
						End Select
						' Si esta linea esta sólo ingreso el concepto la pasamos a la tabla
						TTablaSueldo6.Rows.Add(RegTablaSueldo6)
						' Each row is written to the database at once, and AcceptChanges clears
						' its pending state so the next Update does not send it again.
						BDTablaSueldo6.Update(TTablaSueldo6)
						TTablaSueldo6.AcceptChanges()
						' Llegamos al final con un empleado, si no lo cancela el usuario
						' pasamos al siguiente empleado
					End If
				End If
				' The concept index also advances for disabled or alternative concepts, so those
				' rows are passed over.
				IndiceEmpleadoAcceso = IndiceEmpleadoAcceso + 1
			Else
				' A different Legajo means every concept of this employee is done, so the employee
				' is finished before the search moves on.
				Call SubFinCalculoEmpleado(ContEmpleado)
				' Same search as before the main loop, but running off either table sets
				' AbandonoFor instead of showing an error. The first pass compares the employee
				' just finished, whose concepts are behind, so the result is positive and the
				' search moves to the next employee.
				Do
					If (ListaEmpleado.GetSelected(ContEmpleado) And OpcionNoSeleccionEmpleado.Checked) Or (Not ListaEmpleado.GetSelected(ContEmpleado) And OpcionSeleccionEmpleado.Checked And OpcionSeleccion.Checked) Then
						ContEmpleado = ContEmpleado + 1
						If ContEmpleado > TTabla2.Rows.Count - 1 Then
                            AbandonoFor = True
							Exit Do
						End If
					Else
						Do While IndiceEmpleadoAcceso <= TTabla4.Rows.Count - 1
							RegTablaConceptos = TTabla4.Rows(IndiceEmpleadoAcceso)
							RegTablaEmpleado = TTabla2.Rows(ContEmpleado)
							Select Case CDbl(RegTablaConceptos.Item("Legajo").ToString) - CDbl(RegTablaEmpleado.Item("Legajo").ToString)
								Case 0
									Empleado = True
									Call SubDatoEmpleado(ContEmpleado)
									Exit Do
								Case Is > 0
									ContEmpleado = ContEmpleado + 1
									If ContEmpleado > TTabla2.Rows.Count - 1 Then
										AbandonoFor = True
										Exit Do
									End If
									RegTablaEmpleado = TTabla2.Rows(ContEmpleado)
									Estado.DefInstance.EtiquetaNombre.Text = RegTablaEmpleado.Item("Legajo").ToString & "  " & RegTablaEmpleado.Item("Apellido").ToString & " " & RegTablaEmpleado.Item("Nombre").ToString
									Exit Do
								Case Is < 0
									IndiceEmpleadoAcceso = IndiceEmpleadoAcceso + 1
									' Reaching the last concept flags AbandonoFor, and the While
									' condition then ends the inner loop.
									If IndiceEmpleadoAcceso > TTabla4.Rows.Count - 1 Then
										AbandonoFor = True
									End If
							End Select
						Loop
					End If
					If Empleado Or AbandonoFor Then
						Exit Do
					End If
				Loop
				' With no next employee the main loop ends; otherwise the totals are cleared for
				' the new employee.
				If Empleado Then
					Empleado = False
				Else
					Exit Do
				End If
				TotalBruto = 0
				TotalAdicional = 0
				TotalDeduccion = 0
				TotalInvisible = 0
				NumeroEscrito = ""
			End If
		Loop
		' Solo se ejecuta cuando el último empleado cumple todas las condiciones.
		' Para el resto de los empleados cambia el mensaje y no se resta 1
		If Not AbandonoFor Then Call SubFinCalculoEmpleado(ContEmpleado)
		On Error GoTo 0
		' Restores the screen and offers a new payroll through BotonDatos. CalculoRealizado marks
		' the calculation done, and BloqueoTabla is released.
		Estado.DefInstance.Close()
		Me.Enabled = True
		BotonSalir.Enabled = True
		BotonCalculo.Enabled = False
		BotonDatos.Enabled = True
		BotonDatos.Text = "&Nuevo Sueldos"
		EtiquetaCorreccion.Visible = False
		TextoValorMulti.Enabled = False
		EtiquetaValorMulti.Enabled = False
		CalculoRealizado = True
		BloqueoTabla = False
		MsgBox("Se terminó de realizar los cálculos de las liquidaciones de sueldos, puede proceder a la consulta e impresión de recibos.", MsgBoxStyle.Information)
	End Sub

    ''' <summary>
    ''' Converts the event to VB6 codes: Left (&amp;H100000) becomes 1 and Right (&amp;H200000) 2;
    ''' Shift (&amp;H10000) becomes 1, Control 2 and Alt 4; coordinates become twips. The status bar
    ''' then shows the hint.
    ''' </summary>
    Private Sub BotonCalculo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCalculo.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Luego de ingresar los valores de sueldo, presione aquí para calcular los sueldos"
    End Sub

    ''' <summary>
    ''' The question defaults to No. SubDeshacer runs under a wait cursor set on the main form.
    ''' </summary>
    Private Sub BotonCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCancelar.Click
		If MsgBox("Al cancelar perderá todos los datos calculados e ingresados en Generación de sueldos.¿Desea cancelar de todas maneras?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		Call SubDeshacer()
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

    ''' <summary>
    ''' Same VB6 conversions as the calculate button's handler, with the hint for removing the
    ''' active payroll.
    ''' </summary>
    Private Sub BotonCancelar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCancelar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para eliminar la liquidación de sueldos activa"
    End Sub

    ''' <summary>
    ''' Key handling for the date box goes to Operacion.SubCondicionFecha along with the key code.
    ''' </summary>
    Private Sub TextoFecha_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextoFecha.KeyUp
        Call Operacion.SubCondicionFecha(sender, e.KeyCode)
    End Sub
End Class
