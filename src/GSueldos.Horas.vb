' Enter in the multiplier box records hour-based ("FH") payroll values one employee and concept at
' a time on the GSueldos form. If TextoValor is disabled, Enter is a correction: it rewrites the
' Multiplicador of an existing Valores row and of the selected TablaConcepto row. Otherwise Enter
' inserts a new Valores row and appends it to TablaConcepto. It then walks forward through the
' concept table TTabla4 and the employee table TTabla2 to load the next eligible FH concept into
' the input boxes. Both positions persist between keystrokes in ListaEmpleadoIndiceGeneral and
' ListaEmpleadoConceptoIndiceGeneral, and when nothing more qualifies SubNoTieneFH closes the
' entry stage.
Option Strict Off
Option Explicit On
Imports System.Math
Imports OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic

Partial Friend Class GSueldos
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Database writes are skipped when EstadoPrograma is "Demo". When Evaluacion is set, writes
	''' happen only if FnDiasPrueba returns 1 to 64 for both TextoFecha and CombinadaFechaPeriodo.
	''' The on-screen list is updated in every case.
	''' </summary>
	Private Sub TextoValorMulti_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorMulti.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		' The wait cursor is set on LanbeRen's default instance, not on this form; every path
		' reaches the ContinuaCargandoConcepto label, which restores it.
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' Under Resume Next a failing statement does not stop the handler, so the Err.Number
		' checks after each database step are what detect failures; their GoTo jumps to the shared
		' exit.
		On Error Resume Next
		
		Dim LineaConcepto As Integer
		
		Dim LineaEmpleado As Integer
		
		Dim ConceptoEncontrado As Boolean
		
		' Enter (13) commits the value; any other key goes to numeric filtering in the final Else
		' branch.
		If KeyAscii = 13 Then
			
			' A disabled TextoValor marks correction of an entry already listed in TablaConcepto,
			' where only the multiplier changes; an enabled one marks normal sequential entry.
			If TextoValor.Enabled = False Then
				
				' In correction mode an empty multiplier makes Enter do nothing but restore the
				' cursor.
				If TextoValorMulti.Text <> "" Then
					
					If EstadoPrograma <> "Demo" Then
						If Not Evaluacion Then
							' The Legajo filter keeps the text up to and including the first space
							' found from position 2, so "125   Gomez   Ana" gives "125 " and a
							' leading space, as in " 125 Gomez Ana", is stepped over. Quotes in
							' the name and concept are doubled for the SQL literals.
							Call SubAbrirTablaBDSueldo3("SELECT * FROM Valores WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "' And Legajo = " & Strings.Left(TextoEmpleadoValor.Text, InStr(2, TextoEmpleadoValor.Text, " ")) & " And Concepto = '" & Replace(LTrim(TextoConcepto.Text), "'", "''") & "'")
							If Err.Number Then
								MsgBox("No es posible modificar el registro seleccionado.", MsgBoxStyle.Critical)
								GoTo ContinuaCargandoConcepto
							End If
							' The first returned row is the one changed. Update writes it through
							' BDTablaSueldo3, and AcceptChanges then marks it unchanged so a later
							' Update does not resend it.
							Dim RConciliacionLinea As DataRow = TTablaSueldo3.Rows(0)
							RConciliacionLinea.Item("Multiplicador") = TextoValorMulti.Text
							BDTablaSueldo3.Update(TTablaSueldo3)
							TTablaSueldo3.AcceptChanges()
							If Err.Number Then
								MsgBox("No es posible modificar el registro seleccionado.", MsgBoxStyle.Critical)
								GoTo ContinuaCargandoConcepto
							End If
						Else
							' The empty Then branch means nothing is saved when either date falls
							' outside the 1 to 64 range from FnDiasPrueba.
							If Operacion.FnDiasPrueba(TextoFecha.Text) <= 0 Or Operacion.FnDiasPrueba(TextoFecha.Text) > 64 Or Operacion.FnDiasPrueba(CombinadaFechaPeriodo.Text) <= 0 Or Operacion.FnDiasPrueba(CombinadaFechaPeriodo.Text) > 64 Then
							Else
								Call SubAbrirTablaBDSueldo3("SELECT * FROM Valores WHERE NombreSueldo = '" & Replace(TextoNombre.Text, "'", "''") & "' And Legajo = " & Strings.Left(TextoEmpleadoValor.Text, InStr(2, TextoEmpleadoValor.Text, " ")) & " And Concepto = '" & Replace(LTrim(TextoConcepto.Text), "'", "''") & "'")
								If Err.Number Then
									MsgBox("No es posible modificar el registro seleccionado.", MsgBoxStyle.Critical)
									GoTo ContinuaCargandoConcepto
								End If
								Dim RConciliacionLinea As DataRow = TTablaSueldo3.Rows(0)
								RConciliacionLinea.Item("Multiplicador") = TextoValorMulti.Text
								BDTablaSueldo3.Update(TTablaSueldo3)
								TTablaSueldo3.AcceptChanges()
								If Err.Number Then
									MsgBox("No es posible modificar el registro seleccionado.", MsgBoxStyle.Critical)
									GoTo ContinuaCargandoConcepto
								End If
							End If
						End If
					End If
					' SubItems(2) is the multiplier column, in the same order (text, concept,
					' multiplier, flag) used when rows are appended below.
					TablaConcepto.SelectedItems(0).SubItems(2).Text = " " & TextoValorMulti.Text
					' Disabling and clearing the correction controls leaves the form waiting for
					' another selection; IngresoRealizado records that data was entered.
					EtiquetaCorreccion.Visible = False
					TextoValorMulti.Enabled = False
					TextoConcepto.Enabled = False
					EtiquetaConcepto.Enabled = False
					TextoEmpleadoValor.Enabled = False
					EtiquetaEmpleadoValor.Enabled = False
					EtiquetaValorMulti.Enabled = False
					IngresoRealizado = True
					TextoEmpleadoValor.Text = ""
					TextoConcepto.Text = ""
					TextoValorMulti.Text = ""
				End If
				
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				
			Else
				' These indices point at the employee row in TTabla2 and the concept row in
				' TTabla4 whose values are in the boxes; the search further down stores them for
				' the next Enter.
				LineaEmpleado = ListaEmpleadoIndiceGeneral
				LineaConcepto = ListaEmpleadoConceptoIndiceGeneral
				
				Dim RTablaEmpleado As DataRow = TTabla2.Rows(LineaEmpleado)
				
				Dim RTablaConcepto As DataRow = TTabla4.Rows(LineaConcepto)
				
				If EstadoPrograma <> "Demo" Then
					If Not Evaluacion Then
						' The new Valores row takes Legajo and concept data from the concept row,
						' the names from the employee row and the typed multiplier; a value the
						' column rejects sets Err before the row is added.
						Dim NuevoRTablaSueldo3 As DataRow = TTablaSueldo3.NewRow
						NuevoRTablaSueldo3.Item("NombreSueldo") = TextoNombre.Text
						NuevoRTablaSueldo3.Item("Legajo") = RTablaConcepto.Item("Legajo").ToString
						NuevoRTablaSueldo3.Item("Apellido") = RTablaEmpleado.Item("Apellido").ToString
						NuevoRTablaSueldo3.Item("Nombre") = RTablaEmpleado.Item("Nombre").ToString
						NuevoRTablaSueldo3.Item("Concepto") = RTablaConcepto.Item("Concepto").ToString
						NuevoRTablaSueldo3.Item("Categoria") = RTablaConcepto.Item("Categoria").ToString
						NuevoRTablaSueldo3.Item("Tipo") = RTablaConcepto.Item("Tipo").ToString
						NuevoRTablaSueldo3.Item("Valor") = RTablaConcepto.Item("Valor").ToString
						NuevoRTablaSueldo3.Item("Multiplicador") = TextoValorMulti.Text
						If Err.Number Then
							MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
							LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
							GoTo ContinuaCargandoConcepto
						End If
						' Adding and then calling Update inserts the row in the database, and
						' AcceptChanges clears its Added state so a later Update on TTablaSueldo3
						' does not insert it twice.
						TTablaSueldo3.Rows.Add(NuevoRTablaSueldo3)
						BDTablaSueldo3.Update(TTablaSueldo3)
						TTablaSueldo3.AcceptChanges()
						If Err.Number Then
							MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
							LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
							GoTo ContinuaCargandoConcepto
						End If
					Else
						If Operacion.FnDiasPrueba(TextoFecha.Text) <= 0 Or Operacion.FnDiasPrueba(TextoFecha.Text) > 64 Or Operacion.FnDiasPrueba(CombinadaFechaPeriodo.Text) <= 0 Or Operacion.FnDiasPrueba(CombinadaFechaPeriodo.Text) > 64 Then
						Else
							Dim NuevoRTablaSueldo3 As DataRow = TTablaSueldo3.NewRow
							Dim RTablaSueldo3 As DataRow = TTablaSueldo3.Rows(0)
							NuevoRTablaSueldo3.Item("NombreSueldo") = TextoNombre.Text
							NuevoRTablaSueldo3.Item("Legajo") = RTablaConcepto.Item("Legajo").ToString
							NuevoRTablaSueldo3.Item("Apellido") = RTablaEmpleado.Item("Apellido").ToString
							NuevoRTablaSueldo3.Item("Nombre") = RTablaEmpleado.Item("Nombre").ToString
							NuevoRTablaSueldo3.Item("Concepto") = RTablaConcepto.Item("Concepto").ToString
							NuevoRTablaSueldo3.Item("Categoria") = RTablaConcepto.Item("Categoria").ToString
							NuevoRTablaSueldo3.Item("Tipo") = RTablaConcepto.Item("Tipo").ToString
							NuevoRTablaSueldo3.Item("Valor") = RTablaConcepto.Item("Valor").ToString
							NuevoRTablaSueldo3.Item("Multiplicador") = TextoValorMulti.Text
							If Err.Number Then
								MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
								LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
								GoTo ContinuaCargandoConcepto
							End If
							TTablaSueldo3.Rows.Add(NuevoRTablaSueldo3)
							BDTablaSueldo3.Update(TTablaSueldo3)
							TTablaSueldo3.AcceptChanges()
							If Err.Number Then
								MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
								LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
								GoTo ContinuaCargandoConcepto
							End If
						End If
					End If
				End If
				
				With TablaConcepto
					' Items.Add appends at the end, so the new item's index is the old count. With
					' 5 items the value here is 4 and the new item sits at index 5, hence the + 1
					' in every SubItems call.
					Dim NumeroFilasTablaConcepto As Integer = .Items.Count - 1
					.Items.Add(" " & RTablaConcepto.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
					.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add(" " & RTablaConcepto.Item("Concepto").ToString)
					.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add(" " & TextoValorMulti.Text)
					.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
					' FilaGrillaConcepto counts rows appended to TablaConcepto and is increased
					' with every Add.
					FilaGrillaConcepto = FilaGrillaConcepto + 1
					LineaConcepto = LineaConcepto + 1
					' Walks TTabla4 from the concept after the one just stored until a qualifying
					' FH concept is loaded for some employee or the table ends.
					Do While LineaConcepto <= TTabla4.Rows.Count - 1
						
						RTablaEmpleado = TTabla2.Rows(LineaEmpleado)
						
						RTablaConcepto = TTabla4.Rows(LineaConcepto)
						
						' A concept qualifies when Tipo is "FH", Desactivado reads "False" or
						' "Falso", and it is not Alternativo while OpcionNoAlternativo is checked;
						' non-qualifying rows fall through to the increment at the loop end.
						If RTablaConcepto.Item("Tipo").ToString = "FH" And ((RTablaConcepto.Item("Desactivado").ToString = "False" Or RTablaConcepto.Item("Desactivado").ToString = "Falso") And Not (CBool(RTablaConcepto.Item("Alternativo").ToString) And OpcionNoAlternativo.Checked = True)) Then
							' Si es el mismo legajo, carga el concepto.
							If RTablaConcepto.Item("Legajo").ToString = RTablaEmpleado.Item("Legajo").ToString Then
								' Same Legajo as the current employee: the concept goes into the
								' boxes, the employee stays, and the next Enter records it for the
								' same person.
								ConceptoEncontrado = True
								ListaEmpleadoConceptoIndiceGeneral = LineaConcepto
								TextoConcepto.Text = RTablaConcepto.Item("Concepto").ToString
								TextoValor.Text = RTablaConcepto.Item("Valor").ToString
								Exit Do
							End If
							' A qualifying concept with a different Legajo means the current
							' employee has no more FH concepts, so the following employees are
							' scanned; those passed over are listed with an empty concept and "Sí"
							' in the last column.
							LineaEmpleado = LineaEmpleado + 1
							While LineaEmpleado <= TTabla2.Rows.Count - 1
								
								RTablaEmpleado = TTabla2.Rows(LineaEmpleado)
								
								If RTablaEmpleado.Item("Legajo").ToString = RTablaConcepto.Item("Legajo").ToString Then
									
									' IngresoSINO ends the Do loop once a qualifying concept is
									' matched to an employee; ConceptoCargado, once set, lets the
									' concept scan below run.
									Dim IngresoSINO As Boolean
									
									Dim ConceptoCargado As Boolean
									
									Do Until IngresoSINO
										' OpcionTodosEmpleado takes every employee,
										' OpcionNoSeleccionEmpleado takes only those not selected
										' in ListaEmpleado, and otherwise only selected ones are
										' taken. The first one in scope from LineaEmpleado on is
										' listed with "Sí".
										If OpcionTodosEmpleado.Checked = False Then
											If OpcionNoSeleccionEmpleado.Checked = True Then
												Do While LineaEmpleado <= TTabla2.Rows.Count - 1
													
													Dim REmpleado As DataRow = TTabla2.Rows(LineaEmpleado)
													
													If ListaEmpleado.GetSelected(LineaEmpleado) = True Then
														LineaEmpleado = LineaEmpleado + 1
													Else
														NumeroFilasTablaConcepto = .Items.Count - 1
														
														.Items.Add(" " & REmpleado.Item("Legajo").ToString & " " & REmpleado.Item("Apellido").ToString & " " & REmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
														.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
														.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
														.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
														FilaGrillaConcepto = FilaGrillaConcepto + 1
														ConceptoCargado = True
														Exit Do
													End If
												Loop 
											Else
												
												While LineaEmpleado <= TTabla2.Rows.Count - 1
													
													Dim REmpleado As DataRow = TTabla2.Rows(LineaEmpleado)
													
													If ListaEmpleado.GetSelected(LineaEmpleado) = True Then
														
														NumeroFilasTablaConcepto = .Items.Count - 1
														
														.Items.Add(" " & REmpleado.Item("Legajo").ToString & " " & REmpleado.Item("Apellido").ToString & " " & REmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
														.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
														.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
														.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
														FilaGrillaConcepto = FilaGrillaConcepto + 1
														ConceptoCargado = True
														Exit While
													End If
													LineaEmpleado = LineaEmpleado + 1
												End While
											End If
										Else
											ConceptoCargado = True
											RTablaEmpleado = TTabla2.Rows(LineaEmpleado)
											
											NumeroFilasTablaConcepto = .Items.Count - 1
											
											.Items.Add(" " & RTablaEmpleado.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
											FilaGrillaConcepto = FilaGrillaConcepto + 1
										End If
										' Concepts are skipped from the current position until one
										' qualifies for this employee or belongs to a higher
										' Legajo; LineaConcepto is not rewound, so rows already
										' passed are not reconsidered.
										While LineaConcepto <= TTabla4.Rows.Count - 1 And ConceptoCargado
											
											Dim RConceptoSiguiente As DataRow = TTabla4.Rows(LineaConcepto)
											
											Dim REmpleadoSiguiente As DataRow = TTabla2.Rows(LineaEmpleado)
											
											If REmpleadoSiguiente.Item("Legajo").ToString = RConceptoSiguiente.Item("Legajo").ToString And RConceptoSiguiente.Item("Tipo").ToString = "FH" And ((RConceptoSiguiente.Item("Desactivado").ToString = "False" Or RConceptoSiguiente.Item("Desactivado").ToString = "Falso") And Not (CBool(RConceptoSiguiente.Item("Alternativo").ToString) And OpcionNoAlternativo.Checked = True)) Then
												IngresoSINO = True
												Exit While
											ElseIf Val(REmpleadoSiguiente.Item("Legajo").ToString) < Val(RConceptoSiguiente.Item("Legajo").ToString) Then 
												Exit While
											End If
											LineaConcepto = LineaConcepto + 1
										End While
										' No qualifying concept for this employee, so the next one
										' is tried; the Do loop ends when TTabla2 runs out, which
										' leaves ConceptoEncontrado false.
										If Not IngresoSINO Then
											LineaEmpleado = LineaEmpleado + 1
											If LineaEmpleado > TTabla2.Rows.Count - 1 Then
												Exit Do
											End If
										Else
											' The match is saved in the shared indices and shown
											' in the boxes. TextoEmpleadoValor is built as Legajo,
											' three spaces, Apellido, three spaces, Nombre, the
											' layout the correction-mode Legajo parse reads.
											ConceptoEncontrado = True
											Dim RConceptoEncontrado As DataRow = TTabla4.Rows(LineaConcepto)
											ListaEmpleadoConceptoIndiceGeneral = LineaConcepto
											TextoConcepto.Text = RConceptoEncontrado.Item("Concepto").ToString
											TextoValor.Text = RConceptoEncontrado.Item("Valor").ToString
											ListaEmpleadoIndiceGeneral = LineaEmpleado
											Dim REmpleadoEncontrado As DataRow = TTabla2.Rows(LineaEmpleado)
											TextoEmpleadoValor.Text = REmpleadoEncontrado.Item("Legajo").ToString & "   " & REmpleadoEncontrado.Item("Apellido").ToString & "   " & REmpleadoEncontrado.Item("Nombre").ToString
										End If
									Loop 
									Exit While
								End If
								
								' An employee whose Legajo differs from the concept's is listed
								' with "Sí" under the same three selection modes and then passed.
								RTablaEmpleado = TTabla2.Rows(LineaEmpleado)
								
								If OpcionTodosEmpleado.Checked = False Then
									If OpcionNoSeleccionEmpleado.Checked = True Then
										If ListaEmpleado.GetSelected(LineaEmpleado) = False Then
											NumeroFilasTablaConcepto = .Items.Count - 1
											
											.Items.Add(" " & RTablaEmpleado.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
											FilaGrillaConcepto = FilaGrillaConcepto + 1
										End If
									Else
										If ListaEmpleado.GetSelected(LineaEmpleado) = True Then
											NumeroFilasTablaConcepto = .Items.Count - 1
											
											.Items.Add(" " & RTablaEmpleado.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
											.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
											FilaGrillaConcepto = FilaGrillaConcepto + 1
										End If
									End If
								Else
									NumeroFilasTablaConcepto = .Items.Count - 1
									
									.Items.Add(" " & RTablaEmpleado.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
									.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
									.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
									.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
									FilaGrillaConcepto = FilaGrillaConcepto + 1
								End If
								LineaEmpleado = LineaEmpleado + 1
							End While
							' Running out of employees without a match ends entry through
							' SubNoTieneFH and skips the remaining steps.
							If Not ConceptoEncontrado Then
								Call SubNoTieneFH("Se terminó de ingresar los valores horarios")
								LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
								GoTo ContinuaCargandoConcepto
							End If
							' Stepping back one here and forward one at the loop end makes the
							' next pass re-read the found concept with the found employee. The
							' same-Legajo test then succeeds, fills the boxes and leaves the loop;
							' a match at concept 42 becomes 41, then 42 again.
							LineaConcepto = ListaEmpleadoConceptoIndiceGeneral
							LineaConcepto = LineaConcepto - 1
						End If
						LineaConcepto = LineaConcepto + 1
					Loop 
					
					' Borrar los datos del ingreso
					Dim RConfiguracion As DataRow = TConfiguracion.Rows(0)
					' The first TConfiguracion row holds the flag; when true the multiplier box is
					' emptied for the next entry, otherwise the last value stays as a default.
					If CBool(RConfiguracion.Item("BorrarDatosIngresadosGSueldo").ToString) Then
						TextoValorMulti.Text = ""
					End If
					' FIN borrar datos
					If Not ConceptoEncontrado Then
						' The concept table ran out, so each remaining employee after the current
						' one is listed with "Sí" under the selection modes, and entry is closed.
						LineaEmpleado = LineaEmpleado + 1
						While LineaEmpleado <= TTabla2.Rows.Count - 1
							
							RTablaEmpleado = TTabla2.Rows(LineaEmpleado)
							
							If OpcionTodosEmpleado.Checked = False Then
								If OpcionNoSeleccionEmpleado.Checked = True Then
									If ListaEmpleado.GetSelected(LineaEmpleado) = False Then
										NumeroFilasTablaConcepto = .Items.Count - 1
										
										.Items.Add(" " & RTablaEmpleado.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
										.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
										.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
										.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
										FilaGrillaConcepto = FilaGrillaConcepto + 1
									End If
								Else
									If ListaEmpleado.GetSelected(LineaEmpleado) = True Then
										NumeroFilasTablaConcepto = .Items.Count - 1
										
										.Items.Add(" " & RTablaEmpleado.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
										.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
										.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
										.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
										FilaGrillaConcepto = FilaGrillaConcepto + 1
									End If
								End If
							Else
								NumeroFilasTablaConcepto = .Items.Count - 1
								
								.Items.Add(" " & RTablaEmpleado.Item("Legajo").ToString & " " & RTablaEmpleado.Item("Apellido").ToString & " " & RTablaEmpleado.Item("Nombre").ToString, NumeroFilasTablaConcepto)
								.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
								.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("")
								.Items.Item(NumeroFilasTablaConcepto + 1).SubItems.Add("Sí")
								FilaGrillaConcepto = FilaGrillaConcepto + 1
							End If
							LineaEmpleado = LineaEmpleado + 1
						End While
						
						Call SubNoTieneFH("Se terminó de ingresar los valores horarios")
					End If
				End With
				
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			End If
		Else
			' Non-Enter keys are filtered here; a KeyAscii of 0 afterwards makes the check at the
			' end mark the key handled, so the character is not inserted.
			Call SubCondicionNumeroConDecimal(TextoValorMulti, KeyAscii)
		End If
		
ContinuaCargandoConcepto: 
		
		' Error trapping is switched off before the shared cleanup.
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Closes the hour-entry stage by showing LeyendaMensaje followed by a fixed reminder. It
	''' clears and disables every entry box and label, then enables and focuses BotonCalculo so
	''' calculation can follow. LeyendaMensaje is ByRef but only read.
	''' </summary>
	Private Sub SubNoTieneFH(ByRef LeyendaMensaje As String)
		MsgBox(LeyendaMensaje & ", puede proceder a realizar la Revisión y Cálculo de valores." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Nota : Recuerde desactivar la función Histórico en los casos necesarios.", MsgBoxStyle.Information)
		TextoEmpleadoValor.Text = ""
		
		TextoConcepto.Text = ""
		
		TextoValor.Text = ""
		
		TextoValorMulti.Text = ""
		
		EtiquetaEmpleadoValor.Enabled = False
		
		TextoEmpleadoValor.Enabled = False
		
		EtiquetaConcepto.Enabled = False
		
		TextoConcepto.Enabled = False
		
		TextoValor.Enabled = False
		
		EtiquetaValor.Enabled = False
		
		TextoValorMulti.Enabled = False
		
		EtiquetaValorMulti.Enabled = False
		
		BotonCalculo.Enabled = True
		
		BotonCalculo.Focus()
		
		IngresoRealizado = True
	End Sub
End Class
