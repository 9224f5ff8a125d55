' Keeps the employee form's editing panes in step with their lists and tracks unsaved work. Five
' Boolean flags, one per pane (employee, child, modify concept, link concept and SIJP field), are
' set True by the TextChanged handlers. The selection handlers clear them again after loading a
' row, and MEmpleado_Closing reads them to offer a save before the form closes.
' SubActualizarGrilla rebuilds the assigned-concept list from TTabla and TTabla2, then runs
' TablaConceptoActual_SelectedIndexChanged, which reads back the same columns by position. The
' concept and SIJP lists share a single lvwColumnSorter for sorting on a column click, so its
' column and order carry over from one list to another.
Partial Friend Class MEmpleado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds TablaConceptoActual with one item per TTabla2 row and refills
    ''' CombinadaRemuneracionAsignada, using the first row of TTabla for the pay modality and the
    ''' assigned remuneration. It ends by setting DatosNoGuardados and DatosNoGuardadosModifConcepto
    ''' to False, which discards any pending-change state those flags held before the call.
    ''' </summary>
    Private Sub SubActualizarGrilla()
        Dim FFila As Integer
        Dim Fila1 As DataRow
        Dim Fila2 As DataRow
        Dim X As String
        With TablaConceptoActual
            .Items.Clear()
            ' The sorter is detached during the fill because, with a sorter set, Add places each
            ' item in sorted position and Items(FFila + 1) might not be the item just added; the
            ' sorter is put back after the loop.
            .ListViewItemSorter = Nothing
            ' Row counter: it starts at 1 and goes up once per concept, so with 4 rows in TTabla2
            ' it ends at 5.
            GrillaConceptoActualFila = 1
            ' Only row 0 of TTabla is read; Rows.Item(0) throws if TTabla has no rows.
            Fila1 = TTabla.Rows.Item(0)

            ' Cleared first because SubCargaCombinadaRemuneracion only appends to the combo.
            CombinadaRemuneracionAsignada.Items.Clear()
            For Ciclo = 0 To TTabla2.Rows.Count - 1
                Fila2 = TTabla2.Rows(Ciclo)
                ' The combo is filled in the same pass as the list; which concepts qualify depends
                ' on the modality of the TTabla row.
                SubCargaCombinadaRemuneracion(Fila1.Item("Jornal/Mensual").ToString, Fila2)
                ' The count is taken before Add, so the new item lands at FFila + 1. With 3 items
                ' already listed, FFila is 2 and the new item is index 3; on an empty list FFila
                ' is -1 and the new item is index 0.
                FFila = .Items.Count - 1
                .Items.Add(Fila2.Item("Orden").ToString, FFila)

                ' Columns are written in this order: 0 Orden, 1 Concepto, 2 type label, 3
                ' Multiplicador, 4 Valor, 5 Alternativo, 6 Desactivado.
                ' TablaConceptoActual_SelectedIndexChanged reads them back by these positions.
                .Items(FFila + 1).SubItems.Add(Fila2.Item("Concepto").ToString)
                X = Fila2.Item("Tipo").ToString
                ' Maps the two-letter Tipo code to the label shown in column 2. A code outside
                ' these six adds no subitem here, so each of the following values would sit one
                ' column to the left.
                Select Case X
                    Case "FH" : .Items(FFila + 1).SubItems.Add("FHorario")
                    Case "FF" : .Items(FFila + 1).SubItems.Add("FFijo")
                    Case "FM" : .Items(FFila + 1).SubItems.Add("FMHorario")
                    Case "FA" : .Items(FFila + 1).SubItems.Add("FAdicional")
                    Case "FI" : .Items(FFila + 1).SubItems.Add("FInvisible")
                    Case "FD" : .Items(FFila + 1).SubItems.Add("FDeductivo")
                End Select

                .Items(FFila + 1).SubItems.Add(Fila2.Item("Multiplicador").ToString)
                .Items(FFila + 1).SubItems.Add(Fila2.Item("Valor").ToString)
                ' Alternativo and Desactivado are converted from their text form with CBool, so
                ' "True" and "False" both work; an empty value makes CBool throw
                ' InvalidCastException.
                If CBool(Fila2.Item("Alternativo").ToString) = True Then
                    .Items(FFila + 1).SubItems.Add("Sí")
                Else
                    .Items(FFila + 1).SubItems.Add("No")
                End If
                If CBool(Fila2.Item("Desactivado").ToString) = True Then
                    .Items(FFila + 1).SubItems.Add("Sí")
                Else
                    .Items(FFila + 1).SubItems.Add("No")
                End If
                GrillaConceptoActualFila = GrillaConceptoActualFila + 1
            Next Ciclo
            ' Restores the shared sorter once every item sits at the index the loop expected.
            .ListViewItemSorter = lvwColumnSorter
            ' Runs the selection handler while nothing is selected, because the items were just
            ' recreated. That clears and disables the concept edit fields. Clearing those text
            ' boxes raises their TextChanged handlers and sets DatosNoGuardadosModifConcepto,
            ' which is why the next line resets it.
            TablaConceptoActual_SelectedIndexChanged(TablaConceptoActual, New System.EventArgs())
            DatosNoGuardadosModifConcepto = False
            ' Setting the combo text can raise SelectedIndexChanged, which sets DatosNoGuardados,
            ' so that flag is cleared only after this line.
            CombinadaRemuneracionAsignada.Text = Fila1.Item("RemuneracionAsignada").ToString
            DatosNoGuardados = False
        End With
    End Sub

    ''' <summary>
    ''' Adds a concept to the remuneration combo according to the pay modality. For "JOR", only FH
    ''' and FM concepts qualify; for any other modality every concept is added. Example: under "JOR"
    ''' an FF concept is skipped, while under any other modality it is listed.
    ''' </summary>
    Private Sub SubCargaCombinadaRemuneracion(ByVal Modalidad As String, ByVal FTabla2 As DataRow)
        If Modalidad = "JOR" Then
            If FTabla2.Item("Tipo").ToString = "FH" Or FTabla2.Item("Tipo").ToString = "FM" Then
                CombinadaRemuneracionAsignada.Items.Add(FTabla2.Item("Concepto").ToString)
            End If
        Else
            CombinadaRemuneracionAsignada.Items.Add(FTabla2.Item("Concepto").ToString)
        End If
    End Sub

    ''' <summary>
    ''' An edit to any employee field marks the employee pane as unsaved; MEmpleado_Closing checks
    ''' this flag first.
    ''' </summary>
    Private Sub TextoAFJP_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoAFJP.TextChanged
        DatosNoGuardados = True
    End Sub

    ''' <summary>
    ''' Apellido, Nombre and the spouse name all pass their key events to SubMayuscula.
    ''' </summary>
    Private Sub TextoApellido_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoApellido.KeyPress
        SubMayuscula(eventArgs)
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

    Private Sub TextoLocalidad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoLocalidad.TextChanged
        DatosNoGuardados = True
    End Sub

    ''' <summary>
    ''' Fields of the link-concept pane set DatosNoGuardadosConcepto instead of the employee flag.
    ''' </summary>
    Private Sub TextoMulti_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoMulti.TextChanged
        DatosNoGuardadosConcepto = True
    End Sub

    ''' <summary>
    ''' KeyAscii holds the code of the typed character and is read before
    ''' SubCondicionVentanaEcuacion runs; the key is swallowed only when that code is 0. The other
    ''' value and multiplier boxes use the same pattern.
    ''' </summary>
    Private Sub TextoMulti_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMulti.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Fields of the modify-concept pane set DatosNoGuardadosModifConcepto.
    ''' </summary>
    Private Sub TextoMultiActual_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoMultiActual.TextChanged
        DatosNoGuardadosModifConcepto = True
    End Sub

    Private Sub TextoMultiActual_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMultiActual.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        SubCondicionVentanaEcuacion()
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
        SubMayuscula(eventArgs)
    End Sub

    Private Sub TextoNombreConyuge_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreConyuge.KeyPress
        SubMayuscula(eventArgs)
    End Sub

    Private Sub TextoNumero_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNumero.TextChanged
        DatosNoGuardados = True
    End Sub

    Private Sub TextoNumeroConyuge_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNumeroConyuge.TextChanged
        DatosNoGuardados = True
    End Sub

    ''' <summary>
    ''' Child fields set DatosNoGuardadosHijo, which TablaHijo_SelectedIndexChanged clears after
    ''' loading a row.
    ''' </summary>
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

    Private Sub TextoOrdenConcepto_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoOrdenConcepto.TextChanged
        DatosNoGuardadosConcepto = True
    End Sub

    Private Sub TextoOrdenConceptoActual_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoOrdenConceptoActual.TextChanged
        DatosNoGuardadosModifConcepto = True
    End Sub

    ''' <summary>
    ''' The province combo counts as an employee field.
    ''' </summary>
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
        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextoValorActual_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoValorActual.TextChanged
        DatosNoGuardadosModifConcepto = True
    End Sub

    Private Sub TextoValorActual_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorActual.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Both SIJP value boxes set DatosNoGuardadosCampo.
    ''' </summary>
    Private Sub TextoValorAlfanumerico_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoValorAlfanumerico.TextChanged
        DatosNoGuardadosCampo = True
    End Sub

    Private Sub TextoValorNumerico_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoValorNumerico.TextChanged
        DatosNoGuardadosCampo = True
    End Sub

    Private Sub TextoValorNumerico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorNumerico.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the five unsaved-change flags in a fixed order: employee, child, modify concept, link
    ''' concept, then SIJP field. The first flag that is set and answered Yes has its save handler
    ''' run, and the close is cancelled, so the user must close again. A pane answered No is
    ''' skipped. Example: with employee and child both dirty, answering No then Yes saves the child
    ''' and keeps the form open.
    ''' </summary>
    Private Sub MEmpleado_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DatosNoGuardados = True AndAlso MsgBox("No guardó los datos de Modificar empleado. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            BotonRegistrar_Click(BotonRegistrar, New System.EventArgs)
            e.Cancel = True
        ElseIf DatosNoGuardadosHijo = True AndAlso MsgBox("No guardó los datos de Modificar hijo. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            BotonRegistrarHijo_Click(BotonRegistrarHijo, New System.EventArgs)
            e.Cancel = True
        ElseIf DatosNoGuardadosModifConcepto = True AndAlso MsgBox("No guardó los datos de Modificar concepto. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            BotonRegistrarActual_Click(BotonRegistrarActual, New System.EventArgs)
            e.Cancel = True
        ElseIf DatosNoGuardadosConcepto = True AndAlso MsgBox("No guardó los datos de Enlazar concepto. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            BotonRegistrarConcepto_Click(BotonRegistrarConcepto, New System.EventArgs)
            e.Cancel = True
        ElseIf DatosNoGuardadosCampo = True AndAlso MsgBox("No guardó los datos de Campo SIJP. ¿Desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            BotonRegistrarCampo_Click(BotonRegistrarCampo, New System.EventArgs)
            e.Cancel = True
        Else
            ' Reached only when the close goes ahead. This re-enables the menu entry found by
            ' position Item(2), Item(0), Item(2), so reordering the main menu changes which entry
            ' it touches.
            LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(0).MenuItems.Item(2).Enabled = True
            ' Returns focus to the Maestro form when MaestroVentana is set.
            If MaestroVentana = True Then
                Maestro.DefInstance.Activate()
            End If
            ' CancelarOperacion is set False only when the close is not cancelled.
            CancelarOperacion = False
        End If
    End Sub

    Private Sub TextoCargo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextoCargo.TextChanged
        DatosNoGuardados = True
    End Sub

    ''' <summary>
    ''' Moving over the spouse or child panel blanks the first status bar panel, removing the hint
    ''' that the concept lists set.
    ''' </summary>
    Private Sub DiseñoConyuge_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoConyuge.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    Private Sub DiseñoHijo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoHijo.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    ''' <summary>
    ''' Clears text boxes one container at a time because Controls lists only direct children, so a
    ''' box inside a tab page or panel is not reached by the loop over Me.Controls. Each box that
    ''' held text raises its TextChanged handler, so the matching dirty flags are True after this
    ''' call.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        For Each CTX As Control In Me.Controls
            If TypeOf (CTX) Is System.Windows.Forms.TextBox Then
                CTX.Text = "" 'limpiando todos los textos del form
            End If
        Next

        For Each CTX As Control In _OrejaEmpleado_TabPage0.Controls
            If TypeOf (CTX) Is System.Windows.Forms.TextBox Then
                CTX.Text = ""
            End If
        Next
        ' TextoNumero, and TextoNumeroConyuge at the end, are also cleared by name, so they end up
        ' empty whatever container holds them.
        TextoNumero.Text = ""

        For Each CTX As Control In _OrejaEmpleado_TabPage3.Controls
            If TypeOf (CTX) Is System.Windows.Forms.TextBox Then
                CTX.Text = ""
            End If
        Next

        For Each CTX As Control In _OrejaEmpleado_TabPage1.Controls
            If TypeOf (CTX) Is System.Windows.Forms.TextBox Then
                CTX.Text = ""
            End If
        Next

        ' In the SIJP area it is the combo boxes that are cleared.
        For Each CTX As Control In DisenoSIJP.Controls
            If TypeOf (CTX) Is System.Windows.Forms.ComboBox Then
                CTX.Text = ""
            End If
        Next

        For Each CTX As Control In DiseñoConyuge.Controls
            If TypeOf (CTX) Is System.Windows.Forms.TextBox Then
                CTX.Text = ""
            End If
        Next
        TextoNumeroConyuge.Text = ""
    End Sub


    Private Sub TextoNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextoNombre.TextChanged
        DatosNoGuardados = True
    End Sub

    Private Sub TextoApellido_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextoApellido.TextChanged
        DatosNoGuardados = True
    End Sub

    ''' <summary>
    ''' Loads the selected SIJP field into one of two editors. Both are first disabled and emptied.
    ''' If column 1 reads exactly "Númerico", the numeric box and formula button 4 are enabled;
    ''' otherwise the alphanumeric box is. In both cases column 2 supplies the value.
    ''' </summary>
    Private Sub TablaCampo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaCampo.SelectedIndexChanged
        EtiquetaAlfanumerico.Enabled = False
        TextoValorAlfanumerico.Enabled = False

        EtiquetaNumerico.Enabled = False
        TextoValorNumerico.Enabled = False
        BotonFormula.Item(4).Enabled = False

        TextoValorAlfanumerico.Text = ""
        TextoValorNumerico.Text = ""
        With TablaCampo

            If .SelectedItems.Count > 0 Then
                If .SelectedItems(0).SubItems(1).Text = "Númerico" Then
                    TextoValorNumerico.Text = .SelectedItems(0).SubItems(2).Text
                    EtiquetaNumerico.Enabled = True
                    TextoValorNumerico.Enabled = True
                    BotonFormula.Item(4).Enabled = True

                Else
                    TextoValorAlfanumerico.Text = .SelectedItems(0).SubItems(2).Text
                    EtiquetaAlfanumerico.Enabled = True
                    TextoValorAlfanumerico.Enabled = True
                End If
                ' Emptying and filling the boxes above raised TextChanged and set
                ' DatosNoGuardadosCampo. The flag is reset only when a row is selected, so with no
                ' selection it stays True.
                DatosNoGuardadosCampo = False
            End If

        End With
    End Sub
    ''' <summary>
    ''' The concept and SIJP lists share lvwColumnSorter, so SortColumn and Order carry over between
    ''' them. Clicking column 1 here right after column 1 of another list reverses the order instead
    ''' of starting ascending.
    ''' </summary>
    Private Sub TablaCampo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaCampo.ColumnClick
        ' Clicking the same column as last time toggles the direction; a new column starts
        ' ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            'Invertir el orden de orden de items actual
            If lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column 'Establecer el numero de columna que se ha de clasificar; por defecto, orden ascendente.
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        ' Every column of this list is compared as text, including numeric values.
        lvwColumnSorter.DataType = "String"
        TablaCampo.Sort() 'Realizar la ordenación con estas nuevas opciones de ordenación.
    End Sub

    ''' <summary>
    ''' Loads the selected available concept from SConceptos. The fields are reset first, then
    ''' filled from the first matching row.
    ''' </summary>
    Private Sub TablaConceptoDisponible_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaConceptoDisponible.SelectedIndexChanged
        Dim Fila As DataRow
        BotonFormula.Item(0).Enabled = False
        TextoMulti.Enabled = False
        TextoMulti.Text = ""
        DatosNoGuardadosConcepto = False
        EtiquetaMultiplicador.Enabled = False
        TextoOrdenConcepto.Text = ""
        TextoValor.Text = ""
        CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked

        CheckDesactivado.CheckState = System.Windows.Forms.CheckState.Unchecked
        With TablaConceptoDisponible
            If .SelectedItems.Count > 0 Then
                ' From here on, a runtime error in any statement is skipped and execution
                ' continues with the next statement.
                On Error Resume Next
                ' Hourly types (FHorario, FMHorario) are looked up with the category in column 3;
                ' all other types use the fixed category "Sin Categoría". Each single quote is
                ' doubled so the value stays inside its SQL string literal, so a ' becomes ''.
                If .SelectedItems(0).SubItems(2).Text = "FHorario" Or .SelectedItems(0).SubItems(2).Text = "FMHorario" Then
                    SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(.SelectedItems(0).SubItems(1).Text, "'", "''") & "' And Categoria = '" & Replace(Trim(.SelectedItems(0).SubItems(3).Text), "'", "''") & "'")
                Else
                    SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(.SelectedItems(0).SubItems(1).Text, "'", "''") & "' And Categoria = '" & "Sin Categoría" & "'")
                End If
                ' On a database error, or when no row matches, the handler returns with the fields
                ' still cleared and disabled.
                If FunErrorADONET() = True Then
                    Exit Sub
                End If
                If TTabla.Rows.Count = 0 Then
                    Exit Sub
                End If
                ' The row is read from TTabla, the same table whose first row SubActualizarGrilla
                ' reads.
                Fila = TTabla.Rows.Item(0)

                TextoOrdenConcepto.Text = Fila.Item("Orden").ToString
                TextoValor.Text = Fila.Item("Valor").ToString
                TextoMulti.Text = "" & Fila.Item("Multiplicador").ToString
                ' Only Alternativo is taken from the row; CheckDesactivado keeps the Unchecked
                ' state set at the top.
                If CBool(Fila.Item("Alternativo").ToString) = True Then
                    CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
                ' Only FM concepts enable the multiplier box and formula button 0; FH concepts do
                ' not.
                If Fila.Item("Tipo").ToString = "FM" Then
                    BotonFormula.Item(0).Enabled = True
                    TextoMulti.Enabled = True
                    EtiquetaMultiplicador.Enabled = True

                End If
                ' Filling the boxes raised TextChanged and set DatosNoGuardadosConcepto again, so
                ' it is cleared after loading.
                DatosNoGuardadosConcepto = False
            End If
        End With
    End Sub

    Private Sub TablaConceptoDisponible_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoDisponible.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Haciendo click derecho registra el concepto activo"
    End Sub

    ''' <summary>
    ''' A right-click on the list runs the same save as BotonRegistrarConcepto.
    ''' </summary>
    Private Sub TablaConceptoDisponible_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoDisponible.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            BotonRegistrarConcepto_Click(BotonRegistrarConcepto, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected item back into the edit controls by column position: 0 Orden, 3
    ''' Multiplicador, 4 Valor, 5 Alternativo, 6 Desactivado. Column 2 decides whether the
    ''' multiplier can be edited.
    ''' </summary>
    Private Sub TablaConceptoActual_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaConceptoActual.SelectedIndexChanged
        BotonFormula.Item(2).Enabled = False
        TextoMultiActual.Enabled = False
        TextoMultiActual.Text = ""
        EtiquetaMultiActual.Enabled = False
        CheckDesactivadoActual.CheckState = System.Windows.Forms.CheckState.Unchecked
        TextoOrdenConceptoActual.Text = ""
        TextoValorActual.Text = ""
        With TablaConceptoActual
            If .SelectedItems.Count > 0 Then
                TextoOrdenConceptoActual.Text = .SelectedItems(0).SubItems(0).Text
                TextoMultiActual.Text = "" & .SelectedItems(0).SubItems(3).Text
                TextoValorActual.Text = .SelectedItems(0).SubItems(4).Text
                ' CheckAlternativoActual is not reset at the top, so with nothing selected it
                ' keeps its last state.
                If .SelectedItems(0).SubItems(5).Text = "Sí" Then
                    CheckAlternativoActual.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    CheckAlternativoActual.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
                If .SelectedItems(0).SubItems(6).Text = "Sí" Then
                    CheckDesactivadoActual.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    CheckDesactivadoActual.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If

                ' Only FMHorario concepts unlock the multiplier and formula button 2.
                If .SelectedItems(0).SubItems(2).Text = "FMHorario" Then
                    BotonFormula.Item(2).Enabled = True
                    TextoMultiActual.Enabled = True
                    EtiquetaMultiActual.Enabled = True
                End If
                ' Reset last because the assignments above raise TextChanged, which sets this
                ' flag.
                DatosNoGuardadosModifConcepto = False
            End If
        End With
    End Sub

    Private Sub TablaConceptoActual_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoActual.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Haciendo click derecho registra el concepto activo"
    End Sub

    ''' <summary>
    ''' A right-click runs the same save as BotonRegistrarActual.
    ''' </summary>
    Private Sub TablaConceptoActual_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoActual.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            BotonRegistrarActual_Click(BotonRegistrarActual, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds Orden, so it is compared numerically. That puts 2 before 10, where a text
    ''' comparison would put 10 first.
    ''' </summary>
    Private Sub TablaConceptoActual_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConceptoActual.ColumnClick
        If e.Column = lvwColumnSorter.SortColumn Then
            'Invertir el orden de orden de items actual
            If lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column 'Establecer el numero de columna que se ha de clasificar; por defecto, orden ascendente.
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        If e.Column = 0 Then 'Si el usuario ha elegido la columna que contiene Numeros.
            lvwColumnSorter.DataType = "Numeric" 'Mostrar Numeros.
        Else
            lvwColumnSorter.DataType = "String" 'Mostrar otra información.
        End If

        TablaConceptoActual.Sort() 'Realizar la ordenación con estas nuevas opciones de ordenación.
    End Sub

    Private Sub TablaConceptoDisponible_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConceptoDisponible.ColumnClick
        If e.Column = lvwColumnSorter.SortColumn Then
            'Invertir el orden de orden de items actual
            If lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column 'Establecer el numero de columna que se ha de clasificar; por defecto, orden ascendente.
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        If e.Column = 0 Then 'Si el usuario ha elegido la columna que contiene Numeros.
            lvwColumnSorter.DataType = "Numeric" 'Mostrar Numeros.
        Else
            lvwColumnSorter.DataType = "String" 'Mostrar otra información.
        End If

        TablaConceptoDisponible.Sort() 'Realizar la ordenación con estas nuevas opciones de ordenación.
    End Sub

    ''' <summary>
    ''' Fills the child editor from the selected item: column 0 name, 3 birth date, 2 number, 1
    ''' option caption, 4 observation.
    ''' </summary>
    Private Sub TablaHijo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaHijo.SelectedIndexChanged
        TextoNombreHijo.Text = ""
        TextoNacimientoHijo.Text = ""
        TextoNumeroHijo.Text = ""
        TextoObservacionHijo.Text = ""
        With TablaHijo
            If .SelectedItems.Count > 0 Then
                TextoNombreHijo.Text = .SelectedItems(0).SubItems(0).Text
                TextoNacimientoHijo.Text = .SelectedItems(0).SubItems(3).Text
                TextoNumeroHijo.Text = .SelectedItems(0).SubItems(2).Text
                ' Checks the OpcionHijo button, among indices 0 to 3, whose caption equals column
                ' 1. If none matches, the button that was checked before stays checked.
                For Numero = 0 To 3
                    If OpcionHijo.Item(Numero).Text = .SelectedItems(0).SubItems(1).Text Then
                        OpcionHijo(Numero).Checked = True
                        Exit For
                    End If
                Next Numero
                TextoObservacionHijo.Text = .SelectedItems(0).SubItems(4).Text
                ' Cleared after the fields are filled, because TextoNumeroHijo and
                ' TextoObservacionHijo set this flag when they change.
                DatosNoGuardadosHijo = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Choosing a different remuneration also counts as an employee change.
    ''' </summary>
    Private Sub CombinadaRemuneracionAsignada_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CombinadaRemuneracionAsignada.SelectedIndexChanged
        DatosNoGuardados = True
    End Sub

    ''' <summary>
    ''' Reports whether FnCUITValido accepts the CUIL text; nothing is saved or changed.
    ''' </summary>
    Private Sub BotonValidar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonValidar.Click
        If FnCUITValido(TextoCUIL.Text) Then
            MessageBox.Show("El C.U.I.L es correcto.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("El C.U.I.L no es correcto.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Gets the category form through NCategoria.Instance instead of creating it with New.
    ''' </summary>
    Private Sub BotonCategoriaRapido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCategoriaRapido.Click
        Dim NCategoriaprimera As NCategoria = NCategoria.Instance()
        ' This form must be an MDI child of LanbeRen; the category form joins the same parent.
        NCategoriaprimera.MdiParent = CType(MdiParent, LanbeRen)
        NCategoriaprimera.Show()
        ' Disables the menu entry at positions Item(2), Item(4), Item(1). This form's Closing
        ' handler re-enables a different entry, Item(2), Item(0), Item(2).
        CType(MdiParent, LanbeRen).MainMenu1.MenuItems.Item(2).MenuItems.Item(4).MenuItems.Item(1).Enabled = False
    End Sub
End Class
