' Runs the employee entry window: it saves a new employee, that employee's children and
' liquidation concepts, and links generic SIJP fields to the employee. Each save button runs
' numbered open calls and then reads the matching TTabla, which the matching BDTabla adapter
' writes back with Update and then AcceptChanges. Concepts and children can only be saved after
' the employee exists; this is checked by looking the Legajo up again in SEmpleados. The
' DatosNoGuardados, DatosNoGuardadosConcepto and DatosNoGuardadosHijo flags are raised by edits
' and cleared only after a successful save. Mouse-move handlers put hint text in the main window's
' status bar.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class NEmpleado
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Gives one shared instance of the form and builds a new one when none exists or the old one
	''' was disposed, so a closed window reopens fresh. m_InitializingDefInstance is True only while
	''' the constructor runs. The setter replaces the shared instance as given.
	''' </summary>
	Public Shared Property DefInstance() As NEmpleado
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New NEmpleado
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As NEmpleado)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	''' <summary>
	''' Index 0 edits the multiplier box and any other index edits the value box. The box's current
	''' text goes into EFormula's expression field first, so the editor opens with the existing
	''' formula, and then the target box is passed on.
	''' </summary>
	Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click
	Dim Index As Short = BotonFormula.GetIndex(eventSender)
		
		If Index = 0 Then
			EFormula.DefInstance.TextoExpresionFormula.Text = TextoMulti.Text
			Call SubLlamarEFormula(TextoMulti)
		Else
			EFormula.DefInstance.TextoExpresionFormula.Text = TextoValor.Text
			Call SubLlamarEFormula(TextoValor)
		End If
		
	End Sub
	
	Private Sub BotonFormula_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonFormula.MouseMove
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
	Dim Index As Short = BotonFormula.GetIndex(eventSender)
		
		' Only the status bar text matters here; it is the same for every button in the
		' BotonFormula group.
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para editar la ecuación seleccionada"
	End Sub
	
	Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
	Dim FlagError As Boolean
	
		' Demo mode blocks saving before any validation or database work.
		If EstadoPrograma = "Demo" Then
			MsgBox("Disculpe, en estado Demo no está permitida esta operación.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		' Unsaved child or concept edits only cause a reminder; they do not stop the employee
		' save, because those parts have their own save buttons.
		If DatosNoGuardadosConcepto Or DatosNoGuardadosHijo Then
			MsgBox("Recuerde que los datos del recuadro Nuevo hijo y zolapa Enlace concepto se registran con los botones en su mismo recuadro y zolapa respectivamente.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly)
		End If
		
		' Surname, first name and Legajo are the only required fields; every other field may be
		' empty.
		If TextoApellido.Text = "" Or TextoNombre.Text = "" Or TextoLegajo.Text = "" Then
			MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' From here, errors do not raise exceptions. They stay in Err and are checked once after
		' the save, so a failure in any step below makes the save fail with the "cannot be
		' registered" message.
		On Error Resume Next
		Call SubAbrirTablaBD("SELECT * FROM SEmpleados")
		Call SubAbrirTablaBD2("SELECT * FROM Empresa")
		If FunErrorADONET Then Exit Sub
		
		Dim VBNuevoRegistro As DataRow
		Dim VBBuscado2 As DataRow
		VBNuevoRegistro = TTabla.NewRow
		' The first Empresa row supplies the employer code. If Empresa is empty, this line and the
		' next fail silently, Err.Number stays set, and the save is reported as failed.
		VBBuscado2 = TTabla2.Rows(0)
		VBNuevoRegistro.Item("Empleador") = VBBuscado2.Item("Empleador").ToString
		' Val reads the leading number and ignores the rest, so "12ab" becomes 12 and an empty box
		' becomes 0.
		VBNuevoRegistro.Item("Orden") = Val(TextoOrden.Text)
		VBNuevoRegistro.Item("Legajo") = Val(TextoLegajo.Text)
		VBNuevoRegistro.Item("Apellido") = TextoApellido.Text
		VBNuevoRegistro.Item("Nombre") = TextoNombre.Text
		' The first checked option of the four gives the document type. If none is checked,
		' Documento is left unassigned.
		For Numero = 0 To 3
			If OpcionEmpleado(Numero).Checked Then
				VBNuevoRegistro.Item("Documento") = OpcionEmpleado(Numero).Text
				Exit For
			End If
		Next Numero
		VBNuevoRegistro.Item("Numero") = Val(TextoNumero.Text)
		VBNuevoRegistro.Item("Sector") = TextoSector.Text
		VBNuevoRegistro.Item("Turno") = CombinadaTurno.Text
		VBNuevoRegistro.Item("Domicilio") = TextoDomicilio.Text
		VBNuevoRegistro.Item("Localidad") = TextoLocalidad.Text
		VBNuevoRegistro.Item("CP") = Val(TextoCP.Text)
		VBNuevoRegistro.Item("Provincia") = CombinadaProvincia.Text
		VBNuevoRegistro.Item("Telefono") = TextoTelefono.Text
		VBNuevoRegistro.Item("Email") = TextoEmail.Text
		' Empty date boxes leave the column unassigned instead of storing an empty string. The
		' same applies to Ingreso, Egreso and the spouse's birth date.
		If Not TextoNacimiento.Text = "" Then VBNuevoRegistro.Item("Nacimiento") = TextoNacimiento.Text
		VBNuevoRegistro.Item("Nacionalidad") = TextoNacionalidad.Text
		VBNuevoRegistro.Item("EestadoCivil") = CombinadaCivil.Text
		If Not TextoIngreso.Text = "" Then VBNuevoRegistro.Item("Ingreso") = TextoIngreso.Text
		If Not TextoEgreso.Text = "" Then VBNuevoRegistro.Item("Egreso") = TextoEgreso.Text
		VBNuevoRegistro.Item("Categoria") = CombinadaCategoria.Text
		VBNuevoRegistro.Item("Cargo") = TextoCargo.Text
		' Any ContratacionTipo other than "JOR", including an empty one, is stored as "MEN".
		If ContratacionTipo = "JOR" Then VBNuevoRegistro.Item("Jornal/Mensual") = "JOR" Else VBNuevoRegistro.Item("Jornal/Mensual") = "MEN"
		VBNuevoRegistro.Item("Sindicato") = TextoSindicato.Text
		VBNuevoRegistro.Item("ObraSocial") = TextoObra.Text
		VBNuevoRegistro.Item("NombreConyuge") = TextoNombreConyuge.Text
		VBNuevoRegistro.Item("CentroCosto") = CombinadaCentroCosto.Text
		
		' The spouse's document type is recorded only when a spouse number was typed.
		' NumeroConyuge below is still written, as 0 when the box is empty.
		If Not TextoNumeroConyuge.Text = "" Then
			For Numero = 0 To 3
				If OpcionConyuge(Numero).Checked Then
					VBNuevoRegistro.Item("DocumentoConyuge") = OpcionConyuge(Numero).Text
					Exit For
				End If
			Next Numero
		End If
		
		VBNuevoRegistro.Item("NumeroConyuge") = Val(TextoNumeroConyuge.Text)
		If Not TextoNacimientoConyuge.Text = "" Then VBNuevoRegistro.Item("NacimientoConyuge") = TextoNacimientoConyuge.Text
		VBNuevoRegistro.Item("NacionalidadConyuge") = TextoNacionalidadConyuge.Text
		' AFJP is stored only for the private option. With "EST" it stays unassigned even if the
		' box has text.
		If JubilacionTipo = "EST" Then
			VBNuevoRegistro.Item("OpcionJubilacion") = "EST"
		Else
			VBNuevoRegistro.Item("OpcionJubilacion") = "PRI"
			VBNuevoRegistro.Item("AFJP") = TextoAFJP.Text
		End If
		VBNuevoRegistro.Item("CUIL") = TextoCUIL.Text
		VBNuevoRegistro.Item("SituacionSIJP") = CombinadaSituacion.Text
		VBNuevoRegistro.Item("CondicionSIJP") = CombinadaCondicion.Text
		VBNuevoRegistro.Item("ActividadSIJP") = CombinadaActividad.Text
		VBNuevoRegistro.Item("ZonaSIJP") = CombinadaZona.Text
		VBNuevoRegistro.Item("ContratacionSIJP") = CombinadaContratacion.Text
		VBNuevoRegistro.Item("OSocialSIJP") = CombinadaOSocial.Text
		VBNuevoRegistro.Item("Observacion") = TextoObservacion.Text
		TTabla.Rows.Add(VBNuevoRegistro)
		
		' Update writes the added row to the database, and AcceptChanges marks the table as
		' unchanged so the same row is not inserted again.
		BDTabla.Update(TTabla)
		TTabla.AcceptChanges()
		If Err.Number Then
			MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
		Else
			' A newly saved employee has no concepts yet, so the list of concepts added during
			' this session is emptied.
			TablaConceptoNuevo.Items.Clear()
			MsgBox("El Empleado ha sido registrado con éxito. A continuación se enlazarán los campos genéricos en caso necesario.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information)
			
			On Error Resume Next
			' Every field of type 'V' in SCampoSIJP is copied to SEmpleadosCampoSIJP for the new
			' Legajo. For example, three such fields give three new rows, each with this
			' employee's Legajo and names and that field's expression and value.
			Call SubAbrirTablaBD3("SELECT Empleador, NombreCampo, Expresion, Valor FROM SCampoSIJP WHERE Tipo = 'V'")
			Call SubAbrirTablaBD4("SELECT * FROM SEmpleadosCampoSIJP")
			FlagError = False
			
			Dim VBNuevoCampo, VBBuscado3, VBBuscado4 As DataRow
			For Ciclo = 0 To TTabla3.Rows.Count - 1
				
				VBBuscado3 = TTabla3.Rows(Ciclo)
				VBNuevoCampo = TTabla4.NewRow
				If TTabla4.Rows.Count > 0 Then VBBuscado4 = TTabla4.Rows(0)
				VBNuevoCampo.Item("Empleador") = VBBuscado3.Item("Empleador").ToString
				VBNuevoCampo.Item("Legajo") = Val(TextoLegajo.Text)
				VBNuevoCampo.Item("Apellido") = TextoApellido.Text
				VBNuevoCampo.Item("Nombre") = TextoNombre.Text
				VBNuevoCampo.Item("NombreCampo") = VBBuscado3.Item("NombreCampo").ToString
				VBNuevoCampo.Item("Expresion") = VBBuscado3.Item("Expresion").ToString
				VBNuevoCampo.Item("Valor") = VBBuscado3.Item("Valor").ToString
				
				TTabla4.Rows.Add(VBNuevoCampo)
				
				' Each row is saved on its own inside the loop, so one failing field does not stop
				' the others from being linked.
				BDTabla4.Update(TTabla4)
				TTabla4.AcceptChanges()
				If Err.Number Then
					MsgBox("El campo SIJP " & UCase(VBBuscado3.Item("NombreCampo").ToString) & " no puede ser registrado.   Error : " & Err.Description, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
					' Clearing Err is needed so the next pass reports only its own error;
					' otherwise every later field would also show as failed.
					Err.Clear()
					FlagError = True
				End If
			Next Ciclo
			
			If FlagError Then
				MsgBox("Algunos campos SIJP no pudieron ser enlazados", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
			Else
				MsgBox("Los campos SIJP, en caso de su existencia, han sido enlazados con éxito.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information)
			End If
			
			' Restores normal error raising once field linking has ended.
			On Error GoTo 0
			
			' BorrarDatoNuevoRegistro controls whether the form is emptied after a successful
			' save. The six SIJP combos are also blanked here.
			If BorrarDatoNuevoRegistro Then
				SubLimpiarTexto()
				CombinadaSituacion.Text = ""
				CombinadaCondicion.Text = ""
				CombinadaActividad.Text = ""
				CombinadaZona.Text = ""
				CombinadaContratacion.Text = ""
				CombinadaOSocial.Text = ""
			End If
			
			' Only a fully successful employee save clears the unsaved-data flag.
			DatosNoGuardados = False
		End If
		
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		
	End Sub
	
	Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	Private Sub BotonRegistrarConcepto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarConcepto.Click
		
		' A concept needs a value, a Legajo and a row selected in the available-concepts list.
		If TextoValor.Text = "" Or TextoLegajo.Text = "" Or TablaConceptoDisponible.SelectedItems.Count = 0 Then
			MsgBox("Debe existir un Empleado activo, y/o debe seleccionar un Concepto.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		On Error Resume Next
		' Str(Val(...)) turns the Legajo into a plain number in the SQL. For example, "0042" gives
		' 42 and then " 42"; the leading space is harmless in the WHERE clause.
		Call SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & Str(Val(TextoLegajo.Text)))
		Call SubAbrirTablaBD2("SELECT * FROM SEmpleadosConceptos")
		Call SubAbrirTablaBD3("SELECT * FROM Empresa")
		If FunErrorADONET Then Exit Sub
		
		Dim VBBuscado As DataRow
		Dim GrillaNuevoRegistroConceptoFila As Integer
		' With no matching employee, Rows(0) fails, Err.Number is set, and the handler asks for
		' the employee to be registered first.
		VBBuscado = TTabla.Rows(0)
		If Err.Number Then
			MsgBox("Antes de ingresar los conceptos de liquidación, se debe registrar al empleado.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		' Hourly concepts (FHorario and FMHorario) belong to a category, which is taken from
		' column 3 of the list with spaces trimmed. That category must equal the employee's stored
		' Categoria exactly, so a concept for another category is refused.
		If (TablaConceptoDisponible.SelectedItems.Item(0).SubItems(2).Text = "FHorario" Or TablaConceptoDisponible.SelectedItems.Item(0).SubItems(2).Text = "FMHorario") And Not (VBBuscado.Item("Categoria").ToString = Trim(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(3).Text)) Then
			MsgBox("La categoría seleccionada no corresponde con el empleado activo.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		Dim VBNuevoRegistro As DataRow
		Dim VBBuscado2, VBBuscado3 As DataRow
		VBNuevoRegistro = TTabla2.NewRow
		If TTabla2.Rows.Count > 0 Then VBBuscado2 = TTabla2.Rows(0)
		VBBuscado3 = TTabla3.Rows(0)
		VBNuevoRegistro.Item("Empleador") = VBBuscado3.Item("Empleador").ToString
		VBNuevoRegistro.Item("Legajo") = TextoLegajo.Text
		VBNuevoRegistro.Item("Orden") = TextoOrdenConcepto.Text
		VBNuevoRegistro.Item("Concepto") = TablaConceptoDisponible.SelectedItems.Item(0).SubItems(1).Text
        ' Each list type is mapped to a two-letter code. Only the hourly types keep the list's
        ' category; the rest store "Sin Categoría". Only FM stores the multiplier. A type not
        ' listed here leaves Tipo and Categoria unassigned.
        Select Case TablaConceptoDisponible.SelectedItems.Item(0).SubItems(2).Text
            Case "FHorario"
                VBNuevoRegistro.Item("Tipo") = "FH"
                VBNuevoRegistro.Item("Categoria") = Trim(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(3).Text)
            Case "FFijo"
                VBNuevoRegistro.Item("Tipo") = "FF"
                VBNuevoRegistro.Item("Categoria") = "Sin Categoría"
            Case "FMHorario"
                VBNuevoRegistro.Item("Tipo") = "FM"
                VBNuevoRegistro.Item("Multiplicador") = TextoMulti.Text
                VBNuevoRegistro.Item("Categoria") = Trim(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(3).Text)
            Case "FAdicional"
                VBNuevoRegistro.Item("Tipo") = "FA"
                VBNuevoRegistro.Item("Categoria") = "Sin Categoría"
            Case "FInvisible"
                VBNuevoRegistro.Item("Tipo") = "FI"
                VBNuevoRegistro.Item("Categoria") = "Sin Categoría"
            Case "FDeductivo"
                VBNuevoRegistro.Item("Tipo") = "FD"
                VBNuevoRegistro.Item("Categoria") = "Sin Categoría"
        End Select
		VBNuevoRegistro.Item("Valor") = TextoValor.Text
		' The CheckState enum value is stored, so unchecked, checked and indeterminate are saved
		' as 0, 1 and 2.
		VBNuevoRegistro.Item("Desactivado") = CheckDesactivado.CheckState
		VBNuevoRegistro.Item("Alternativo") = CheckAlternativo.CheckState
		TTabla2.Rows.Add(VBNuevoRegistro)
		
		BDTabla2.Update(TTabla2)
		TTabla2.AcceptChanges()
		If Err.Number Then
			MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
			Exit Sub
		End If
		
		' The new concept is appended to the session list with columns concept, type, multiplier,
		' value, alternative and disabled. Because the row index is taken before the add, the new
		' item is at index GrillaNuevoRegistroConceptoFila + 1; with two items already listed, the
		' index is 1 and the new item is at 2.
		With TablaConceptoNuevo
			GrillaNuevoRegistroConceptoFila = .Items.Count - 1
			.Items.Add(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(1).Text, GrillaNuevoRegistroConceptoFila)
			.Items.Item(GrillaNuevoRegistroConceptoFila + 1).SubItems.Add(TablaConceptoDisponible.SelectedItems.Item(0).SubItems(2).Text)
			' Concatenating with an empty string always gives text, even when the multiplier box
			' is empty.
			.Items.Item(GrillaNuevoRegistroConceptoFila + 1).SubItems.Add("" & TextoMulti.Text)
			.Items.Item(GrillaNuevoRegistroConceptoFila + 1).SubItems.Add(TextoValor.Text)
			If CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked Then
				.Items.Item(GrillaNuevoRegistroConceptoFila + 1).SubItems.Add("Sí")
			Else
				.Items.Item(GrillaNuevoRegistroConceptoFila + 1).SubItems.Add("No")
			End If
			If CheckDesactivado.CheckState = System.Windows.Forms.CheckState.Checked Then
				.Items.Item(GrillaNuevoRegistroConceptoFila + 1).SubItems.Add("Sí")
			Else
				.Items.Item(GrillaNuevoRegistroConceptoFila + 1).SubItems.Add("No")
			End If
		End With
		DatosNoGuardadosConcepto = False
		' GrillaConceptoNuevoFila counts the concepts added, and the counter rises only after a
		' successful save.
		GrillaConceptoNuevoFila = GrillaConceptoNuevoFila + 1
		
		On Error GoTo 0
		
	End Sub
	
	Private Sub BotonRegistrarConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarConcepto.MouseMove
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	Private Sub BotonRegistrarHijo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarHijo.Click
	Dim VBEmpleadoApellido, VBEmpleadoNombre As String
	Dim VBBuscado, VBBuscado2 As DataRow
	
		' A child's name is the only required child field.
		If TextoNombreHijo.Text = "" Then
			MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		On Error Resume Next
		Call SubAbrirTablaBD("SELECT * FROM SHijos")
		' Reloads the employee by Legajo so that a child can only be attached to a saved employee.
		Call SubAbrirTablaBD2("SELECT * FROM SEmpleados WHERE Legajo = " & Str(Val(TextoLegajo.Text)))
		Call SubAbrirTablaBD3("SELECT * FROM Empresa")
		If FunErrorADONET Then Exit Sub
		
		' If no employee has this Legajo, Rows(0) fails, Err.Number is set, and the first branch
		' below stops the save.
		VBBuscado2 = TTabla2.Rows(0)
		VBEmpleadoNombre = VBBuscado2.Item("Nombre").ToString
		VBEmpleadoApellido = VBBuscado2.Item("Apellido").ToString
		If Err.Number Then
			MsgBox("Antes de registrar los hijos del empleado, se debe registrar al trabajador.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Exit Sub
		ElseIf Not (VBEmpleadoApellido = TextoApellido.Text) Or Not (VBEmpleadoNombre = TextoNombre.Text) Then 
			MsgBox("El número de legajo y el nombre del empleado no son coincidentes.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		Dim VBNuevoRegistro As DataRow
		Dim VBBuscado3 As DataRow
		VBNuevoRegistro = TTabla.NewRow
		If TTabla.Rows.Count > 0 Then VBBuscado = TTabla.Rows(0)
		VBBuscado3 = TTabla3.Rows(0)
		VBNuevoRegistro.Item("Empleador") = VBBuscado3.Item("Empleador").ToString
		VBNuevoRegistro.Item("Legajo") = TextoLegajo.Text
		VBNuevoRegistro.Item("ApellidoNombreHijo") = TextoNombreHijo.Text
		' As for the employee, the first checked of the four options gives the child's document
		' type.
		For Numero = 0 To 3
			If OpcionHijo(Numero).Checked Then
				VBNuevoRegistro.Item("DocumentoHijo") = OpcionHijo(Numero).Text
				Exit For
			End If
		Next Numero
		' Unlike the employee's own number, the child's number is stored as typed, without Val.
		VBNuevoRegistro.Item("NumeroHijo") = TextoNumeroHijo.Text
		If Not TextoNacimientoHijo.Text = "" Then VBNuevoRegistro.Item("NacimientoHijo") = TextoNacimientoHijo.Text
		VBNuevoRegistro.Item("ObservacionHijo") = TextoObservacionHijo.Text
		
		TTabla.Rows.Add(VBNuevoRegistro)
		BDTabla.Update(TTabla)
		TTabla.AcceptChanges()
		If Err.Number Then
			MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
			Exit Sub
		End If
		
		DatosNoGuardadosHijo = False
		' The child's name is listed only after the save succeeded, so the list shows saved
		' children only.
		ListaHijoRegistro.Items.Add((TextoNombreHijo.Text))
		
		On Error GoTo 0
		
	End Sub
	
	Private Sub BotonRegistrarHijo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarHijo.MouseMove
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub
	
	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
	Dim Button As Short = eventArgs.Button \ &H100000
	Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
	Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
	Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub
	
	''' <summary>
	''' Changing either concept checkbox marks the concept panel as unsaved, which later triggers
	''' the reminder when the employee is saved.
	''' </summary>
	Private Sub CheckAlternativo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckAlternativo.CheckStateChanged
		DatosNoGuardadosConcepto = True
	End Sub
	
	Private Sub CheckDesactivado_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDesactivado.CheckStateChanged
		DatosNoGuardadosConcepto = True
	End Sub
	
	''' <summary>
	''' Each combo change marks the employee data as unsaved until the next successful employee
	''' save.
	''' </summary>
	Private Sub CombinadaActividad_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaActividad.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaCategoria_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCategoria.SelectedIndexChanged
		DatosNoGuardados = True
		' Keeps the chosen category text in NombreCombinadaCategoria for other code to read.
		NombreCombinadaCategoria = CombinadaCategoria.Text
	End Sub
	
	Private Sub CombinadaCivil_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCivil.SelectedIndexChanged
		DatosNoGuardados = True
		
		' Only the exact text "Casado/a" turns the spouse fields on. Any other status, including
		' an empty one, turns them off, so spouse data can only be typed for a married employee.
		If CombinadaCivil.Text = "Casado/a" Then
			EtiquetaNombreConyuge.Enabled = True
			EtiquetaNacimientoConyuge.Enabled = True
			EtiquetaFormatoNacimientoConyuge.Enabled = True
			EtiquetaTipoDocumentoConyuge.Enabled = True
			EtiquetaNumeroConyuge.Enabled = True
			EtiquetaNacionalidadConyuge.Enabled = True
			
			For Numero = 0 To 3
				OpcionConyuge(Numero).Enabled = True
			Next Numero
			
			DiseñoDocumentoConyuge.Enabled = True
			TextoNombreConyuge.Enabled = True
			' The system colours Window and Control, so enabled and disabled
			' backgrounds follow the Windows theme.
			TextoNombreConyuge.BackColor = System.Drawing.SystemColors.Window
			TextoNacimientoConyuge.Enabled = True
			TextoNacimientoConyuge.BackColor = System.Drawing.SystemColors.Window
			TextoNumeroConyuge.Enabled = True
			TextoNumeroConyuge.BackColor = System.Drawing.SystemColors.Window
			TextoNacionalidadConyuge.Enabled = True
			TextoNacionalidadConyuge.BackColor = System.Drawing.SystemColors.Window
		Else
			EtiquetaNombreConyuge.Enabled = False
			EtiquetaNacimientoConyuge.Enabled = False
			EtiquetaFormatoNacimientoConyuge.Enabled = False
			EtiquetaTipoDocumentoConyuge.Enabled = False
			EtiquetaNumeroConyuge.Enabled = False
			EtiquetaNacionalidadConyuge.Enabled = False
			
			For Numero = 0 To 3
				OpcionConyuge(Numero).Enabled = False
			Next Numero
			
			DiseñoDocumentoConyuge.Enabled = False
			TextoNombreConyuge.Enabled = False
			TextoNombreConyuge.BackColor = System.Drawing.SystemColors.Control
			TextoNacimientoConyuge.Enabled = False
			TextoNacimientoConyuge.BackColor = System.Drawing.SystemColors.Control
			TextoNumeroConyuge.Enabled = False
			TextoNumeroConyuge.BackColor = System.Drawing.SystemColors.Control
			TextoNacionalidadConyuge.Enabled = False
			TextoNacionalidadConyuge.BackColor = System.Drawing.SystemColors.Control
			
		End If
		
	End Sub
	
	Private Sub CombinadaCondicion_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCondicion.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaContratacion_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaContratacion.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaOSocial_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaOSocial.SelectedIndexChanged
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
End Class
