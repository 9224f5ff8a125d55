' Provides an MDI child window for viewing, editing and deleting the rows of the SConceptos table.
' Each row appears in CombinadaConcepto as a colon-separated key: "FHorario:" or "FMHorario:"
' followed by category and name, or another prefix followed by the name alone. Choosing an entry
' parses that key, queries the matching row into TTabla and fills the editor. BotonRegistrar
' writes the editor back through BDTabla, and BotonEliminar deletes the row. DatosNoGuardados is
' set by the edit handlers and cleared after each load, save or delete, and it drives the save
' prompts on switching concepts and on closing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class MConcepto
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Holds the shared instance that DefInstance hands out; it is replaced whenever the previous
	''' one has been disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As MConcepto
	''' <summary>
	''' True only while DefInstance is running the constructor, so the new form registers itself as
	''' the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	
	''' <summary>
	''' Combo text of the last concept loaded; Activated uses it to reselect that concept after
	''' rebuilding the list.
	''' </summary>
	Dim ConceptoAnterior As String
	''' <summary>
	''' Key of the concept loaded into the editor. BotonRegistrar parses this value, not the current
	''' combo text, so the save reaches the row as it was keyed when loaded, even after the name box
	''' is changed.
	''' </summary>
	Dim ConceptoSeleccionado As String
	''' <summary>
	''' Dirty flag: set by edit and checkbox handlers, cleared at the end of load, save, delete and
	''' activation.
	''' </summary>
	Dim DatosNoGuardados As Boolean
	
	''' <summary>
	''' The instance built by DefInstance becomes the default instance. The form attaches as an MDI
	''' child of LanbeRen.DefInstance and shows itself, so creating it also displays it.
	''' </summary>
	Public Sub New()
		MyBase.New()
		' Only the first instance can become the default; later instances leave the field
		' unchanged.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' If the entry point cannot be inspected, the error is swallowed and this instance
				' is simply not made the default.
				Try
					'Para el formulario de inicio, la primera instancia creada es la instancia predeterminada.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'Llamada necesaria para el Diseñador de Windows Forms.
		InitializeComponent()
		'Este formulario es un formulario secundario MDI.
		Me.MdiParent = LanbeRen.DefInstance
		' The MDI parent is shown first so the child has a visible container when it shows itself
		' on the next line.
		LanbeRen.DefInstance.Show()
		Me.Show()
	End Sub
	
	Public Shared Property DefInstance() As MConcepto
		Get
			' A closed form is disposed, so the next access after the user closes the window
			' builds a fresh form, which also displays it because the constructor calls Show.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MConcepto()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As MConcepto)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Doubles every single quote so the value can sit inside a quoted SQL literal, e.g. a'b
	''' becomes a''b.
	''' </summary>
	Private Function FunTextoSQL(ByVal Texto As String) As String
		FunTextoSQL = Replace(Texto, "'", "''")
	End Function
	
	''' <summary>
	''' Confirms, finds the row by parsing the combo key, deletes it through the adapter, removes
	''' the combo entry and resets the editor.
	''' </summary>
	Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
		Dim Registro As DataRow
		
		' 36 is MsgBoxStyle.Question (32) plus YesNo (4), so any answer but Yes cancels.
		If MsgBox("¿Desea eliminar el concepto " & StrConv(CombinadaConcepto.Text, VbStrConv.ProperCase) & " en forma permanente?", 36) <> MsgBoxResult.Yes Then Exit Sub
		
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		' From here, failures do not raise; the following Err.Number checks decide which message
		' to show.
		On Error Resume Next
		
		' Worked example: "FHorario:Cat A:Horas" has its first colon at 9, so Left(...,8) gives
		' "FHorario"; the second colon is at 15, Mid(text,10,5) gives "Cat A" and Right(text,5)
		' gives "Horas". For "FFijo:Sueldo" the colon is at 6 and Right(text,6) gives "Sueldo",
		' with the category fixed to 'Sin Categoría'. Colons past the second one stay part of the
		' name.
		If VB.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1) = "FHorario" Or VB.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1) = "FMHorario" Then
			Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & FunTextoSQL(VB.Right(CombinadaConcepto.Text, Len(CombinadaConcepto.Text) - InStr(InStr(CombinadaConcepto.Text, ":") + 1, CombinadaConcepto.Text, ":"))) & "' And Categoria = '" & FunTextoSQL(Mid(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") + 1, InStr(InStr(CombinadaConcepto.Text, ":") + 1, CombinadaConcepto.Text, ":") - InStr(CombinadaConcepto.Text, ":") - 1)) & "'")
		Else
			Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & FunTextoSQL(VB.Right(CombinadaConcepto.Text, Len(CombinadaConcepto.Text) - InStr(CombinadaConcepto.Text, ":"))) & "' And Categoria = 'Sin Categoría'")
		End If
		
		' Leaves the handler as soon as FunErrorADONET reports a failed query.
		If FunErrorADONET Then Exit Sub
		
		' Rows(0) raises when the query returned nothing; under Resume Next that only sets Err,
		' which the next check reports as a missing record.
		Registro = TTabla.Rows(0)
		
		If Err.Number <> 0 Then
			MsgBox("El registro no puede ser modificado ya que no existe.", MsgBoxStyle.Critical)
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		Else
			' Delete only marks the row. Update sends the deletion through BDTabla, and
			' AcceptChanges then settles the local table. An error from Update, such as the row
			' still being referenced, is caught below.
			Registro.Delete()
			BDTabla.Update(TTabla)
			TTabla.AcceptChanges()
			If Err.Number <> 0 Then
				MsgBox("No es posible eliminar el concepto seleccionado. Recuerde que para poder eliminar un Concepto, no debe ser usado por ningún Empleado.   Error : " & Err.Description, MsgBoxStyle.Critical)
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			' Removing the entry at the current index keeps the combo consistent without reloading
			' the table.
			CombinadaConcepto.Items.RemoveAt(CombinadaConcepto.SelectedIndex)
			
			Call SubLimpiarTexto()
			CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
			BotonEliminar.Enabled = False
			BotonRegistrar.Enabled = False
			' SubVariablesFormula is rerun on ListaConcepto after every change to the concept
			' table, as also done after saving and on activation.
			Call SubVariablesFormula(ListaConcepto)
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			DatosNoGuardados = False
		End If
		On Error GoTo 0
	End Sub
	
	''' <summary>
	''' Validates the inputs, locates the loaded row by ConceptoSeleccionado and passes the
	''' expressions through SubComputoFormula. It then copies the editor into the row and saves it
	''' through BDTabla. For general concepts it also calls SubConceptoAutomatico, and it rebuilds
	''' the combo when the name changed.
	''' </summary>
	Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
		Dim Registro As DataRow
		Dim RDatos As DataRow
		Dim tipo As String
		Dim Nombre As String
		Dim Fijo As Boolean
		Dim Orden As Short
		Dim Exp As String
		Dim Formula As System.Windows.Forms.TextBox
		Dim TextoFormula As String
		Dim EstaModificado As Boolean
		
		' Checked before the wait cursor is set, so an early exit needs no cursor reset.
		If TextoNombreFormula.Text = "" Or TextoOrden.Text = "" Then
			MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
			Exit Sub
		End If
		
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		EstaModificado = False
		On Error Resume Next
		
		' The first Empresa row, loaded into TTabla2, supplies the Empleador value copied into the
		' concept row.
		Call SubAbrirTablaBD2("SELECT * FROM Empresa")
		' The key is parsed as in BotonEliminar. EstaModificado becomes True when the name box
		' differs from the name in the key, which forces the combo to be rebuilt after saving.
		If VB.Left(ConceptoSeleccionado, InStr(ConceptoSeleccionado, ":") - 1) = "FHorario" Or VB.Left(ConceptoSeleccionado, InStr(ConceptoSeleccionado, ":") - 1) = "FMHorario" Then
			Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & FunTextoSQL(VB.Right(ConceptoSeleccionado, Len(ConceptoSeleccionado) - InStr(InStr(ConceptoSeleccionado, ":") + 1, ConceptoSeleccionado, ":"))) & "' And Categoria = '" & FunTextoSQL(Mid(ConceptoSeleccionado, InStr(ConceptoSeleccionado, ":") + 1, InStr(InStr(ConceptoSeleccionado, ":") + 1, ConceptoSeleccionado, ":") - InStr(ConceptoSeleccionado, ":") - 1)) & "'")
			If VB.Right(ConceptoSeleccionado, Len(ConceptoSeleccionado) - InStr(InStr(ConceptoSeleccionado, ":") + 1, ConceptoSeleccionado, ":")) <> TextoNombreFormula.Text Then EstaModificado = True
		Else
			Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & FunTextoSQL(VB.Right(ConceptoSeleccionado, Len(ConceptoSeleccionado) - InStr(ConceptoSeleccionado, ":"))) & "' And Categoria = 'Sin Categoría'")
			If VB.Right(ConceptoSeleccionado, Len(ConceptoSeleccionado) - InStr(ConceptoSeleccionado, ":")) <> TextoNombreFormula.Text Then EstaModificado = True
		End If
		
		If FunErrorADONET Then Exit Sub
		
		' A multiplier expression is required only when the FMHorario option is chosen.
		If TextoExpresionFormula.Text = "" Or (OpcionFMHorario.Checked And TextoMultiFormula.Text = "") Then
			MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		Formula = TextoExpresionFormula
		TextoFormula = TextoExpresionFormula.Text
		' The text goes through SubComputoFormula and whatever that routine leaves in TextoFormula
		' replaces the box contents.
		Call SubComputoFormula(TextoFormula, ListaConcepto)
		Formula.Text = TextoFormula
		
		If OpcionFMHorario.Checked Then
			Formula = TextoMultiFormula
			TextoFormula = TextoMultiFormula.Text
			Call SubComputoFormula(TextoFormula, ListaConcepto)
			Formula.Text = TextoFormula
		End If
		
		' Cancelar is examined only after both expressions are processed; when set, it is reset
		' and nothing is written.
		If Cancelar Then
			Cancelar = False
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		' Case-insensitive comparison against the reserved name.
		If TextoNombreFormula.Text.ToLower = "Ajuste redondeo".ToLower Then
			MsgBox("El nombre de concepto ""Ajuste redondeo"" no puede ser usado, ya que lo usa el sistema.", MsgBoxStyle.Critical)
			On Error GoTo 0
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		' Error trapping is re-enabled because the reserved-name branch above turned it off before
		' exiting.
		On Error Resume Next
		' Either table being empty sets Err here, and the record is reported as missing.
		Registro = TTabla.Rows(0)
		RDatos = TTabla2.Rows(0)
		If Err.Number <> 0 Then
			MsgBox("El registro no puede ser modificado ya que no existe.", MsgBoxStyle.Critical)
		Else
			Registro.Item("Empleador") = RDatos.Item("Empleador").ToString
			Registro.Item("Concepto") = TextoNombreFormula.Text
			If TextoOrden.Text <> "" Then Registro.Item("Orden") = TextoOrden.Text
			' The first checked option sets Tipo; if none is checked, the stored type is kept.
			If OpcionFMHorario.Checked Then
				Registro.Item("Tipo") = "FM"
			ElseIf OpcionFHorario.Checked Then 
				Registro.Item("Tipo") = "FH"
			ElseIf OpcionFFijo.Checked Then 
				Registro.Item("Tipo") = "FF"
			ElseIf OpcionFAdicional.Checked Then 
				Registro.Item("Tipo") = "FA"
			ElseIf OpcionFInvisible.Checked Then 
				Registro.Item("Tipo") = "FI"
			ElseIf OpcionFDeduccion.Checked Then 
				Registro.Item("Tipo") = "FD"
			End If
			Registro.Item("Valor") = TextoExpresionFormula.Text
			' Cleared first and refilled only for FM, so a concept moved away from FM loses its
			' old multiplier.
			Registro.Item("Multiplicador") = ""
			If Registro.Item("Tipo").ToString = "FM" Then Registro.Item("Multiplicador") = TextoMultiFormula.Text
			' The checkbox states stored here are read back with CBool when the concept is loaded
			' again.
			Registro.Item("Alternativo") = CheckAlternativo.CheckState
			Registro.Item("General") = CheckGeneralFormula.CheckState
			Registro.Item("Observacion") = TextoFormulaObservacion.Text
			' A single check after all assignments catches any column conversion failure, such as
			' a non-numeric Orden.
			If Err.Number <> 0 Then
				MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
			Else
				BDTabla.Update(TTabla)
				TTabla.AcceptChanges()
				If Err.Number <> 0 Then
					MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
				Else
					' Runs only for a general concept of type FF, FA, FI or FD. In every branch
					' the positional arguments are type code, name, expression, Fijo and Orden,
					' though the FA, FI and FD branches reuse Exp for the code and tipo for the
					' expression. The values are copied back into the controls afterwards, so
					' changes the routine makes to them show in the editor.
					If CheckGeneralFormula.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
						If OpcionFFijo.Checked Then
							tipo = "FF"
							Nombre = TextoNombreFormula.Text
							Exp = TextoExpresionFormula.Text
							Fijo = CheckAlternativo.CheckState
							' TextoOrden is known to be non-empty from the first check.
							Orden = CInt(TextoOrden.Text)
							Call SubConceptoAutomatico(tipo, Nombre, Exp, Fijo, Orden)
							CheckAlternativo.CheckState = Fijo
							TextoExpresionFormula.Text = Exp
							TextoNombreFormula.Text = Nombre
						ElseIf OpcionFAdicional.Checked Then 
							Exp = "FA"
							Nombre = TextoNombreFormula.Text
							tipo = TextoExpresionFormula.Text
							Fijo = CheckAlternativo.CheckState
							Orden = CInt(TextoOrden.Text)
							Call SubConceptoAutomatico(Exp, Nombre, tipo, Fijo, Orden)
							CheckAlternativo.CheckState = Fijo
							TextoExpresionFormula.Text = tipo
							TextoNombreFormula.Text = Nombre
						ElseIf OpcionFInvisible.Checked Then 
							Exp = "FI"
							Nombre = TextoNombreFormula.Text
							tipo = TextoExpresionFormula.Text
							Fijo = CheckAlternativo.CheckState
							Orden = CInt(TextoOrden.Text)
							Call SubConceptoAutomatico(Exp, Nombre, tipo, Fijo, Orden)
							CheckAlternativo.CheckState = Fijo
							TextoExpresionFormula.Text = tipo
							TextoNombreFormula.Text = Nombre
						ElseIf OpcionFDeduccion.Checked Then 
							Exp = "FD"
							Nombre = TextoNombreFormula.Text
							tipo = TextoExpresionFormula.Text
							Fijo = CheckAlternativo.CheckState
							Orden = CInt(TextoOrden.Text)
							Call SubConceptoAutomatico(Exp, Nombre, tipo, Fijo, Orden)
							CheckAlternativo.CheckState = Fijo
							TextoExpresionFormula.Text = tipo
							TextoNombreFormula.Text = Nombre
						End If
					End If
					Call SubVariablesFormula(ListaConcepto)
					MsgBox("Las modificaciones del concepto fueron registradas.", MsgBoxStyle.Information)
					' A renamed concept, or the BorrarDatoNuevoRegistro flag, reloads all of
					' SConceptos into TTabla3, rebuilds the combo and clears the editor.
					If BorrarDatoNuevoRegistro Or EstaModificado Then
						Call SubAbrirTablaBD3("SELECT * FROM SConceptos")
						If FunErrorADONET Then Exit Sub
						Call SubDatosCombinadaConcepto(TTabla3)
						Call SubLimpiarTexto()
						Call SubVariablesFormula(ListaConcepto)
					End If
					' Cleared only on a successful save, so a failed save still triggers later
					' prompts.
					DatosNoGuardados = False
				End If
			End If
		End If
		On Error GoTo 0
		' The wait cursor set at the start is restored here on every path that reaches the end.
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Puts a hint in the first panel of the main window's status bar while the pointer is over the
	''' button.
	''' </summary>
	Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Same status-bar hint pattern as above, for the exit button.
	''' </summary>
	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub
	
	''' <summary>
	''' Fires for programmatic changes too, such as the resets in the load routines, which is why
	''' those routines clear the flag at their end.
	''' </summary>
	Private Sub CheckAlternativo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckAlternativo.CheckStateChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CheckGeneralFormula_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckGeneralFormula.CheckStateChanged
		DatosNoGuardados = True
	End Sub
	
	''' <summary>
	''' Unchecks all six type options so none is left over from the previous concept before the
	''' matching one is checked.
	''' </summary>
	Private Sub SubBorrarOpcion()

		OpcionFFijo.Checked = False
		OpcionFHorario.Checked = False
		OpcionFMHorario.Checked = False
		OpcionFAdicional.Checked = False
		OpcionFDeduccion.Checked = False
		OpcionFInvisible.Checked = False

	End Sub
	
	''' <summary>
	''' Loads the chosen concept into the editor. When there are pending edits and the user accepts,
	''' BotonRegistrar runs first. ConceptoSeleccionado still holds the previous key at that point,
	''' so those edits are saved to the previous concept before the editor is overwritten.
	''' </summary>
	Private Sub CombinadaConcepto_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaConcepto.SelectedIndexChanged
		Dim Registro As DataRow
		Dim TextoCombinada As String
		
		If CombinadaConcepto.Text = "" Then Exit Sub
		If DatosNoGuardados Then
			If MsgBox("Existen datos anteriores no guardados. ¿Desea guardarlos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
				Call BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
			End If
		End If
		
		' Error trapping covers only the query; from the next GoTo 0 onward errors raise normally.
		On Error Resume Next
		
		If VB.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1) = "FHorario" Or VB.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1) = "FMHorario" Then
			Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & FunTextoSQL(VB.Right(CombinadaConcepto.Text, Len(CombinadaConcepto.Text) - InStr(InStr(CombinadaConcepto.Text, ":") + 1, CombinadaConcepto.Text, ":"))) & "' And Categoria = '" & FunTextoSQL(Mid(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") + 1, InStr(InStr(CombinadaConcepto.Text, ":") + 1, CombinadaConcepto.Text, ":") - InStr(CombinadaConcepto.Text, ":") - 1)) & "'")
		Else
			Call SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & FunTextoSQL(VB.Right(CombinadaConcepto.Text, Len(CombinadaConcepto.Text) - InStr(CombinadaConcepto.Text, ":"))) & "' And Categoria = 'Sin Categoría'")
		End If
		
		On Error GoTo 0
		
		' Clearing the editor fires the change handlers, which set DatosNoGuardados; it is reset
		' further down.
		Call SubLimpiarTexto()
		
		CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
		CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
		Call SubBorrarOpcion()
		
		Registro = TTabla.Rows(0)
		
		TextoCombinada = VB.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1)
		' SubActivarDesactivarControl takes (Multi, Categoria, General). FMHorario enables the
		' multiplier and category, FHorario only the category, and the other kinds only the
		' General checkbox, whose stored value is read only for those kinds.
		Select Case TextoCombinada
			Case "FHorario"
				Call SubActivarDesactivarControl(False, True, False)
				OpcionFHorario.Checked = True
				TextoCategoria.Text = Registro.Item("Categoria").ToString
			Case "FFijo"
				Call SubActivarDesactivarControl(False, False, True)
				OpcionFFijo.Checked = True
				If CBool(Registro.Item("General").ToString) Then CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked Else CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
			Case "FMHorario"
				Call SubActivarDesactivarControl(True, True, False)
				TextoMultiFormula.Text = Registro.Item("Multiplicador").ToString
				TextoCategoria.Text = Registro.Item("Categoria").ToString
				OpcionFMHorario.Checked = True
			Case "FAdicional"
				Call SubActivarDesactivarControl(False, False, True)
				OpcionFAdicional.Checked = True
				If CBool(Registro.Item("General").ToString) Then CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked Else CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
			Case "FInvisible"
				Call SubActivarDesactivarControl(False, False, True)
				OpcionFInvisible.Checked = True
				If CBool(Registro.Item("General").ToString) Then CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked Else CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
			Case "FDeductivo"
				Call SubActivarDesactivarControl(False, False, True)
				OpcionFDeduccion.Checked = True
				If CBool(Registro.Item("General").ToString) Then CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked Else CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
		End Select
		
		' These fields are filled for every type, after the type-specific part.
		TextoOrden.Text = Registro.Item("Orden").ToString
		TextoNombreFormula.Text = Registro.Item("Concepto").ToString
		TextoExpresionFormula.Text = Registro.Item("Valor").ToString
		TextoFormulaObservacion.Text = "" & Registro.Item("Observacion").ToString
		If CBool(Registro.Item("Alternativo").ToString) Then CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked Else CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		' Both keys are updated together, so Activated and BotonRegistrar refer to the concept now
		' shown.
		ConceptoAnterior = CombinadaConcepto.Text
		BotonRegistrar.Enabled = True
		BotonEliminar.Enabled = True
		DatosNoGuardados = False
		
		ConceptoSeleccionado = CombinadaConcepto.Text
	End Sub
	
    ''' <summary>
    ''' The parameters are only read, each setting the Enabled state of its controls.
    ''' </summary>
    Private Sub SubActivarDesactivarControl(ByRef Multi As Boolean, ByRef Categoria As Boolean, ByRef General As Boolean)

        EtiquetaMultiFormula.Enabled = Multi
        TextoMultiFormula.Enabled = Multi

        TextoCategoria.Enabled = Categoria
        EtiquetaCategoria.Enabled = Categoria

        CheckGeneralFormula.Enabled = General

    End Sub
	
    ''' <summary>
    ''' Runs each time the window gains focus. It reloads SConceptos into TTabla2, clears the
    ''' editor, rebuilds the combo and clears the dirty flag, so unsaved edits are not kept across
    ''' reactivation.
    ''' </summary>
    Private Sub MConcepto_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

		Call SubVerEstadoVentana(Me)

		On Error Resume Next
		Call SubAbrirTablaBD2("SELECT * FROM SConceptos")
		If FunErrorADONET Then Exit Sub
		Call SubLimpiarTexto()
		CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
		CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
		Call SubDatosCombinadaConcepto(TTabla2)
		Call SubVariablesFormula(ListaConcepto)
		DatosNoGuardados = False
		' Setting the text to a listed key selects that entry, which runs the selection handler
		' again; an error, for example from a key no longer listed, is ignored.
		If ConceptoAnterior <> "" Then On Error Resume Next : CombinadaConcepto.Text = ConceptoAnterior : On Error GoTo 0

    End Sub
	
	''' <summary>
	''' Produces the keys that the handlers above parse. Example: Tipo "FH", Categoria "Cat A",
	''' Concepto "Horas" gives "FHorario:Cat A:Horas". "FD" is shown as "FDeductivo", and rows with
	''' any other Tipo are skipped. The parameter shadows TTabla within this method.
	''' </summary>
	Private Sub SubDatosCombinadaConcepto(ByVal TTabla As System.Data.DataTable)
		Dim Tabla As DataRow
        Dim Tipo As String
		
		With CombinadaConcepto
			.Items.Clear()
			For Ciclo = 0 To TTabla.Rows.Count - 1
				Tabla = TTabla.Rows(Ciclo)
				Tipo = Tabla.Item("Tipo").ToString
				Select Case Tipo
					Case "FH"
						.Items.Add("FHorario:" & Tabla.Item("Categoria").ToString & ":" & Tabla.Item("Concepto").ToString)
					Case "FF"
						.Items.Add("FFijo:" & Tabla.Item("Concepto").ToString)
					Case "FM"
						.Items.Add("FMHorario:" & Tabla.Item("Categoria").ToString & ":" & Tabla.Item("Concepto").ToString)
					Case "FA"
						.Items.Add("FAdicional:" & Tabla.Item("Concepto").ToString)
					Case "FI"
						.Items.Add("FInvisible:" & Tabla.Item("Concepto").ToString)
					Case "FD"
						.Items.Add("FDeductivo:" & Tabla.Item("Concepto").ToString)
				End Select
			Next 
		End With
	End Sub
	
    ''' <summary>
    ''' Sizes the form from twip values converted to pixels, loads the button icons and resets the
    ''' shared Cancelar flag and this form's state.
    ''' </summary>
    Private Sub MConcepto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Me.Width = VB6.TwipsToPixelsX(10860)
		Me.Height = VB6.TwipsToPixelsY(7110)
		Me.Top = VB6.TwipsToPixelsY(90)
		
		Call SubIconSalir(Image2)
		Call SubIconRegistrar(Image1)
		Call SubIconEliminar(Image7)
		
		Cancelar = False
		ConceptoAnterior = ""
		DatosNoGuardados = False

    End Sub
	
	''' <summary>
	''' Clears the status-bar hint when the pointer is over the form itself.
	''' </summary>
	Private Sub MConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	''' <summary>
	''' Inserts the concept from ListaConcepto at the caret. It goes into the expression box when
	''' OpcionValor is checked, otherwise into the multiplier box if that box is enabled. The name
	''' is wrapped in quotes unless the box holds exactly the quoted ProporcionalSAC[   ] text.
	''' Example: box "+1" with the caret at 0 and list item Horas gives "Horas"+1 with the quotes.
	''' </summary>
	Private Sub ListaConcepto_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaConcepto.DoubleClick
		
		If OpcionValor.Checked Then
			If TextoExpresionFormula.Text = """ProporcionalSAC[   ]""" Then
				TextoExpresionFormula.Text = VB.Left(TextoExpresionFormula.Text, TextoExpresionFormula.SelectionStart) & ListaConcepto.Text & VB.Right(TextoExpresionFormula.Text, Len(TextoExpresionFormula.Text) - TextoExpresionFormula.SelectionStart)
			Else
				TextoExpresionFormula.Text = VB.Left(TextoExpresionFormula.Text, TextoExpresionFormula.SelectionStart) & Chr(34) & ListaConcepto.Text & Chr(34) & VB.Right(TextoExpresionFormula.Text, Len(TextoExpresionFormula.Text) - TextoExpresionFormula.SelectionStart)
			End If
		Else
			If TextoMultiFormula.Enabled = True Then
				If TextoMultiFormula.Text = """ProporcionalSAC[   ]""" Then
					TextoMultiFormula.Text = VB.Left(TextoMultiFormula.Text, TextoMultiFormula.SelectionStart) & ListaConcepto.Text & VB.Right(TextoMultiFormula.Text, Len(TextoMultiFormula.Text) - TextoMultiFormula.SelectionStart)
				Else
					TextoMultiFormula.Text = VB.Left(TextoMultiFormula.Text, TextoMultiFormula.SelectionStart) & Chr(34) & ListaConcepto.Text & Chr(34) & VB.Right(TextoMultiFormula.Text, Len(TextoMultiFormula.Text) - TextoMultiFormula.SelectionStart)
				End If
			End If
		End If
	End Sub
	
	Private Sub ListaConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListaConcepto.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		Call SubInsertarEnEcuacion("el concepto seleccionado")
	End Sub
	
	Private Sub ListaFuncion_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaFuncion.DoubleClick
		
		' Single-line If: OpcionValor targets the expression box, otherwise the FMHorario option
		' targets the multiplier box, and anything else shows an error.
		If OpcionValor.Checked Then Call SubSeleccionFuncion(ListaFuncion, TextoExpresionFormula) Else If OpcionFMHorario.Checked Then Call SubSeleccionFuncion(ListaFuncion, TextoMultiFormula) Else MsgBox("En casos de exp. multiplicador solo se puede insertar en conceptos FMHorario.", MsgBoxStyle.Critical)
		
	End Sub
	
	Private Sub ListaFuncion_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListaFuncion.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		Call SubInsertarEnEcuacion("la función seleccionada")
	End Sub
	
	Private Sub TextoExpresionFormula_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoExpresionFormula.TextChanged
		DatosNoGuardados = True
	End Sub
	
	''' <summary>
	''' SubCondicionEcuacion may set KeyAscii to 0, and that value marks the key as handled so it is
	''' not typed.
	''' </summary>
	Private Sub TextoExpresionFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoExpresionFormula.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Call SubCondicionEcuacion(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Any key in the observation box marks the editor dirty; no filtering is applied.
	''' </summary>
	Private Sub TextoFormulaObservacion_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoFormulaObservacion.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		DatosNoGuardados = True
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub TextoMultiFormula_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoMultiFormula.TextChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub TextoMultiFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMultiFormula.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Call SubCondicionEcuacion(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' The name box is marked dirty and its keys pass through SubCondicionNombreConcepto; a zeroed
	''' code is discarded.
	''' </summary>
	Private Sub TextoNombreFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreFormula.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		DatosNoGuardados = True
		Call SubCondicionNombreConcepto(TextoNombreFormula, KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' The order box is marked dirty and its keys pass through SubCondicionNumeroEntero, which may
	''' zero the code.
	''' </summary>
	Private Sub TextoOrden_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoOrden.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		DatosNoGuardados = True
		Call SubCondicionNumeroEntero(TextoOrden, KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
    ''' <summary>
    ''' Prompts only when there are unsaved edits and a concept is selected. Yes saves and cancels
    ''' the close, leaving the window open. Otherwise the close proceeds, the menu entry at
    ''' MenuItems(2).MenuItems(5).MenuItems(2) is re-enabled, and Maestro is activated when
    ''' MaestroVentana is set.
    ''' </summary>
    Private Sub MConcepto_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If DatosNoGuardados And CombinadaConcepto.Text <> "" Then

			If MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Registra el concepto
				Call BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
                ' No cierra la ventana
                e.Cancel = True
            Else
                ' Permite el cierre de la ventana
				LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems(2).Enabled = True
				If MaestroVentana Then Maestro.DefInstance.Activate()
			End If

		Else
            ' Permite el cierre de la ventana
			LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems(2).Enabled = True
			If MaestroVentana Then Maestro.DefInstance.Activate()
		End If

    End Sub

    ''' <summary>
    ''' Clears only TextBoxes that are direct children of Frame1; controls in nested containers are
    ''' not visited. Each cleared box fires its TextChanged handler.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        Dim ctl As Control
        For Each ctl In Frame1.Controls
            If TypeOf ctl Is TextBox Then
                ctl.Text = ""
            End If
        Next
    End Sub

End Class
