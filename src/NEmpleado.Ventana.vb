' Runs a new-employee entry window with personal, spouse, children and SIJP fields and a list of
' concepts that can be linked to the employee. Load sizes the window, builds the list columns,
' sets default contract and pension codes and clears three unsaved-change flags. Each Activated
' re-queries concepts, categories, document names and cost centres and rebuilds the combos and the
' concept list. Edits set DatosNoGuardados for employee and spouse data, DatosNoGuardadosHijo for
' children, or DatosNoGuardadosConcepto for the concept boxes, and Closing checks them in that
' order. Option Strict Off lets the option handlers read eventSender.Checked through late binding.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class NEmpleado
	Inherits System.Windows.Forms.Form
	
	Private Sub NEmpleado_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
		' CancelarOperacion skips exactly one reload: the flag is cleared and the handler returns
		' before any query, so the next activation reloads normally.
		If CancelarOperacion Then
			CancelarOperacion = False
			Exit Sub
		End If
		
		Dim NumFila As Integer
		Dim Posicion As Integer = 1
		' Captured before any control is refilled, because the reload itself raises change
		' handlers that would set the flag.
		Dim AuxDatosNoGuardados As Boolean = DatosNoGuardados
		
		' Errors from the four query calls are not raised here. FunErrorADONET is checked once
		' afterwards, and if it returns True the handler leaves before touching any control.
		On Error Resume Next
		' The code below reads TTabla, TTabla2, TTabla3 and TTabla7, matching the suffixes of
		' these four calls; the ORDER BY clauses decide the order of the list and combos.
		Call SubAbrirTablaBD("SELECT Orden, Concepto, Tipo, Valor, Multiplicador, Categoria, Alternativo FROM SConceptos ORDER BY Orden, Concepto")
		Call SubAbrirTablaBD2("SELECT * FROM SCategoria ORDER BY Categoria")
		Call SubAbrirTablaBD3("SELECT * FROM Documentacion")
		Call SubAbrirTablaBD7("SELECT * FROM SCentroCosto ORDER BY CentroCosto")
		
		If FunErrorADONET() = True Then Exit Sub
		On Error GoTo 0
		
		' Rows 0 to 3 of TTabla3 caption the four option buttons of each of the employee, spouse
		' and child groups alike, and row 4 captions the CUIL label. Error trapping is off again
		' here, so fewer than five Documentacion rows raises an error.
		For Numero = 0 To 3
			With TTabla3.Rows(Numero)
				Me.OpcionEmpleado(Numero).Text = .Item("NombreDocumento").ToString
				Me.OpcionConyuge(Numero).Text = .Item("NombreDocumento").ToString
				Me.OpcionHijo(Numero).Text = .Item("NombreDocumento").ToString
			End With
		Next 
		
		With TTabla3.Rows(4)
			Me.EtiquetaCUIL.Text = .Item("NombreDocumento").ToString
		End With
		
		Me.CombinadaCategoria.Items.Clear()
		For Ciclo = 0 To TTabla2.Rows.Count - 1
			With TTabla2.Rows(Ciclo)
				' "Sin Categoría" is left out of the category combo; the GoTo jumps to the label
				' just before Next, so the loop simply moves to the following row.
				If StrComp(.Item("Categoria").ToString, "Sin Categoría") = 0 Then GoTo Siguiente
				Me.CombinadaCategoria.Items.Add(.Item("Categoria").ToString)
			End With
Siguiente: 
		Next 
		
		' The current cost-centre text is kept before the combo is cleared and then restored
		' further down when it is not empty, so a reload does not lose the user's choice.
		Dim AuxTexto1 As String = Me.CombinadaCentroCosto.Text
		
		Me.CombinadaCentroCosto.Items.Clear()
		For Ciclo = 0 To TTabla7.Rows.Count - 1
			With TTabla7.Rows(Ciclo)
				Me.CombinadaCentroCosto.Items.Add(.Item("CentroCosto").ToString)
			End With
		Next 
		' Default text shown when nothing was chosen before the reload.
		Me.CombinadaCentroCosto.Text = "Sin Centro de costos"
		
		Me.TablaConceptoDisponible.Items.Clear()
		With Me.TablaConceptoDisponible
			For Ciclo = 0 To TTabla.Rows.Count - 1
				' NumFila is the last index before Add, so the item just added is at NumFila + 1.
				' For example, with 3 items already present, NumFila is 2 and the new row is
				' Items(3).
				NumFila = .Items.Count - 1
				.Items.Add(TTabla.Rows(Ciclo).Item("Orden").ToString, NumFila)
				.Items(NumFila + 1).SubItems.Add(TTabla.Rows(Ciclo).Item("Concepto").ToString)
				
				' Tipo codes become the labels shown in the third column. The selection handler
				' compares SubItems(2) against "FHorario" and "FMHorario", so these label texts
				' must stay in step with it.
				Select Case TTabla.Rows(Ciclo).Item("Tipo").ToString
					Case "FH" : .Items(NumFila + 1).SubItems.Add("FHorario")
					Case "FF" : .Items(NumFila + 1).SubItems.Add("FFijo")
					Case "FM" : .Items(NumFila + 1).SubItems.Add("FMHorario")
					Case "FA" : .Items(NumFila + 1).SubItems.Add("FAdicional")
					Case "FI" : .Items(NumFila + 1).SubItems.Add("FInvisible")
					Case "FD" : .Items(NumFila + 1).SubItems.Add("FDeductivo")
				End Select
				
				' Categories are stored with a leading space; the selection handler trims
				' SubItems(3) before using it in its query.
				If StrComp(TTabla.Rows(Ciclo).Item("Categoria").ToString, "Sin Categoría") <> 0 Then
					.Items(NumFila + 1).SubItems.Add(" " & TTabla.Rows(Ciclo).Item("Categoria").ToString)
				Else
					.Items(NumFila + 1).SubItems.Add(" Sin categoría")
				End If
				
				Posicion = Posicion + 1
			Next 
			
			' Fills the concept edit boxes from the first row of TTabla, which is the lowest Orden
			' after this query. It needs at least one SConceptos row.
			Call SubObjetoGrillaConceptoDisponible()
		End With
		
		' NombreCombinadaCategoria is emptied in Load, so the earlier category is restored only
		' when it has been set since then.
		If NombreCombinadaCategoria <> "" Then
			On Error Resume Next
			Me.CombinadaCategoria.Text = NombreCombinadaCategoria
			On Error GoTo 0
			' Setting the combo text can raise the change handlers that mark the form as unsaved.
			' Restoring the earlier choice is not a user edit, so the flag goes back to its value
			' from before the reload.
			DatosNoGuardados = AuxDatosNoGuardados
		End If
		
		If AuxTexto1 <> "" Then
			On Error Resume Next
			Me.CombinadaCentroCosto.Text = AuxTexto1
			On Error GoTo 0
			DatosNoGuardados = AuxDatosNoGuardados
		End If
		
	End Sub
	
	''' <summary>
	''' Sets up the window once. The three flags are cleared last, so anything raised while controls
	''' are being filled does not count as a user edit.
	''' </summary>
	Private Sub NEmpleado_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		With Me
			' Outside the maximised case the size is fixed in twips and converted; at 96 DPI (15
			' twips per pixel) 8370 by 11760 twips gives 558 by 784 pixels.
			If ResolucionMinima = True Then
				.WindowState = System.Windows.Forms.FormWindowState.Maximized
			Else
				.Height = VB6.TwipsToPixelsY(8370)
				.Width = VB6.TwipsToPixelsX(11760)
				.Top = VB6.TwipsToPixelsY(10)
			End If
		End With
		
		' These defaults are the same codes that the Jornal and Privada option handlers set, so
		' they stand when the user never clicks either option.
		Me.ContratacionTipo = "JOR"
		Me.JubilacionTipo = "PRI"
		
		Me.GrillaConceptoNuevoFila = 1
		Me.NombreCombinadaCategoria = "" 
		
		' Icon loading and the column setup run with errors ignored, so a missing icon does not
		' stop the form from opening.
		On Error Resume Next
		SubIconVentana(Me, "User")
		SubIconSalir(Me.Image2)
		SubIconRegistrar(Me.Image3)
		SubIconRegistrar(Me.Image4)
		SubIconRegistrar(Me.Image7)
		
		With Me.TablaConceptoDisponible
			.FullRowSelect = True
			With .Columns
				' The column order matches the sub-items added in Activated: 0 Orden, 1 Concepto,
				' 2 Tipo, 3 Categoría. The selection and sort handlers use these indexes.
				.Add("Orden", 50, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Concepto", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Tipo", 100, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Categoría", 150, System.Windows.Forms.HorizontalAlignment.Right)
			End With
		End With
		
		With Me.TablaConceptoNuevo
			.FullRowSelect = True
			With .Columns
				.Add("Concepto", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Tipo", 100, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Multiplicador", 200, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Valor", 200, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Alter.", 50, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Desac.", 50, System.Windows.Forms.HorizontalAlignment.Right)
			End With
		End With
		
		On Error GoTo 0
		
		' Each SIJP combo is passed to SubCombinadaSIJP together with the key it uses;
		' CombinadaProvincia has a TextChanged handler that marks the form as unsaved.
		Call SubCombinadaSIJP("Zona", Me.CombinadaZona)
		Call SubCombinadaSIJP("Condicion", Me.CombinadaCondicion)
		Call SubCombinadaSIJP("Actividad", Me.CombinadaActividad)
		Call SubCombinadaSIJP("Situacion", Me.CombinadaSituacion)
		Call SubCombinadaSIJP("Contratacion", Me.CombinadaContratacion)
		Call SubCombinadaSIJP("OSocial", Me.CombinadaOSocial)
		Call SubCombinadaSIJP("Provincia", Me.CombinadaProvincia)
		
		DatosNoGuardados = False
		DatosNoGuardadosHijo = False
		DatosNoGuardadosConcepto = False
	End Sub
	
	Private Sub NEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		' Clears the status-bar hint that TablaConceptoDisponible_MouseMove writes, so the hint
		' disappears once the pointer leaves the list.
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub OpcionConyuge_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionConyuge.CheckedChanged
		' CheckedChanged fires for the button being unchecked as well as the one being checked.
		' The Checked test means that only the newly selected option marks the data as unsaved.
		If eventSender.Checked Then
			
			Dim Index As Short = OpcionConyuge.GetIndex(eventSender)
			
			DatosNoGuardados = True
			
		End If
	End Sub
	
	Private Sub OpcionEmpleado_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionEmpleado.CheckedChanged
		If eventSender.Checked Then
			
			Dim Index As Short = OpcionEmpleado.GetIndex(eventSender)
			
			DatosNoGuardados = True
			
		End If
	End Sub
	
	Private Sub OpcionEstado_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionEstado.CheckedChanged
		If eventSender.Checked Then
			
			DatosNoGuardados = True
			
			'se cambia el color del texto
			With Me.TextoAFJP
				' Control is the system button-face colour, used to show the pension-fund box
				' as unavailable when the state scheme (EST) is chosen.
				.BackColor = System.Drawing.SystemColors.Control
				.Enabled = False
				Me.EtiquetaAFJP.Enabled = False
			End With
			
			' JubilacionTipo holds "EST" or "PRI" depending on the last pension option chosen,
			' starting at "PRI" from Load.
			JubilacionTipo = "EST"
		End If
	End Sub
	
	Private Sub OpcionHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionHijo.CheckedChanged
		If eventSender.Checked Then
			
			Dim Index As Short = OpcionHijo.GetIndex(eventSender)
			
			' Children have their own flag, so Closing can offer a separate save for them through
			' BotonRegistrarHijo_Click.
			DatosNoGuardadosHijo = True
			
		End If
	End Sub
	
	Private Sub OpcionJornal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionJornal.CheckedChanged
		If eventSender.Checked Then
			
			DatosNoGuardados = True
			' ContratacionTipo holds "JOR" or "MEN" depending on the last contract option chosen.
			ContratacionTipo = "JOR"
			
		End If
	End Sub
	
	Private Sub OpcionMensual_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionMensual.CheckedChanged
		If eventSender.Checked Then
			
			DatosNoGuardados = True
			ContratacionTipo = "MEN"
			
		End If
	End Sub
	
	Private Sub OpcionPrivada_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionPrivada.CheckedChanged
		If eventSender.Checked Then
			
			DatosNoGuardados = True
			
			'se cambia el color del texto
			With Me.TextoAFJP
				' Window is the system window colour, used to restore the pension-fund box as
				' editable when the private scheme (PRI) is chosen.
				.BackColor = System.Drawing.SystemColors.Window
				.Enabled = True
				Me.EtiquetaAFJP.Enabled = True
			End With
			
			JubilacionTipo = "PRI"
		End If
	End Sub
	
	Private Sub OrejaEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles OrejaEmpleado.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub TextoAFJP_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoAFJP.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoApellido_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoApellido.KeyPress
		Call SubMayuscula(eventArgs)
	End Sub
	
	Private Sub TextoCP_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoCP.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoCUIL_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoCUIL.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoDomicilio_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoDomicilio.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoEmail_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoEmail.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoLegajo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoLegajo.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoLocalidad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoLocalidad.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoMulti_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoMulti.TextChanged
		' The multiplier and value boxes belong to the concept editor, so they set the concept
		' flag rather than the employee flag.
		DatosNoGuardadosConcepto = True
	End Sub
	
	Private Sub TextoMulti_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMulti.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' SubCondicionVentanaEcuacion is called on every keystroke; the key is suppressed only
		' when KeyAscii is 0.
		Call SubCondicionVentanaEcuacion()
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextoNacionalidad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNacionalidad.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoNacionalidadConyuge_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNacionalidadConyuge.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoNombre_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombre.KeyPress
		Call SubMayuscula(eventArgs)
	End Sub
	
	Private Sub TextoNombreConyuge_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreConyuge.KeyPress
		Call SubMayuscula(eventArgs)
	End Sub
	
	Private Sub TextoNombreHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreHijo.KeyPress
		Call SubMayuscula(eventArgs)
	End Sub
	
	''' <summary>
	''' Reads only Rows(0) of TTabla. After Activated that is the first concept by Orden; after a
	''' list selection it is the row returned for the selected concept.
	''' </summary>
	Private Sub SubObjetoGrillaConceptoDisponible()
		With TTabla.Rows(0)
			
			Me.TextoOrdenConcepto.Text = .Item("Orden").ToString
			Me.TextoValor.Text = .Item("Valor").ToString
			Me.TextoMulti.Text = "" & .Item("Multiplicador").ToString
			
			' CBool on the text accepts "True"/"False" or a number; any other text raises a
			' conversion error here.
			If CBool(.Item("Alternativo").ToString) = True Then
				Me.CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				Me.CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			
			' The formula button and the multiplier box are disabled first and re-enabled only for
			' type "FM", so every other type leaves them off.
			Me.BotonFormula(0).Enabled = False
			Me.TextoMulti.Enabled = False
			Me.EtiquetaMultiplicador.Enabled = False
			
			If StrComp(.Item("Tipo").ToString, "FM") = 0 Then
				Me.BotonFormula(0).Enabled = True
				Me.TextoMulti.Enabled = True
				Me.EtiquetaMultiplicador.Enabled = True
			End If
			
		End With
		
		' Setting TextoValor and TextoMulti above raises their TextChanged handlers, which set the
		' concept flag; clearing it last means freshly loaded values do not count as edits.
		DatosNoGuardadosConcepto = False
	End Sub
	
	Private Sub TextoNumero_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNumero.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoNumeroConyuge_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNumeroConyuge.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoNumeroHijo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNumeroHijo.TextChanged
		DatosNoGuardadosHijo = True
	End Sub
	
	Private Sub TextoObra_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoObra.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoObservacion_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoObservacion.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoObservacionHijo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoObservacionHijo.TextChanged
		DatosNoGuardadosHijo = True
	End Sub
	
	Private Sub TextoOrden_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoOrden.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoOrdenConcepto_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoOrdenConcepto.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' This box has no TextChanged handler, so the concept flag is set on each key press
		' instead.
		DatosNoGuardadosConcepto = True
		' KeyAscii is handed to SubCondicionNumeroEntero, and the keystroke is dropped when
		' KeyAscii is 0 after the call, following the usual VB6 way of cancelling a key.
		Call SubCondicionNumeroEntero(Me.TextoOrdenConcepto, KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub CombinadaProvincia_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaProvincia.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoSector_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoSector.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoSindicato_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoSindicato.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoTelefono_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoTelefono.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoValor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoValor.TextChanged
		DatosNoGuardadosConcepto = True
	End Sub
	
	Private Sub TextoValor_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValor.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Call SubCondicionVentanaEcuacion()
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub NEmpleado_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		
		' AndAlso shows each question only when its flag is set. A No answer falls through to the
		' next flag. The first Yes runs that section's register handler and cancels the close, so
		' the user has to close again. For example, with the employee and concept flags set,
		' answering No and then Yes saves the concept and keeps the window open.
		If DatosNoGuardados = True AndAlso MsgBox("No guardó los datos de Nuevo empleado. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
			Call BotonRegistrar_Click(Me.BotonRegistrar, New System.EventArgs())
			e.Cancel = True
		ElseIf DatosNoGuardadosHijo = True AndAlso MsgBox("No guardó los datos de Nuevos hijos. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
			Call BotonRegistrarHijo_Click(Me.BotonRegistrarHijo, New System.EventArgs())
			e.Cancel = True
		ElseIf DatosNoGuardadosConcepto = True AndAlso MsgBox("No guardó los datos de Enlace concepto. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
			Call BotonRegistrarConcepto_Click(Me.BotonRegistrarConcepto, New System.EventArgs())
			e.Cancel = True
		Else
			' Reached only when the window really closes. It re-enables this menu item in the main
			' window, brings Maestro forward when MaestroVentana is set, and clears
			' CancelarOperacion.
			LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(0).MenuItems(1).Enabled = True
			
			If MaestroVentana = True Then Maestro.DefInstance.Activate()
			
			CancelarOperacion = False
		End If
	End Sub
	
	Private Sub TextoCargo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextoCargo.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub DiseñoHijo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoHijo.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub DiseñoConceptoRegistrado_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoConceptoRegistrado.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub DisenoConyuge_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisenoConyuge.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	''' <summary>
	''' Controls lists only direct children, so each container is walked on its own. TextoNumero and
	''' TextoNumeroConyuge are also cleared by name. Clearing text raises the TextChanged handlers,
	''' which set the unsaved flags again.
	''' </summary>
	Private Sub SubLimpiarTexto()
		Dim oControl As System.Windows.Forms.Control
		
		For	Each oControl In Me.Controls
			If TypeOf oControl Is System.Windows.Forms.TextBox Then
				oControl.Text = ""
			End If
		Next oControl
		
		For	Each oControl In Me._OrejaEmpleado_TabPage0.Controls
			If TypeOf oControl Is System.Windows.Forms.TextBox Then
				oControl.Text = ""
			End If
		Next oControl
		TextoNumero.Text = ""
		For	Each oControl In Me._OrejaEmpleado_TabPage1.Controls
			If TypeOf oControl Is System.Windows.Forms.TextBox Then
				oControl.Text = ""
			End If
		Next oControl
		' In the SIJP area the combo boxes are cleared instead of the text boxes.
		For	Each oControl In Me.DisenoSIJP.Controls
			If TypeOf oControl Is System.Windows.Forms.ComboBox Then
				oControl.Text = ""
			End If
		Next oControl
		
		For Each oControl In Me.DisenoConyuge.Controls
			If TypeOf oControl Is System.Windows.Forms.TextBox Then
				oControl.Text = ""
			End If
		Next 
		Me.TextoNumeroConyuge.Text = ""
	End Sub
	
	Private Sub TextoApellido_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextoApellido.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextoNombre.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TablaConceptoDisponible_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaConceptoDisponible.SelectedIndexChanged
		' SelectedIndexChanged also fires when the selection is being removed, so nothing happens
		' while no item is selected.
		If Me.TablaConceptoDisponible.SelectedItems.Count > 0 Then
			Me.TextoMulti.Text = ""
			Me.CheckDesactivado.CheckState = System.Windows.Forms.CheckState.Unchecked
			
			' Errors from here to the end of the handler are skipped; FunErrorADONET decides
			' whether to stop before the boxes are refilled.
			On Error Resume Next
			
			With Me.TablaConceptoDisponible
				' Hourly types ("FHorario", "FMHorario") are looked up by concept and by the row's
				' own category. Every other type is looked up under "Sin Categoría". Single quotes
				' are doubled for the SQL literal, so Plus 'A' becomes Plus ''A''.
				If StrComp(.SelectedItems(0).SubItems(2).Text, "FHorario") = 0 Or StrComp(.SelectedItems(0).SubItems(2).Text, "FMHorario") = 0 Then
					Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(.SelectedItems(0).SubItems(1).Text, "'", "''") & "' And Categoria = '" & Replace(Trim(.SelectedItems(0).SubItems(3).Text), "'", "''") & "'")
				Else
					Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(.SelectedItems(0).SubItems(1).Text, "'", "''") & "' And Categoria = 'Sin Categoría'")
				End If
			End With
			
			If FunErrorADONET() = True Then Exit Sub
			
			' This query replaces the TTabla rows loaded in Activated, so Rows(0) is now the
			' selected concept; the next activation reloads the full list.
			Call SubObjetoGrillaConceptoDisponible()
			DatosNoGuardadosConcepto = False
		End If
	End Sub
	
	Private Sub TablaConceptoDisponible_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoDisponible.MouseMove
		' Cleared again by the MouseMove handlers of the form, the tab control and the spouse,
		' child and registered-concept areas.
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Haciendo click derecho registra el concepto activo"
	End Sub
	
	Private Sub TablaConceptoDisponible_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoDisponible.MouseDown
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			Call BotonRegistrarConcepto_Click(Me.BotonRegistrarConcepto, New System.EventArgs())
		End If
	End Sub
	
	Private Sub TablaConceptoDisponible_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConceptoDisponible.ColumnClick
		' Clicking the sorted column again flips the order; clicking another column sorts it
		' ascending. Column 0 (Orden) is compared as numbers, so 2 comes before 10; other columns
		' are compared as text.
		If e.Column = Me.lvwColumnSorter.SortColumn Then
			If Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
				Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
			Else
				Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
			End If
		Else
			Me.lvwColumnSorter.SortColumn = e.Column
			Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
		End If
		If e.Column = 0 Then
			Me.lvwColumnSorter.DataType = "Numeric"
		Else
			Me.lvwColumnSorter.DataType = "String"
		End If
		Me.TablaConceptoDisponible.Sort()
	End Sub
	
	Private Sub TablaConceptoNuevo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConceptoNuevo.ColumnClick
		' lvwColumnSorter is shared with TablaConceptoDisponible, so a click here continues from
		' the column and order last set by either list.
		If e.Column = Me.lvwColumnSorter.SortColumn Then
			If Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
				Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
			Else
				Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
			End If
		Else
			Me.lvwColumnSorter.SortColumn = e.Column
			Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
		End If
		' Every column here is compared as text, so in Multiplicador or Valor "10" sorts before
		' "9".
		Me.lvwColumnSorter.DataType = "String"
		Me.TablaConceptoNuevo.Sort()
	End Sub
	
	Private Sub BotonValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonValidar.Click
		' Only shows the result of FnCUITValido; nothing on the form is changed.
		If FnCUITValido(Me.TextoCUIL.Text) = True Then
			MessageBox.Show("El C.U.I.L es correcto.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Information)
		Else
			MessageBox.Show("El C.U.I.L no es correcto.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If
	End Sub
	
	Private Sub BotonCategoriaRapido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCategoriaRapido.Click
		Dim DireccionForm As NCategoria = NCategoria.Instance()
		' Opens NCategoria as a child of the same MDI parent and then disables this menu item in
		' that parent.
		DireccionForm.MdiParent = CType(Me.MdiParent, LanbeRen)
		DireccionForm.Show()
		
		CType(Me.MdiParent, LanbeRen).MainMenu1.MenuItems(2).MenuItems(4).MenuItems(1).Enabled = False
	End Sub
	
	Private Sub CombinadaCentroCosto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombinadaCentroCosto.SelectedIndexChanged
		' Also raised when Activated restores the cost centre, which is why Activated puts the
		' flag back after doing so.
		DatosNoGuardados = True
	End Sub
    ''' <summary>
    ''' One handler serves all five date boxes. It runs on key-up, after the key has already changed
    ''' the text, and passes the box and its key code to Operacion.SubCondicionFecha.
    ''' </summary>
    Private Sub TextoFechas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextoIngreso.KeyUp, TextoEgreso.KeyUp, TextoNacimiento.KeyUp, TextoNacimientoConyuge.KeyUp, TextoNacimientoHijo.KeyUp
        Call Operacion.SubCondicionFecha(sender, e.KeyCode)
    End Sub
End Class
