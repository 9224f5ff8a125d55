' Handles several events of the employee form: deleting a child record, marking the form as
' changed when the cost center changes, opening the cost center form, and registering from the
' keyboard. Deletion looks up the SHijos row by the employee number taken from the combo text and
' by the child name. It deletes the first matching row through BDTabla and TTabla. The list view
' and the child fields are cleared only after the database update raises no error.
Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form

    Private Sub BotonElimnarHijo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonElimnarHijo.Click
        Dim TotalHijo As ListViewItem
        If TextoNombreHijo.Text = "" Then MsgBox("Faltan datos requeridos.", 16) : Exit Sub
        If MsgBox("¿Desea eliminar el hijo " & StrConv(TextoNombreHijo.Text, 1) & " del empleado " & StrConv(CombinadaEmpleado.Text, 1) & " en forma permanente?", 292) = vbYes Then
            On Error Resume Next
            ' Val reads the number up to the first space after position 1, so "123 PEREZ JUAN"
            ' gives 123. Single quotes in the name are doubled to keep the SQL literal valid.
            SubAbrirTablaBD("SELECT * FROM SHijos WHERE Legajo = " & Val(Strings.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " "))) & " AND ApellidoNombreHijo = '" & Replace(TextoNombreHijo.Text, "'", "''") & "' ORDER BY ApellidoNombreHijo")
            If FunErrorADONET() = False Then
                ' With Resume Next active, an empty result makes Rows(0) fail. That leaves
                ' Err.Number nonzero and routes to the "no existe" message.
                Dim RegistroHijo As DataRow = TTabla.Rows(0)
                If Err.Number = 0 Then    'aca se decide si borrar o no
                    RegistroHijo.Delete()
                    BDTabla.Update(TTabla)
                    TTabla.AcceptChanges()
                    If Err.Number <> 0 Then
                        MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
                    Else
                        For Each TotalHijo In TablaHijo.SelectedItems
                            TablaHijo.Items.Remove(TotalHijo)
                        Next
                        TextoNombreHijo.Text = ""
                        TextoNacimientoHijo.Text = ""
                        TextoNumeroHijo.Text = ""
                        TextoObservacionHijo.Text = ""
                        ' The child fields now match the saved state, so nothing is left pending.
                        DatosNoGuardadosHijo = False
                    End If
                Else
                    MsgBox("El registro no puede ser modificado ya que no existe.", 16)
                End If
            End If
            On Error GoTo 0
        End If
    End Sub
    Private Sub CombinadaCentroCosto_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CombinadaCentroCosto.SelectedIndexChanged
        DatosNoGuardados = True
    End Sub
    Private Sub BotonCentroCostoRapido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCentroCostoRapido.Click
        Dim NuevoCentroCosto As NCentroCosto
        NuevoCentroCosto = NCentroCosto.Instance
        NuevoCentroCosto.MdiParent = CType(Me.MdiParent, LanbeRen)
        NuevoCentroCosto.Show()
        ' Walks the parent's menu by position: third menu, its third submenu, second item.
        CType(CType(CType(Me.MdiParent, LanbeRen).MainMenu1.MenuItems(2), System.Windows.Forms.MenuItem).MenuItems(2), System.Windows.Forms.MenuItem).MenuItems(1).Enabled = False
    End Sub
    Private Sub TextoOrdenConceptoActual_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextoOrdenConceptoActual.KeyUp
        If e.KeyCode = Keys.Insert Then
            ' Insert reuses the register button's handler, so both paths behave the same.
            BotonRegistrarActual_Click(BotonRegistrarActual, New System.EventArgs)
        End If
    End Sub

End Class
