' Handles events of the employee form: loading the employee picked in CombinadaEmpleado with their
' children and extra fields, saving edits to a selected child, enabling the spouse fields by
' marital status, and showing status-bar hints. Edits to controls only raise dirty flags
' (DatosNoGuardados and its siblings). The employee load checks all of these flags first, offers
' to stop so the user can save, and clears them once the form is refilled. CancelarCombinada and
' SeleccionEmpleado work together to put the previous employee back in the combo without
' reloading. Database reads go through SubAbrirTablaBD and its numbered variants, whose rows are
' then read from TTabla, TTabla3 and TTabla4, with On Error Resume Next turning failures into
' skipped lines that are later checked through Err.Number.
Option Strict Off
Option Explicit On
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Saves the edited fields of an existing child row. The row is found by employee number plus
	''' the exact child name, so a name typed differently from the stored one finds no row and is
	''' reported as not existing.
	''' </summary>
	Private Sub BotonRegistrarHijo_Click( eventSender As Object,  eventArgs As EventArgs) Handles BotonRegistrarHijo.Click
		
		' The child name is the only field checked, because it is the lookup key in the query
		' below.
		If TextoNombreHijo.Text = "" Then
			MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
			Exit Sub
        End If
        ' From here on any runtime error just skips its line. The Err.Number checks below are what
        ' decide which message, if any, is shown.
        On Error Resume Next
        ' The employee number is the leading number of the combo text: for "125 Perez Juan",
        ' InStr(2, ..., " ") gives 4, Left gives "125 " and Val gives 125. With no space, InStr
        ' gives 0, Left gives "" and Val gives 0. Doubling apostrophes keeps a name like O'Neil
        ' inside the SQL string literal.
        SubAbrirTablaBD("SELECT * FROM SHijos WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " "))) & " AND ApellidoNombreHijo = '" & Replace(TextoNombreHijo.Text, "'", "''") & "' ORDER BY ApellidoNombreHijo")
        If FunErrorADONET() Then Exit Sub
        With TTabla.Rows(0)
            ' If the query returned no row, Rows(0) failed and left Err.Number set, so this branch
            ' reports the record as missing.
            If Err.Number = 0 Then
                ' Only the first checked of the four options is stored. If none is checked,
                ' DocumentoHijo keeps its stored value.
                For Numero = 0 To 3
                    If OpcionHijo(Numero).Checked = True Then
                        .Item("DocumentoHijo") = OpcionHijo.Item(Numero).Text
                        Exit For
                    End If
                Next Numero
                .Item("NumeroHijo") = TextoNumeroHijo.Text
                ' Birth date and observation are written only when they differ from the selected
                ' list row's columns 3 and 4. With no row selected, SelectedItems.Item(0) fails,
                ' and the check below then refuses the save.
                If TextoNacimientoHijo.Text <> TablaHijo.SelectedItems.Item(0).SubItems.Item(3).Text Then .Item("NacimientoHijo") = TextoNacimientoHijo.Text
                If TextoObservacionHijo.Text <> TablaHijo.SelectedItems.Item(0).SubItems.Item(4).Text Then .Item("ObservacionHijo") = TextoObservacionHijo.Text
                ' Err.Number is not cleared between steps, so this catches a failure in any
                ' assignment above, for example date text the column rejects.
                If Err.Number = 0 Then
                    ' Update pushes the changed row to the database, and AcceptChanges then marks
                    ' it unchanged so a later Update does not send it again.
                    BDTabla.Update(TTabla)
                    TTabla.AcceptChanges()
                    If Not (Err.Number) = 0 Then
                        MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
                    Else
                        ' The list row is refreshed only after a successful save, so it mirrors
                        ' what was stored: column 1 document type, 2 number, 3 birth date, 4
                        ' observation.
                        TablaHijo.SelectedItems.Item(0).SubItems.Item(3).Text = "" & TextoNacimientoHijo.Text
                        TablaHijo.SelectedItems.Item(0).SubItems.Item(2).Text = TextoNumeroHijo.Text
                        For Numero = 0 To 3
                            If OpcionHijo(Numero).Checked = True Then
                                TablaHijo.SelectedItems.Item(0).SubItems.Item(1).Text = OpcionConyuge.Item(Numero).Text
                                Exit For
                            End If
                        Next Numero
                        TablaHijo.SelectedItems.Item(0).SubItems.Item(4).Text = "" & TextoObservacionHijo.Text
                        ' Clears only the child flag, so a later employee change no longer warns
                        ' about this child.
                        DatosNoGuardadosHijo = False
                    End If
                Else
                    MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
                End If
            Else
                MsgBox("El registro no puede ser modificado ya que no existe.", MsgBoxStyle.Critical)
            End If
        End With
        On Error GoTo 0
        
	End Sub
	
	Private Sub BotonRegistrarHijo_MouseMove( eventSender As Object,  eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarHijo.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Desplazamiento As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		' Only the status-bar hint on the main form is set. The button and position values above
		' it are not used.
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	Private Sub BotonSalir_Click( eventSender As Object,  eventArgs As EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub
	
	Private Sub BotonSalir_MouseMove( eventSender As Object,  eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Desplazamiento As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub
	
	Private Sub CheckAlternativo_CheckStateChanged( eventSender As Object,  eventArgs As EventArgs) Handles CheckAlternativo.CheckStateChanged
		' Only marks the concept as unsaved. Nothing is written until the user registers it.
		DatosNoGuardadosConcepto = True
	End Sub
	
	Private Sub CheckAlternativoActual_CheckStateChanged( eventSender As Object,  eventArgs As EventArgs) Handles CheckAlternativoActual.CheckStateChanged
		DatosNoGuardadosModifConcepto = True
		' Unlike CheckAlternativo, a change here runs the BotonRegistrarActual click handler at
		' once, passing that button as sender.
		BotonRegistrarActual_Click(BotonRegistrarActual, eventArgs)
	End Sub
	
	Private Sub CheckDesactivado_CheckStateChanged( eventSender As Object,  eventArgs As EventArgs) Handles CheckDesactivado.CheckStateChanged
		DatosNoGuardadosConcepto = True
	End Sub
	
	Private Sub CheckDesactivadoActual_CheckStateChanged( eventSender As Object,  eventArgs As EventArgs) Handles CheckDesactivadoActual.CheckStateChanged
		DatosNoGuardadosModifConcepto = True
        ' Same immediate call of the BotonRegistrarActual click handler as for
        ' CheckAlternativoActual.
        BotonRegistrarActual_Click(BotonRegistrarActual, eventArgs)
    End Sub
	
	Private Sub CombinadaActividad_SelectedIndexChanged( eventSender As Object,  eventArgs As EventArgs) Handles CombinadaActividad.SelectedIndexChanged
		' Every combo change below only raises the general dirty flag. It is cleared again at the
		' end of an employee load.
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaCategoria_SelectedIndexChanged( eventSender As Object,  eventArgs As EventArgs) Handles CombinadaCategoria.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaCivil_SelectedIndexChanged( eventSender As Object,  eventArgs As EventArgs) Handles CombinadaCivil.SelectedIndexChanged
		
		DatosNoGuardados = True
		' Only the exact text "Casado/a" enables the spouse fields, and any other state disables
		' them. Window is the system window colour and Control is the button face
		' colour, so disabled boxes look greyed.
		If CombinadaCivil.Text = "Casado/a" Then 
			EtiquetaNombreConyuge.Enabled = True
			EtiquetaNacimientoConyuge.Enabled = True
			EtiquetaFormatoNacimientoConyuge.Enabled = True
			EtiquetaTipoDocumentoConyuge.Enabled = True
			EtiquetaNumeroConyuge.Enabled = True
			EtiquetaNacionalidadConyuge.Enabled = True
			' OpcionConyuge holds four options, indexes 0 to 3, toggled together with the labels.
			For Numero = 0 To 3
                OpcionConyuge(Numero).Enabled = True
            Next Numero
            DiseñoDocumentoConyuge.Enabled = True
			TextoNombreConyuge.Enabled = True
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
	
	Private Sub CombinadaCondicion_SelectedIndexChanged( eventSender As Object,  eventArgs As EventArgs) Handles CombinadaCondicion.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	Private Sub CombinadaContratacion_SelectedIndexChanged( eventSender As Object,  eventArgs As EventArgs) Handles CombinadaContratacion.SelectedIndexChanged
		DatosNoGuardados = True
	End Sub
	
	''' <summary>
	''' Loads the employee chosen in the combo into every field of the form, the child list and the
	''' extra-field list.
	''' </summary>
	Private Sub CombinadaEmpleado_SelectedIndexChanged( eventSender As Object,  eventArgs As EventArgs) Handles CombinadaEmpleado.SelectedIndexChanged
		
		' When the user asked to save, the combo text is put back below. If that raises this event
		' again, the flag makes that pass return at once and resets itself.
		If CancelarCombinada Then
			CancelarCombinada = False
			Exit Sub
		End If
		If CombinadaEmpleado.Text = "" Then Exit Sub
		' Any of the five flags counts as unsaved work. Answering Yes aborts the load so the user
		' can save, and answering No discards the edits and goes on loading.
		If DatosNoGuardadosCampo Or DatosNoGuardadosHijo Or DatosNoGuardados Or DatosNoGuardadosConcepto Or DatosNoGuardadosModifConcepto Then 
			If MsgBox("Existen datos anteriores no guardados. ¿Desea guardarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then 
				MsgBox("Se anuló la operación para que pueda presionar el botón correspondiente.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
				CancelarCombinada = True
				' SeleccionEmpleado holds the text of the last employee fully loaded, so the combo
				' shows that employee again.
				CombinadaEmpleado.Text = SeleccionEmpleado
				Exit Sub
			End If
        End If
        
        GrillaConceptoActualFila = 1
        On Error Resume Next
        ' All four queries use the same leading number. Only the first two truncate it with Int,
        ' so "12.5 X" reads employee 12 there but 12.5 in the child query.
        SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ")))))
        SubAbrirTablaBD2("SELECT  Orden, Legajo, Concepto, Tipo, Categoria, Valor, Multiplicador, Alternativo, Desactivado FROM SEmpleadosConceptos WHERE Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ")))) & " ORDER BY Orden, Concepto")
        SubAbrirTablaBD3("SELECT  Legajo, NombreCampo, Expresion, Valor FROM SEmpleadosCampoSIJP WHERE Legajo = " & Int(Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ")))))
        SubAbrirTablaBD4("SELECT * FROM SHijos WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " "))) & " ORDER BY ApellidoNombreHijo")
        ' This exit happens before the wait cursor is set, so no cursor restore is needed.
        If FunErrorADONET() Then Exit Sub
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Every field is cleared first so that a value whose load fails under Resume Next stays
        ' blank instead of showing the previous employee. For example, a null NacimientoConyuge
        ' gives "" from ToString, CDate("") fails, and the box stays empty.
        TextoApellido.Text = ""
        TextoNombre.Text = ""
        TextoDomicilio.Text = ""
        TextoLocalidad.Text = ""
        TextoCP.Text = ""
        TextoTelefono.Text = ""
        TextoEmail.Text = ""
        TextoNacionalidad.Text = ""
        CombinadaCivil.Text = ""
        TextoNacimiento.Text = ""
        TextoNumero.Text = ""
        For Numero = 0 To 3
            OpcionEmpleado.Item(Numero).Checked = False
        Next Numero
        TextoIngreso.Text = ""
        TextoEgreso.Text = ""
        TextoCUIL.Text = ""
        CombinadaProvincia.Text = ""
        CombinadaTurno.Text = ""
        CombinadaCategoria.Text = ""
        TextoSector.Text = ""
        TextoCargo.Text = ""
        TextoAFJP.Text = ""
        TextoObra.Text = ""
        TextoSindicato.Text = ""
        TextoOrden.Text = ""
        CombinadaSituacion.Text = ""
        CombinadaCondicion.Text = ""
        CombinadaActividad.Text = ""
        CombinadaZona.Text = ""
        CombinadaContratacion.Text = ""
        CombinadaOSocial.Text = ""
        TextoObservacion.Text = ""
        TextoNombreConyuge.Text = ""
        TextoNacimientoConyuge.Text = ""
        TextoNacionalidadConyuge.Text = ""
        TextoNumeroConyuge.Text = ""
        OpcionJornal.Checked = False
        OpcionMensual.Checked = False
        OpcionEstado.Checked = False
        OpcionPrivada.Checked = False
        GrillaHijoFila = 1
        Dim Var As Integer
        ' If no employee row came back, each read in this block fails and is skipped, leaving the
        ' cleared fields blank.
        With TTabla.Rows(0)
            TextoApellido.Text = .Item("Apellido").ToString
            TextoNombre.Text = .Item("Nombre").ToString
            TextoDomicilio.Text = .Item("Domicilio").ToString
            TextoLocalidad.Text = .Item("Localidad").ToString
            TextoCP.Text = .Item("CP").ToString
            CombinadaProvincia.Text = .Item("Provincia").ToString
            TextoTelefono.Text = .Item("Telefono").ToString
            TextoEmail.Text = .Item("Email").ToString
            TextoNacionalidad.Text = .Item("Nacionalidad").ToString
            TextoNombreConyuge.Text = .Item("NombreConyuge").ToString
            TextoNacimientoConyuge.Text = FormatDateTime(CDate(.Item("NacimientoConyuge").ToString), DateFormat.ShortDate)
            TextoNacionalidadConyuge.Text = .Item("NacionalidadConyuge").ToString
            For Numero = 0 To 3
                If OpcionConyuge.Item(Numero).Text = .Item("DocumentoConyuge").ToString Then
                    OpcionConyuge.Item(Numero).Checked = True
                    Exit For
                End If
            Next Numero
            TextoNumeroConyuge.Text = .Item("NumeroConyuge").ToString
            ' The column name is used as it stands. Setting this text may or may not fire the
            ' marital-status handler, so the enabling of the spouse fields is repeated here to
            ' match the loaded value.
            CombinadaCivil.Text = .Item("EestadoCivil").ToString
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
            ' Dates go through CDate and then FormatDateTime with ShortDate, so they show in the
            ' system's short date format, and an empty value leaves the box blank.
            TextoNacimiento.Text = FormatDateTime(CDate(.Item("Nacimiento").ToString), DateFormat.ShortDate)
            TextoNumero.Text = .Item("Numero").ToString
            For Numero = 0 To 3
                If OpcionEmpleado.Item(Numero).Text = .Item("Documento").ToString Then
                    OpcionEmpleado.Item(Numero).Checked = True
                    Exit For
                End If
            Next Numero
            TextoIngreso.Text = FormatDateTime(CDate(.Item("Ingreso").ToString), DateFormat.ShortDate)
            TextoEgreso.Text = FormatDateTime(CDate(.Item("Egreso").ToString), DateFormat.ShortDate)
            TextoCUIL.Text = .Item("CUIL").ToString
            CombinadaTurno.Text = .Item("Turno").ToString
            CombinadaCategoria.Text = .Item("Categoria").ToString
            TextoSector.Text = .Item("Sector").ToString
            TextoCargo.Text = .Item("Cargo").ToString
            TextoAFJP.Text = .Item("AFJP").ToString
            TextoObra.Text = .Item("ObraSocial").ToString
            TextoSindicato.Text = .Item("Sindicato").ToString
            TextoOrden.Text = .Item("Orden").ToString
            CombinadaCentroCosto.Text = .Item("CentroCosto").ToString
            CombinadaSituacion.Text = .Item("SituacionSIJP").ToString
            CombinadaCondicion.Text = .Item("CondicionSIJP").ToString
            CombinadaActividad.Text = .Item("ActividadSIJP").ToString
            CombinadaZona.Text = .Item("ZonaSIJP").ToString
            CombinadaContratacion.Text = .Item("ContratacionSIJP").ToString
            CombinadaOSocial.Text = .Item("OSocialSIJP").ToString
            TextoObservacion.Text = .Item("Observacion").ToString
            ' Any value other than "JOR", empty included, selects monthly. Both options were
            ' cleared above, so exactly one ends up checked.
            If .Item("Jornal/Mensual").ToString = "JOR" Then
                OpcionJornal.Checked = True
            Else
                OpcionMensual.Checked = True
            End If
            CombinadaRemuneracionAsignada.Text = .Item("RemuneracionAsignada").ToString
            ' Likewise, anything other than "EST" selects the private option.
            If .Item("OpcionJubilacion").ToString = "EST" Then
                OpcionEstado.Checked = True
            Else
                OpcionPrivada.Checked = True
            End If
        End With
        ' Errors after this point are no longer skipped.
        On Error GoTo 0
        SubActualizarGrilla()
        TablaHijo.Items.Clear()
        Dim FilaHijo, FilaCampo As DataRow
        With TablaHijo
            TextoNombreHijo.Text = ""
            TextoNacimientoHijo.Text = ""
            TextoNumeroHijo.Text = ""
            TextoObservacionHijo.Text = ""
            For Ciclo = 0 To TTabla4.Rows.Count - 1
                FilaHijo = TTabla4.Rows(Ciclo)
                ' Var is the count before the add, minus one, so Var + 1 is the index of the item
                ' just added. With two items already listed, Var is 1 and the new item is at index
                ' 2.
                Var = .Items.Count - 1
                .Items.Add(FilaHijo.Item("ApellidoNombreHijo").ToString, Var)
                If Not FilaHijo.Item("DocumentoHijo").ToString = "" Then
                    For Numero = 0 To 3
                        If OpcionHijo.Item(Numero).Text = FilaHijo.Item("DocumentoHijo").ToString Then
                            .Items.Item(Var + 1).SubItems.Add(OpcionHijo.Item(Numero).Text)
                            Exit For
                        End If
                    Next Numero
                End If
                ' A type that no option names any more is shown as stored, so the columns stay in place.
                If .Items.Item(Var + 1).SubItems.Count = 1 Then .Items.Item(Var + 1).SubItems.Add("" & FilaHijo.Item("DocumentoHijo").ToString)
                .Items.Item(Var + 1).SubItems.Add("" & FilaHijo.Item("NumeroHijo").ToString)
                ' A null birth date gives an empty cell instead of a date conversion error.
                .Items.Item(Var + 1).SubItems.Add("" & If(IsDBNull(FilaHijo.Item("NacimientoHijo")), "", FormatDateTime(CDate(FilaHijo.Item("NacimientoHijo").ToString), DateFormat.ShortDate)))
                .Items.Item(Var + 1).SubItems.Add("" & FilaHijo.Item("ObservacionHijo").ToString)
                ' The counter starts at 1, so after three children it is 4.
                GrillaHijoFila = GrillaHijoFila + 1
            Next Ciclo
            On Error GoTo 0
        End With
        TablaCampo.Items.Clear()
        With TablaCampo
            ' The sorter is detached while filling so rows keep the query order. Assigning
            ' lvwColumnSorter back afterwards sorts the list once.
            .ListViewItemSorter = Nothing
            For Ciclo = 0 To TTabla3.Rows.Count - 1
                FilaCampo = TTabla3.Rows(Ciclo)
                Var = .Items.Count - 1
                .Items.Add(FilaCampo.Item("NombreCampo").ToString, Var)
                ' Only "N" is shown as numeric. Any other Expresion value, empty included, is
                ' shown as alphanumeric.
                If FilaCampo.Item("Expresion").ToString = "N" Then
                    .Items.Item(Var + 1).SubItems.Add("Númerico")
                Else
                    .Items.Item(Var + 1).SubItems.Add("Alfa númerico")
                End If
                .Items.Item(Var + 1).SubItems.Add(FilaCampo.Item("Valor").ToString)
            Next Ciclo
            .ListViewItemSorter = lvwColumnSorter
        End With
        ' The selection handler is run once explicitly so anything tied to the selected field
        ' reflects the refilled list.
        TablaCampo_SelectedIndexChanged(TablaCampo, New System.EventArgs())
        ' The flags are cleared last because filling the combos above fires their change handlers,
        ' which set DatosNoGuardados again. For example, setting CombinadaCategoria.Text raises it
        ' to True.
        DatosNoGuardados = False
        DatosNoGuardadosHijo = False
        DatosNoGuardadosConcepto = False
        DatosNoGuardadosModifConcepto = False
        DatosNoGuardadosCampo = False
        ' Remembered so that a later aborted switch can put this employee back into the combo.
        SeleccionEmpleado = CombinadaEmpleado.Text
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
	
End Class
