' Saves, deletes and edits an employee record and the payroll concepts linked to it, through
' ADO.NET table helpers that fill shared table and adapter pairs (TTabla/BDTabla,
' TTabla2/BDTabla2, TTabla3). Each save or delete handler reads the Legajo from the start of the
' employee combo text, opens the matching rows with a SQL query, edits them, then calls the
' adapter's Update before AcceptChanges. Errors are not thrown: the handlers run under On Error
' Resume Next and check Err.Number at set points. The handlers share the module-level
' DatosNoGuardados* dirty flags and the Cancelar flag with the formula editor. The MouseMove
' handlers only put hint text in the main form's status bar.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports OleDb
Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Lazily creates the single form instance, and creates a new one again if the previous one was
	''' disposed. m_InitializingDefInstance is True only while the constructor runs. The setter lets
	''' callers replace or clear the cached instance.
	''' </summary>
	Public Shared Property DefInstance() As MEmpleado
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MEmpleado()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As MEmpleado)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Deletes the selected employee row and then resets the form. A non-empty CUIL box stands for
	''' "an employee is loaded".
	''' </summary>
	Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
		Dim TFila As DataRow
		If TextoCUIL.Text = "" Then
			MsgBox("Antes debe seleccionar un empleado.", 16)
			GoTo Salir
		End If
		' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
		If MsgBox("¿Desea eliminar el Empleado activo en forma permanente?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
			GoTo Salir
		End If
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		'Abre la tabla para que se puedan modificar los datos.
		On Error Resume Next
		' The combo items are built as Legajo, five spaces, then the name. For "17     Perez
		' Juan", InStr finds the triple space at 3, Left takes 2 characters, and Val gives 17.
		SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(CombinadaEmpleado.Text, "   ") - 1)))
		If FunErrorADONET() = True Then
			GoTo Salir
		End If
		' When the query returns no rows, Rows(0) raises. Under Resume Next, that shows up as
		' Err.Number <> 0 on the next line.
		TFila = TTabla.Rows(0)
		If Err.Number <> 0 Then 'No existe el registro.
			MsgBox("El registro no puede ser modificado ya que no existe.", 16)
			GoTo Salir
		End If
		' Delete only marks the row. Update sends the DELETE through BDTabla, and AcceptChanges
		' then drops the row from the local table. A database refusal, such as rows still linked
		' to the employee, is caught by the check below.
		TFila.Delete()
		BDTabla.Update(TTabla) 'Actualiza la Base de Datos.
		TTabla.AcceptChanges() 'Hace que los cambios tengan efecto.
		If Err.Number <> 0 Then
			MsgBox("No es posible eliminar el Empleado. Recuerde que antes de eliminar al Empleado, debe desenlazar los Conceptos y eliminar los Hijos registrados al mismo.   Error : " & Err.Description, 16)
			GoTo Salir
		End If
		' The combo entry is removed only after the database delete succeeded, so the list stays
		' in step with the table.
		CombinadaEmpleado.Items.RemoveAt(CombinadaEmpleado.SelectedIndex)
		Err.Clear()
		TablaConceptoActual.Items.Clear()
		TablaHijo.Items.Clear()
		TablaCampo.Items.Clear()
		SubLimpiarTexto()
		For Numero = 0 To 3
			OpcionEmpleado.Item(Numero).Checked = False
		Next Numero
		CombinadaTurno.Text = ""
		TextoCargo.Text = ""
		CombinadaSituacion.Text = ""
		CombinadaCondicion.Text = ""
		CombinadaActividad.Text = ""
		CombinadaZona.Text = ""
		CombinadaContratacion.Text = ""
		CombinadaOSocial.Text = ""
		OpcionJornal.Checked = False
		OpcionMensual.Checked = False
		OpcionEstado.Checked = False
		OpcionPrivada.Checked = False
		For Numero = 0 To 3
			OpcionConyuge.Item(Numero).Checked = False
		Next Numero
' Every path ends here, including the "No" answer, so the dirty flags are cleared even when
' nothing was deleted.
Salir: 
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		DatosNoGuardados = False
		DatosNoGuardadosHijo = False
		DatosNoGuardadosConcepto = False
		DatosNoGuardadosCampo = False
		DatosNoGuardadosModifConcepto = False
		On Error GoTo 0
	End Sub
	
	Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove
		' Converts the WinForms flag values to VB6-style numbers. Left button &H100000 gives 1 and
		' right &H200000 gives 2. For the keys, Shift &H10000 gives 1 and Control &H20000 gives 2.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		' Only the hint text in panel 0 of the main form's status bar has a visible effect.
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para eliminar el registro seleccionado"
	End Sub
	
	''' <summary>
	''' One handler serves the whole button array. The index picks which text box is copied into the
	''' formula editor and handed to SubLlamarEFormula.
	''' </summary>
	Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click
		Dim Indice As Short = BotonFormula.GetIndex(eventSender)
		' Cancelar is cleared first, so only a cancel raised during this call can stop the save
		' that follows.
		Cancelar = False
		With EFormula.DefInstance
			Select Case Indice
				Case 0
					.TextoExpresionFormula.Text = TextoMulti.Text
					SubLlamarEFormula(TextoMulti)
				Case 1
					.TextoExpresionFormula.Text = TextoValor.Text
					SubLlamarEFormula(TextoValor)
				' Indices 2 and 3 edit fields of the concept already linked to the employee. After
				' editing, they save at once through BotonRegistrarActual_Click, unless Cancelar
				' was set.
				Case 2, 3
					If Indice = 2 Then
						.TextoExpresionFormula.Text = TextoMultiActual.Text
						SubLlamarEFormula(TextoMultiActual)
					Else
						.TextoExpresionFormula.Text = TextoValorActual.Text
						SubLlamarEFormula(TextoValorActual)
					End If
					If Not Cancelar Then
						BotonRegistrarActual_Click(BotonRegistrarActual, eventArgs)
					End If
				' Index 4 also saves right away, like indices 2 and 3, while indices 0 and 1 only
				' change the text boxes.
				Case 4
					.TextoExpresionFormula.Text = TextoValorNumerico.Text
					SubLlamarEFormula(TextoValorNumerico)
					If Cancelar = False Then
						BotonRegistrarActual_Click(BotonRegistrarActual, eventArgs)
					End If
			End Select
		End With
	End Sub
	
	Private Sub BotonFormula_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonFormula.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Indice As Short
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Indice = BotonFormula.GetIndex(eventSender)
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para editar la ecuación seleccionada"
	End Sub
	
	''' <summary>
	''' Writes every field on the form back into the selected employee's row. It then optionally
	''' rebuilds the employee combo and clears the form.
	''' </summary>
	Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
		Dim TFila As DataRow
		' This is only a reminder. The save goes on, because those sections are stored by their
		' own buttons.
		If DatosNoGuardadosConcepto = True Or DatosNoGuardadosHijo = True Or DatosNoGuardadosModifConcepto = True Or DatosNoGuardadosCampo = True Then
			MsgBox("Recuerde que los datos del recuadro Nuevo hijo, solapa Modificar concepto, Enlace concepto, y Campos SIJP se registran con los botones en sus respectivos recuadros y solapas.", MsgBoxStyle.Information)
		End If
		If EstadoPrograma = "Demo" Then
			MsgBox("Disculpe, en estado Demo no está permitida esta operación.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information)
			Exit Sub
		End If
		If TextoCUIL.Text = "" Then
			MsgBox("Faltan datos requeridos.", 16)
			Exit Sub
		End If
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		'Abre la tabla para que se puedan modificar los datos. 
		On Error Resume Next
		' Same Legajo parsing as the delete handler, so it depends on the same "Legajo + spaces +
		' name" combo format.
		SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(CombinadaEmpleado.Text, "   ") - 1)))
		If FunErrorADONET() = True Then
			GoTo Salir
		End If
		TFila = TTabla.Rows(0)
		If Err.Number <> 0 Then ''No existe el registro.
			MsgBox("No es posible editar el empleado seleccionado ya que no existe.", 16)
			GoTo Salir
		End If
		'Abre la tabla para que se puedan modificar los datos.
		TFila.Item("Apellido") = TextoApellido.Text
		TFila.Item("Nombre") = TextoNombre.Text
		TFila.Item("Orden") = Val(TextoOrden.Text)
		' Stores the label of the first checked document-type option. If none is checked, the
		' column keeps its old value.
		For Numero = 0 To 3
			If OpcionEmpleado.Item(Numero).Checked = True Then
				TFila.Item("Documento") = OpcionEmpleado.Item(Numero).Text
				Exit For
			End If
		Next Numero
		TFila.Item("Numero") = Val(TextoNumero.Text)
		TFila.Item("Sector") = TextoSector.Text
		TFila.Item("Turno") = CombinadaTurno.Text
		TFila.Item("Domicilio") = TextoDomicilio.Text
		TFila.Item("Localidad") = TextoLocalidad.Text
		TFila.Item("CP") = TextoCP.Text
		TFila.Item("Provincia") = CombinadaProvincia.Text
		TFila.Item("Telefono") = TextoTelefono.Text
		TFila.Item("Email") = TextoEmail.Text
		' A blank birth date leaves the stored value unchanged. Blank Ingreso and Egreso dates are
		' instead written as DBNull.
		If TextoNacimiento.Text <> "" Then
			TFila.Item("Nacimiento") = TextoNacimiento.Text
		End If
		TFila.Item("Nacionalidad") = TextoNacionalidad.Text
		TFila.Item("EestadoCivil") = CombinadaCivil.Text
		If TextoIngreso.Text <> "" Then
			TFila.Item("Ingreso") = TextoIngreso.Text
		Else
			TFila.Item("Ingreso") = System.DBNull.Value
		End If
		If TextoEgreso.Text <> "" Then
			TFila.Item("Egreso") = TextoEgreso.Text
		Else
			TFila.Item("Egreso") = System.DBNull.Value
		End If
		TFila.Item("Categoria") = CombinadaCategoria.Text
		TFila.Item("Cargo") = TextoCargo.Text
		' Any state other than Jornal checked, including neither option checked, is saved as
		' "MEN".
		If OpcionJornal.Checked = True Then
			TFila.Item("Jornal/Mensual") = "JOR"
		Else
			TFila.Item("Jornal/Mensual") = "MEN"
		End If
		TFila.Item("RemuneracionAsignada") = CombinadaRemuneracionAsignada.Text
		TFila.Item("Sindicato") = TextoSindicato.Text
		TFila.Item("ObraSocial") = TextoObra.Text
		TFila.Item("NombreConyuge") = TextoNombreConyuge.Text
		TFila.Item("CentroCosto") = CombinadaCentroCosto.Text
		' The spouse document type is written only when a spouse number was entered. It is taken
		' from the first checked spouse option's index.
		If TextoNumeroConyuge.Text <> "" Then
			For Numero = 0 To 3
				If OpcionConyuge.Item(Numero).Checked = True Then
					TFila.Item("DocumentoConyuge") = OpcionEmpleado.Item(Numero).Text
					Exit For
				End If
			Next Numero
		End If
		TFila.Item("NumeroConyuge") = Val(TextoNumeroConyuge.Text)
		If TextoNacimientoConyuge.Text <> "" Then
			TFila.Item("NacimientoConyuge") = TextoNacimientoConyuge.Text
		End If
		TFila.Item("NacionalidadConyuge") = TextoNacionalidadConyuge.Text
		' The state option stores "EST" and empties AFJP. Otherwise "PRI" is stored along with the
		' AFJP text.
		If OpcionEstado.Checked = True Then
			TFila.Item("OpcionJubilacion") = "EST"
			TFila.Item("AFJP") = ""
		Else
			TFila.Item("OpcionJubilacion") = "PRI"
			TFila.Item("AFJP") = TextoAFJP.Text
		End If
		TFila.Item("CUIL") = TextoCUIL.Text
		TFila.Item("SituacionSIJP") = CombinadaSituacion.Text
		TFila.Item("CondicionSIJP") = CombinadaCondicion.Text
		TFila.Item("ActividadSIJP") = CombinadaActividad.Text
		TFila.Item("ZonaSIJP") = CombinadaZona.Text
		TFila.Item("ContratacionSIJP") = CombinadaContratacion.Text
		TFila.Item("OSocialSIJP") = CombinadaOSocial.Text
		TFila.Item("Observacion") = TextoObservacion.Text
		' A single check here covers every assignment above, because Resume Next let them all run.
		If Err.Number <> 0 Then
			MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
			GoTo Salir
		End If
		BDTabla.Update(TTabla) 'Actualiza la Base de Datos.
		TTabla.AcceptChanges() 'Hace que los cambios tengan efecto.
		If Err.Number <> 0 Then
			MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
			GoTo Salir
		End If
		MsgBox("Las modificaciones del Empleado han sido registradas con éxito.", 64)
		' Reloads all employees ordered by Legajo, so TTabla can feed the combo rebuild below.
		SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")
		' Rebuilds the items in the "Legajo, five spaces, Apellido Nombre" format. The Legajo
		' parsing in every handler depends on that format.
		If BorrarDatoNuevoRegistro = True Or BorrarPorCambioNombre = True Then
			With CombinadaEmpleado
				.Items.Clear()
				For Ciclo = 0 To TTabla.Rows.Count - 1
					TFila = TTabla.Rows(Ciclo)
					.Items.Add(CStr(TFila.Item("Legajo").ToString) & "     " & CStr(TFila.Item("Apellido").ToString) & " " & CStr(TFila.Item("Nombre").ToString))
				Next Ciclo
			End With
			SubLimpiarTexto()
			For Numero = 0 To 3
				OpcionEmpleado.Item(Numero).Checked = False
			Next Numero
			CombinadaTurno.Text = ""
			TextoCargo.Text = ""
			CombinadaSituacion.Text = ""
			CombinadaCondicion.Text = ""
			CombinadaActividad.Text = ""
			CombinadaZona.Text = ""
			CombinadaContratacion.Text = ""
			CombinadaOSocial.Text = ""
			OpcionJornal.Checked = False
			OpcionMensual.Checked = False
			OpcionEstado.Checked = False
			OpcionPrivada.Checked = False
			For Numero = 0 To 3
				OpcionConyuge.Item(Numero).Checked = False
			Next Numero
			TablaConceptoActual.Items.Clear()
			CheckAlternativoActual.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckDesactivadoActual.CheckState = System.Windows.Forms.CheckState.Unchecked
			TablaHijo.Items.Clear()
			For Numero = 0 To 3
				OpcionHijo.Item(Numero).Checked = False
			Next Numero
		End If
		' These flags are reset only after a successful save. Error paths jump past them to Salir.
		BorrarPorCambioNombre = False
		DatosNoGuardados = False
		DatosNoGuardadosHijo = False
		DatosNoGuardadosConcepto = False
		DatosNoGuardadosCampo = False
		DatosNoGuardadosModifConcepto = False
Salir: 
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	''' <summary>
	''' Saves the edited order, value, multiplier and flags of the concept selected in
	''' TablaConceptoActual. It then copies the same values into that list row.
	''' </summary>
	Private Sub BotonRegistrarActual_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarActual.Click
		Dim TFila As DataRow
		Dim Tabla As ListView
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		'Abre la tabla para que se puedan modificar los datos.
		On Error Resume Next
		' Here the Legajo is cut at the first space found from position 2, and that space is
		' included. "17     Perez" gives InStr 3 and Left "17 ", and Val ignores the trailing
		' space to give 17. The concept name comes from subitem 1 of the selected row.
		SubAbrirTablaBD("SELECT * FROM SEmpleadosConceptos WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " "))) & " AND Concepto = '" & TablaConceptoActual.SelectedItems.Item(0).SubItems(1).Text & "'")
		If FunErrorADONET() = True Then
			GoTo Salir
		End If
		TFila = TTabla.Rows(0)
		' Err.Number is nonzero when no concept row matched, because Rows(0) raised.
		If Err.Number = 0 Then
			'Abre la tabla para que se puedan modificar los datos.
			TFila.Item("Orden") = TextoOrdenConceptoActual.Text
			TFila.Item("Valor") = TextoValorActual.Text
			Tabla = TablaConceptoActual
			
			With Tabla
				' Only "FMHorario" concepts carry a multiplier. For other types the column is left
				' as stored.
				If .SelectedItems.Item(0).SubItems(2).Text = "FMHorario" Then
					TFila.Item("Multiplicador") = TextoMultiActual.Text
				End If
				If CheckAlternativoActual.CheckState = System.Windows.Forms.CheckState.Checked Then
					TFila.Item("Alternativo") = True
				Else 
					TFila.Item("Alternativo") = False
				End If
				If CheckDesactivadoActual.CheckState = System.Windows.Forms.CheckState.Checked Then
					TFila.Item("Desactivado") = True
				Else 
					TFila.Item("Desactivado") = False
				End If
				If Err.Number = 0 Then
					BDTabla.Update(TTabla) 'Actualiza la Base de Datos.
					TTabla.AcceptChanges() 'Hace que los cambios tengan efecto.
					If Err.Number <> 0 Then
						MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
						GoTo Salir
					End If
					' The list columns are 0 order, 3 multiplier, 4 value, 5 Alternativo and 6
					' Desactivado, shown as "Sí"/"No". They are updated only after the database
					' accepted the change.
					.SelectedItems.Item(0).SubItems(0).Text = TextoOrdenConceptoActual.Text
					.SelectedItems.Item(0).SubItems(3).Text = "" & TextoMultiActual.Text
					.SelectedItems.Item(0).SubItems(4).Text = TextoValorActual.Text
					If CheckAlternativoActual.CheckState = System.Windows.Forms.CheckState.Checked Then
						.SelectedItems.Item(0).SubItems(5).Text = "Sí"
					Else
						.SelectedItems.Item(0).SubItems(5).Text = "No"
					End If
					If CheckDesactivadoActual.CheckState = System.Windows.Forms.CheckState.Checked Then
						.SelectedItems.Item(0).SubItems(6).Text = "Sí"
					Else
						.SelectedItems.Item(0).SubItems(6).Text = "No"
					End If
					DatosNoGuardadosModifConcepto = False
				Else 
					MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
				End If
			End With 
		Else 
			MsgBox("El registro no puede ser modificado ya que no existe.", 16)
			GoTo Salir
		End If
Salir: 
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		On Error GoTo 0
	End Sub
	Private Sub BotonRegistrarActual_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarActual.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	''' <summary>
	''' Links the concept selected in TablaConceptoDisponible to the current employee by inserting a
	''' new SEmpleadosConceptos row.
	''' </summary>
	Private Sub BotonRegistrarConcepto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarConcepto.Click
		Dim TFila As DataRow
		Dim TFila2 As DataRow
		Dim TFila3 As DataRow
		
		If CombinadaEmpleado.Text = "" Then
			MsgBox("Antes debe seleccionar un Empleado.", 16)
			Exit Sub
		End If
		'Abre la tabla para que se puedan modificar los datos.
		On Error Resume Next
		' Three tables are opened. The employee row supplies the category check, the employee's
		' concept links receive the new row, and Empresa supplies the employer value.
		SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(CombinadaEmpleado.Text, "   "))) & " ORDER BY Legajo")
		
		SubAbrirTablaBD2("SELECT Empleador, Orden, Legajo, Concepto, Tipo, Categoria, Valor, Multiplicador, Alternativo, Desactivado FROM SEmpleadosConceptos WHERE Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ")))) & " ORDER BY Orden, Concepto")
		SubAbrirTablaBD3("SELECT * FROM Empresa")
		' A single check follows all three opens.
		If FunErrorADONET() = True Then
			GoTo Salir
		End If
		TFila = TTabla.Rows(0)
		If Err.Number = 0 Then
			' Hourly types (FHorario and FMHorario) may only be linked when the employee's stored
			' category equals the concept's trimmed category.
			If (TablaConceptoDisponible.SelectedItems.Item(0).SubItems(2).Text = "FHorario" Or TablaConceptoDisponible.SelectedItems.Item(0).SubItems(2).Text = "FMHorario") And TFila.Item("Categoria").ToString <> Trim(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(3).Text) Then
				MsgBox("La categoría seleccionada no corresponde con el empleado activo.", 16)
				Exit Sub
			End If
			TFila2 = TTabla2.NewRow()
			' The employer value is copied from the first Empresa row.
			TFila3 = TTabla3.Rows(0)
			
			TFila2("Empleador") = TFila3.Item("Empleador").ToString
			TFila2("Legajo") = Val(Strings.Left(CombinadaEmpleado.Text, InStr(CombinadaEmpleado.Text, "   ")))
			TFila2("Orden") = TextoOrdenConcepto.Text
			TFila2("Concepto") = TablaConceptoDisponible.SelectedItems.Item(0).SubItems(1).Text
			' Maps the displayed type name to its two-letter code. Only hourly types keep a
			' category, and only FMHorario stores the multiplier; every other type gets "Sin
			' Categoría".
			Select Case TablaConceptoDisponible.SelectedItems.Item(0).SubItems(2).Text
				Case "FHorario"
					TFila2("Tipo") = "FH"
					TFila2("Categoria") = Trim(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(3).Text)
				Case "FFijo"
					TFila2("Tipo") = "FF"
					TFila2("Categoria") = "Sin Categoría"
				Case "FMHorario"
					TFila2("Tipo") = "FM"
					TFila2("Multiplicador") = TextoMulti.Text
					TFila2("Categoria") = Trim(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(3).Text)
				Case "FAdicional"
					TFila2("Tipo") = "FA"
					TFila2("Categoria") = "Sin Categoría"
				Case "FInvisible"
					TFila2("Tipo") = "FI"
					TFila2("Categoria") = "Sin Categoría"
				Case "FDeductivo"
					TFila2("Tipo") = "FD"
					TFila2("Categoria") = "Sin Categoría"
			End Select
			TFila2("Valor") = TextoValor.Text
			' CheckState values are stored as they are: Unchecked is 0 and Checked is 1.
			TFila2("Desactivado") = CheckDesactivado.CheckState
			TFila2("Alternativo") = CheckAlternativo.CheckState
			If Err.Number = 0 Then
				' Adding the row marks it as new, so Update issues an INSERT through BDTabla2.
				TTabla2.Rows.Add(TFila2)
				BDTabla2.Update(TTabla2) 'Actualiza la Base de Datos.
				TTabla2.AcceptChanges() 'Hace que los cambios tengan efecto.
				If Err.Number <> 0 Then
					MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
					GoTo Salir
				End If
				
				MsgBox("El concepto de liquidación fue enlazado.", 64)
				' SubActualizarGrilla is called only after the insert succeeded.
				SubActualizarGrilla()
				DatosNoGuardadosConcepto = False
			Else
				MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
				GoTo Salir
			End If
		Else 
			MsgBox("El registro no puede ser modificado ya que no existe.", 16)
			GoTo Salir
		End If
		
Salir: 
		' Restores the default cursor on every path that reaches Salir.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		On Error GoTo 0
	End Sub
	Private Sub BotonRegistrarConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarConcepto.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub

    ''' <summary>
    ''' The five date boxes share this handler. It passes the box and the released key to
    ''' Operacion.SubCondicionFecha.
    ''' </summary>
    Private Sub TextoFechas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextoIngreso.KeyUp, TextoEgreso.KeyUp, TextoNacimiento.KeyUp, TextoNacimientoConyuge.KeyUp, TextoNacimientoHijo.KeyUp
        Call Operacion.SubCondicionFecha(sender, e.KeyCode)
    End Sub
End Class
