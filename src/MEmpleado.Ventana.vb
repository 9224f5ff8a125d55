' Drives the employee maintenance window: it loads lookup tables and lists when the window is
' shown, unlinks payroll concepts from the selected employee, saves a per-employee field value and
' tracks unsaved edits. Each query goes through one of SubAbrirTablaBD to SubAbrirTablaBD7, which
' fill the shared tables TTabla to TTabla7 that later code reads by row index. A query must
' therefore run before its table is read, and a later query into the same slot replaces what was
' there. Every query that needs the employee parses the legajo back out of the CombinadaEmpleado
' text. The change handlers only raise the DatosNoGuardados flags, which Load and Activated reset.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Unlinks every concept selected in TablaConceptoActual from the current employee, deleting
	''' each matching SEmpleadosConceptos row, and then reloads the employee's data and grid.
	''' </summary>
	Private Sub BotonEliminarConcepto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminarConcepto.Click
		
		Dim I As Integer
		Dim Tabla As System.Data.DataRow
		
		' A filled TextoValorActual is taken as the sign that a concept was picked; the loop below
		' still acts on all selected rows, not only that one.
		If TextoValorActual.Text = "" Then
			MsgBox("Antes debe seleccionar un concepto.", MsgBoxStyle.Critical)
			Exit Sub
		End If
		
		Dim TablDisponible As System.Windows.Forms.ListView
		TablDisponible = Me.TablaConceptoActual
		' DefaultButton2 makes No the default answer, so pressing Enter does not delete anything.
		If MsgBox("¿Desea desenlazar el/los concepto/s seleccionado/s del" & " empleado " & StrConv(CombinadaEmpleado.Text, VbStrConv.UpperCase) & " en forma permanente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then 
			
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
			
			' From here on, errors do not stop the loop. Each step checks Err.Number instead, so
			' one failing concept is reported and the rest are still processed.
			On Error Resume Next
			
			For I = 0 To TablDisponible.SelectedItems.Count - 1
				
				' Clearing Err at the start of each pass stops an error left by the previous
				' concept from being reported against this one.
				Err.Clear()
				' The concept name in column 1 has its single quotes doubled to stay a valid SQL
				' literal. The legajo is whatever Val reads from the combo text up to the first
				' space found from position 2: for "123     Perez Juan", InStr returns 4, Left
				' gives "123 " and Val gives 123.
				Call SubAbrirTablaBD3("SELECT * FROM SEmpleadosConceptos WHERE Concepto = '" & Replace(TablDisponible.SelectedItems.Item(I).SubItems(1).Text, "'", "''") & "' AND Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ", CompareMethod.Binary))))
				' If the query itself failed, this concept is skipped and no row is touched.
				If FunErrorADONET() = False Then
					' When the query returned no rows, Rows(0) raises an error; with Resume Next
					' active it only sets Err, which the next check reports as a missing record.
					Tabla = TTabla3.Rows(0)
					
					If Err.Number <> 0 Then
						MsgBox("El registro no puede ser modificado ya que no existe.", MsgBoxStyle.Critical)
					Else
						' Delete only marks the row. The adapter Update sends the DELETE to the
						' database, and AcceptChanges then clears the pending state in the local
						' table.
						Tabla.Delete()
						BDTabla3.Update(TTabla3)
						TTabla3.AcceptChanges()
						If Err.Number <> 0 Then MsgBox("No es posible desenlazar el concepto " & UCase(TablDisponible.SelectedItems.Item(I).SubItems(1).Text) & ".   Error : " & Err.Description, MsgBoxStyle.Critical)
					End If
				End If
			Next I
			' After the loop, the employee row goes back into slot 1 and the employee's concepts
			' into slot 2, ordered as the grid expects. SubActualizarGrilla then rebuilds the
			' visible lists from them.
			Call SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ", CompareMethod.Binary))))) 
			Call SubAbrirTablaBD2("SELECT * FROM SEmpleadosConceptos WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ", CompareMethod.Binary))) & " ORDER BY Orden, Concepto") 
			Call SubActualizarGrilla()
			On Error GoTo 0
			
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		End If 
		TablDisponible = Nothing
		
	End Sub
	
	''' <summary>
	''' Writes the value typed for the field selected in TablaCampo into SEmpleadosCampoSIJP for the
	''' current employee, and mirrors it into the list row when the save succeeds.
	''' </summary>
	Private Sub BotonRegistrarCampo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarCampo.Click
		
		Dim Tabla As System.Data.DataRow
		
		If CombinadaEmpleado.Text = "" Then
			MsgBox("Antes debe seleccionar un Empleado.", MsgBoxStyle.Critical)
			Exit Sub
		End If
		
		' Resume Next stays active for the whole method. A missing list selection or an empty
		' result therefore shows up only as a non-zero Err.Number further down.
		On Error Resume Next
		
		' The field name comes from column 0 of the first selected row, and the legajo is parsed
		' from the employee combo as in the other queries.
		Call SubAbrirTablaBD("SELECT  Legajo, NombreCampo, Expresion, Valor FROM SEmpleadosCampoSIJP WHERE NombreCampo = '" & Replace(TablaCampo.SelectedItems.Item(0).SubItems(0).Text, "'", "''") & "' AND Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ", CompareMethod.Binary)))))
		
		If FunErrorADONET() Then Exit Sub
		
		
		' This raises an error when no SEmpleadosCampoSIJP row exists for this field and employee,
		' and that error leads to the "no existe" message below.
		Tabla = TTabla.Rows(0)
		
		If Err.Number = 0 Then
			' Column 1 holds the field's expression type. The literal "Númerico" selects the
			' numeric text box, and any other value selects the alphanumeric one.
			If TablaCampo.SelectedItems.Item(0).SubItems(1).Text = "Númerico" Then
				Tabla.Item("Valor") = TextoValorNumerico.Text
			Else
				Tabla.Item("Valor") = TextoValorAlfanumerico.Text
			End If
			' Assigning text to the Valor column can fail if the column's type rejects it; that
			' case is reported here without calling Update.
			If Err.Number = 0 Then
				BDTabla.Update(TTabla)
				TTabla.AcceptChanges()
				If 	Err.Number <> 0 Then
					MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
				Else
					' The unsaved-field flag is cleared, and the list is updated, only after
					' Update and AcceptChanges both succeeded, so the list never shows a value the
					' database refused.
					DatosNoGuardadosCampo = False
					With TablaCampo
						If .SelectedItems.Item(0).SubItems(1).Text = "Númerico" Then
							.SelectedItems.Item(0).SubItems(2).Text = TextoValorNumerico.Text
						Else
							.SelectedItems.Item(0).SubItems(2).Text = TextoValorAlfanumerico.Text
						End If
					End With
				End If
			Else
				MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
			End If
		Else
			MsgBox("El registro no puede ser modificado ya que no existe.", MsgBoxStyle.Critical)
		End If
		On Error Resume Next
		
	End Sub
	
	''' <summary>
	''' Changing any of these combos only marks the employee data as unsaved; nothing is written
	''' until the user registers.
	''' </summary>
	Private Sub CombinadaOSocial_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaOSocial.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaSituacion_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaSituacion.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaTurno_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaTurno.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaZona_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaZona.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	''' <summary>
	''' Runs each time the window gains focus. It reloads all lookup tables and rebuilds the lists
	''' while keeping the employee, category and cost centre that were showing.
	''' </summary>
	Private Sub MEmpleado_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
		Dim Tabla As System.Data.DataRow
		Dim TablaConcepto As System.Data.DataRow
		Dim Primero As Integer
		Dim Ultimo As Integer
		Dim ListaConcepto As System.Windows.Forms.ListView
		Dim Actual As String
		Dim ActualCategoria As String
		Dim ActualCentroCosto As String
		
		' Another part of the program can set CancelarOperacion to skip exactly one reload; the
		' flag is cleared here so that the next activation reloads as usual.
		If CancelarOperacion = True Then
			CancelarOperacion = False
			Exit Sub
		End If
		
		Primero = 1
		
		On Error Resume Next
		
		' These seven queries fill slots 1 to 7: employees, concept catalogue, categories,
		' children, employee concepts, document types and cost centres. One error check after all
		' of them covers the batch.
		Call SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")
		Call SubAbrirTablaBD2("SELECT Orden, Concepto, Tipo, Categoria, Valor, Multiplicador, Alternativo FROM SConceptos ORDER BY Orden, Concepto")
		Call SubAbrirTablaBD3("SELECT * FROM SCategoria ORDER BY Categoria")
		Call SubAbrirTablaBD4("SELECT * FROM SHijos ORDER BY ApellidoNombreHijo")
		Call SubAbrirTablaBD5("SELECT * FROM SEmpleadosConceptos ORDER BY Concepto")
		Call SubAbrirTablaBD6("SELECT * FROM Documentacion ORDER BY TipoDocumento")
		Call SubAbrirTablaBD7("SELECT * FROM SCentroCosto ORDER BY CentroCosto")
		
		If FunErrorADONET() Then Exit Sub
		
		On Error GoTo 0
		
		Call SubLimpiarTexto()
		
		CombinadaSituacion.Text = ""
		CombinadaCondicion.Text = ""
		CombinadaActividad.Text = ""
		CombinadaZona.Text = ""
		CombinadaContratacion.Text = ""
		CombinadaOSocial.Text = ""
		TablaHijo.Items.Clear()
		TablaConceptoDisponible.Items.Clear()
		TablaConceptoActual.Items.Clear()
		TablaCampo.Items.Clear()
		
		' The first four rows of Documentacion, in TipoDocumento order, label the four
		' document-type options shared by the employee, spouse and child option groups; row 4
		' labels the CUIL field. At least five rows are needed here, because Resume Next is no
		' longer active.
		For Numero = 0 To 3
			Tabla = TTabla6.Rows(Numero)
			OpcionEmpleado.Item(Numero).Text = Tabla.Item("NombreDocumento").ToString
			OpcionConyuge.Item(Numero).Text = Tabla.Item("NombreDocumento").ToString
			OpcionHijo.Item(Numero).Text = Tabla.Item("NombreDocumento").ToString
		Next Numero 
		
		Tabla = TTabla6.Rows(4)
		EtiquetaCUIL.Text = Tabla.Item("NombreDocumento").ToString
		
		
		' The current texts are saved before the combos are cleared, so they can be put back at
		' the end of the method.
		Actual = CombinadaEmpleado.Text
		CombinadaEmpleado.Items.Clear()
		
		For Ciclo = 0 To TTabla.Rows.Count - 1
			Tabla = TTabla.Rows(Ciclo)
			
			' This format (legajo, five spaces, surname and name) is what every query's legajo
			' parsing depends on: the first space after the number ends the value that Val reads.
			CombinadaEmpleado.Items.Add(Tabla.Item("Legajo").ToString & "     " & Tabla.Item("Apellido").ToString & " " & Tabla.Item("Nombre").ToString)
		Next 

		ActualCategoria = CombinadaCategoria.Text
		
		CombinadaCategoria.Items.Clear()
		For Ciclo = 0 To TTabla3.Rows.Count - 1
			Tabla = TTabla3.Rows(Ciclo)
			' The "Sin Categoría" placeholder is never offered as a category choice.
			If Tabla.Item("Categoria").ToString <> "Sin Categoría" Then
				CombinadaCategoria.Items.Add(Tabla.Item("Categoria").ToString)
			End If
		Next 
		
		ActualCentroCosto = CombinadaCentroCosto.Text
		
		CombinadaCentroCosto.Items.Clear()
		For Ciclo = 0 To TTabla7.Rows.Count - 1
			Tabla = TTabla7.Rows(Ciclo)
			CombinadaCentroCosto.Items.Add(Tabla.Item("CentroCosto").ToString)
		Next 
		
		TablaConceptoDisponible.Items.Clear()
		' The sorter is detached while the list is filled. With a sorter attached, an added item
		' could be sorted away from index Ultimo + 1, and the SubItems calls would then change the
		' wrong row. The sorter is attached again once the list is full.
		TablaConceptoDisponible.ListViewItemSorter = Nothing
		ListaConcepto = TablaConceptoDisponible
		
		For Ciclo = 0 To TTabla2.Rows.Count - 1
			With ListaConcepto
				Tabla = TTabla2.Rows(Ciclo)
				
				' Ultimo is the index of the current last item (-1 when the list is empty). The
				' new item lands at Ultimo + 1 and also gets Ultimo as its image index.
				Ultimo = .Items.Count - 1
				.Items.Add(Tabla.Item("Orden").ToString, Ultimo)
				.Items(Ultimo + 1).SubItems.Add(Tabla.Item("Concepto").ToString)
				' Two-letter type codes are shown under longer labels. An unlisted code adds no
				' Tipo subitem, so that row's category would appear in the Tipo column.
				Select Case Tabla.Item("Tipo").ToString
					Case "FH"
						.Items(Ultimo + 1).SubItems.Add("FHorario")
					Case "FF"
						.Items(Ultimo + 1).SubItems.Add("FFijo")
					Case "FM"
						.Items(Ultimo + 1).SubItems.Add("FMHorario")
					Case "FA"
						.Items(Ultimo + 1).SubItems.Add("FAdicional")
					Case "FI"
						.Items(Ultimo + 1).SubItems.Add("FInvisible")
					Case "FD"
						.Items(Ultimo + 1).SubItems.Add("FDeductivo")
				End Select
				
				
				If Tabla.Item("Categoria").ToString <> "Sin Categoría" Then
					.Items(Ultimo + 1).SubItems.Add(" " & Tabla.Item("Categoria").ToString)
				Else
					.Items(Ultimo + 1).SubItems.Add(" Sin Categoría")
				End If
				Primero = Primero + 1
			End With 
		Next 
		TablaConceptoDisponible.ListViewItemSorter = lvwColumnSorter
		
		TextoMulti.Text = ""
		
		On Error Resume Next
		
		' The first catalogue concept fills the detail fields. If the catalogue is empty, Rows(0)
		' only sets Err and the fields are left blank.
		TablaConcepto = TTabla2.Rows(0)
		
		If Err.Number = 0 Then
			TextoOrdenConcepto.Text = TablaConcepto.Item("Orden").ToString
			TextoValor.Text = TablaConcepto.Item("Valor").ToString
			TextoMulti.Text = "" & TablaConcepto.Item("Multiplicador").ToString
			
			' CBool parses the text of the Alternativo field, for example "True" or "False".
			If CBool(TablaConcepto.Item("Alternativo").ToString) Then
				CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
		End If
		On Error GoTo 0
		
		' The formula button and the multiplier field start disabled and are enabled only when the
		' first concept's type is "FM". With an empty catalogue, the Tipo read fails quietly and
		' they stay disabled.
		BotonFormula.Item(0).Enabled = False
		
		TextoMulti.Enabled = False
		EtiquetaMultiplicador.Enabled = False
		
		On Error Resume Next
		
		If TablaConcepto.Item("Tipo").ToString = "FM" Then
			BotonFormula.Item(0).Enabled = True
			TextoMulti.Enabled = True
			EtiquetaMultiplicador.Enabled = True
		End If
		On Error GoTo 0
		
		ListaConcepto = Nothing
		' All unsaved-data flags are reset, because the controls now show freshly loaded data.
		DatosNoGuardados = False
		DatosNoGuardadosHijo = False
		DatosNoGuardadosConcepto = False
		DatosNoGuardadosCampo = False
		DatosNoGuardadosModifConcepto = False
		
		If Actual <> "" Then
			On Error Resume Next
			CombinadaEmpleado.Text = Actual
			On Error GoTo 0
		End If
			
		If ActualCategoria <> "" Then
			On Error Resume Next
			CombinadaCategoria.Text = ActualCategoria
			On Error GoTo 0
			' The flag is cleared again after each restore, so putting back the earlier category
			' or cost centre does not count as a user edit.
			DatosNoGuardados = False
		End If
		If ActualCentroCosto <> "" Then
			
			On Error Resume Next
			CombinadaCentroCosto.Text = ActualCentroCosto
			On Error GoTo 0
			
			DatosNoGuardados = False
		End If
		
	End Sub
	
	''' <summary>
	''' Sets up the window once: it sizes the form, assigns button icons, defines the list columns
	''' and fills the fixed SIJP code combos.
	''' </summary>
	Private Sub MEmpleado_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        
		DatosNoGuardados = False
		DatosNoGuardadosHijo = False
		DatosNoGuardadosConcepto = False
		DatosNoGuardadosCampo = False
		DatosNoGuardadosModifConcepto = False
		With Me
			' On the minimum screen resolution the form is maximized. Otherwise it gets a fixed
			' size given in twips and converted to pixels with the VB6 compatibility helpers.
			If ResolucionMinima = True Then
				.WindowState = System.Windows.Forms.FormWindowState.Maximized
			Else
				.Height = VB6.TwipsToPixelsY(8490)
				.Width = VB6.TwipsToPixelsX(11760)
				.Top = VB6.TwipsToPixelsY(10)
			End If
		End With
		Call SubIconSalir(Image2)
		Call SubIconRegistrar(Image1)
		Call SubIconRegistrar(Image3)
		Call SubIconRegistrar(Image4)
		Call SubIconRegistrar(Image5)
		Call SubIconRegistrar(Image8)
		Call SubIconEliminar(Image7)
		Call SubIconEliminar(Image6)
		
		With TablaHijo
			.FullRowSelect = True
			With .Columns
				.Add("Nombre", 200, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Tipo", 50, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Documento", 85, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Nacimiento", 85, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Observaciones", 200, System.Windows.Forms.HorizontalAlignment.Left)
			End With 
		End With 
		
		With TablaCampo
			.FullRowSelect = True
			With .Columns
				.Add("Campo", 200, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Expresión", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Valor", 200, System.Windows.Forms.HorizontalAlignment.Right)
			End With 
		End With 
		
		With TablaConceptoDisponible
			.FullRowSelect = True
			With .Columns
				.Add("Orden", 50, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Concepto", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Tipo", 100, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Categoría", 150, System.Windows.Forms.HorizontalAlignment.Right)
			End With 
		End With 
		
		' The column order here matches the indexes other code uses, for example the concept name
		' read from SubItems(1) when unlinking.
		With TablaConceptoActual
			.FullRowSelect = True
			With .Columns
				.Add("Orden", 60, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Concepto", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Tipo", 100, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Multiplicador", 200, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Valor", 200, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Alter.", 50, System.Windows.Forms.HorizontalAlignment.Right)
				.Add("Desac.", 50, System.Windows.Forms.HorizontalAlignment.Right)
			End With 
		End With 
		
		' Each call fills the given combo with the SIJP codes of the named group.
		Call SubCombinadaSIJP("Zona", CombinadaZona)
		Call SubCombinadaSIJP("Condicion", CombinadaCondicion)
		Call SubCombinadaSIJP("Actividad", CombinadaActividad)
		Call SubCombinadaSIJP("Situacion", CombinadaSituacion)
		Call SubCombinadaSIJP("Contratacion", CombinadaContratacion)
		Call SubCombinadaSIJP("OSocial", CombinadaOSocial)
		Call SubCombinadaSIJP("Provincia", CombinadaProvincia)
		
	End Sub
	
	Private Sub MEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		' Moving the mouse over the form clears the first panel of the main window's status bar.
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub OpcionConyuge_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionConyuge.CheckedChanged
		' These handlers act only for the option being checked, because CheckedChanged also fires
		' for the option being unchecked.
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
			' Control is the system button face colour. It
			' greys the pension-fund field while it is off, and the field is emptied.
			TextoAFJP.BackColor = System.Drawing.SystemColors.Control
			TextoAFJP.Enabled = False
			TextoAFJP.Text = ""
			EtiquetaAFJP.Enabled = False
			DatosNoGuardados = True
		End If
	End Sub
	
	Private Sub OpcionHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionHijo.CheckedChanged
		If eventSender.Checked Then
			Dim Index As Short = OpcionHijo.GetIndex(eventSender)
			' Child options raise their own flag, so changes to a child are tracked apart from the
			' employee record.
			DatosNoGuardadosHijo = True
		End If
	End Sub
	
	''' <summary>
	''' Switching between daily and monthly pay rebuilds the remuneration combo from the employee's
	''' concepts, reloaded into slot 2.
	''' </summary>
	Private Sub OpcionJornal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionJornal.CheckedChanged
		If eventSender.Checked Then
			
			DatosNoGuardados = True
			
			Dim tttTabla As System.Data.DataRow
			Dim Remuneracion As String
			
			
			On Error Resume Next
			
			Call SubAbrirTablaBD2("SELECT  Orden, Legajo, Concepto, Tipo, Categoria, Valor, Multiplicador, Alternativo, Desactivado FROM SEmpleadosConceptos WHERE Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ", CompareMethod.Binary)))) & " ORDER BY Orden, Concepto")
			
			If FunErrorADONET() Then Exit Sub
			
			' The code is decided from OpcionJornal in both handlers, so the daily and the monthly
			' handler each pass "JOR" when daily is checked and "MEN" otherwise.
			If OpcionJornal.Checked = True Then
				Remuneracion = "JOR"
			Else
				Remuneracion = "MEN"
			End If
			
			CombinadaRemuneracionAsignada.Items.Clear()
			
			' SubCargaCombinadaRemuneracion is given each concept row together with the pay code;
			' the combo was emptied beforehand, so no entry is repeated.
			For Ciclo = 0 To TTabla2.Rows.Count - 1
				tttTabla = TTabla2.Rows(Ciclo)
				Call SubCargaCombinadaRemuneracion(Remuneracion, tttTabla)
			Next 
			
			On Error GoTo 0
			
		End If
	End Sub
	
	''' <summary>
	''' Same rebuild as the daily-pay handler, run when the monthly option becomes the checked one.
	''' </summary>
	Private Sub OpcionMensual_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionMensual.CheckedChanged
		If eventSender.Checked Then
			
			DatosNoGuardados = True
			
			Dim tttTabla As System.Data.DataRow
			Dim Remuneracion As String
			
			
			On Error Resume Next
			
			Call SubAbrirTablaBD2("SELECT  Orden, Legajo, Concepto, Tipo, Categoria, Valor, Multiplicador, Alternativo, Desactivado FROM SEmpleadosConceptos WHERE Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ", CompareMethod.Binary)))) & " ORDER BY Orden, Concepto")

			If FunErrorADONET() Then Exit Sub

			If OpcionJornal.Checked = True Then
				Remuneracion = "JOR"
			Else
				Remuneracion = "MEN"
			End If
			
			CombinadaRemuneracionAsignada.Items.Clear()
			
			For Ciclo = 0 To TTabla2.Rows.Count - 1
				tttTabla = TTabla2.Rows(Ciclo)
				Call SubCargaCombinadaRemuneracion(Remuneracion, tttTabla)
			Next 
			
			On Error GoTo 0
		End If
	End Sub
	
	Private Sub OpcionPrivada_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionPrivada.CheckedChanged
		If eventSender.Checked Then
			DatosNoGuardados = True
			' Window is the system window background, restoring the field as editable.
			TextoAFJP.BackColor = System.Drawing.SystemColors.Window
			TextoAFJP.Enabled = True
			EtiquetaAFJP.Enabled = True
			DatosNoGuardados = True
		End If
	End Sub
	
	''' <summary>
	''' Moving over the employee tab clears the status-bar text, as the form's own mouse handler
	''' does.
	''' </summary>
	Private Sub OrejaEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles OrejaEmpleado.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
End Class
