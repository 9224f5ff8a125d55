' A Windows form lets the user pick an existing cost centre from a drop-down list, edit its name,
' code and remarks, and save or delete that row. Each database step first calls
' Operacion.SubAbrirTablaBD with a query, then reads the shared TTabla and checks FunErrorADONET,
' so every handler relies on that table having just been refilled. DatosNoGuardados tracks edits
' since the last load or save, and CentroSeleccionado names the centre shown in the text boxes.
' Together they decide when to offer a save on switching centres or closing.
Option Strict Off
Option Explicit On
Public Class MCentroCosto
    Inherits System.Windows.Forms.Form

    'Objetivo : Actualizar o eliminar un centro de costos específico.

    Private DatosNoGuardados As Boolean
    ''' <summary>
    ''' Name of the centre whose row fills the text boxes. It stays empty until the first selection,
    ''' which keeps Activated from restoring a selection and Closing from prompting.
    ''' </summary>
    Private CentroSeleccionado As String

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click

        Close()

    End Sub

    Private Sub MCentroCosto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Actualiza el ícono de la ventana
        SubIconVentana(Me, "GRAPH14")

        'Actualiza los íconos de los botones
        SubIconSalir(Image2)
        SubIconRegistrar(Image1)
        SubIconEliminar(Image7)

        DatosNoGuardados = False

    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove

        ' Mouse-over handlers write a hint into the first panel of the main window's status bar.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"

    End Sub

    Private Sub MCentroCosto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' Moving over the form itself, outside the buttons, clears the hint left by a button.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""

    End Sub

    Private Sub TextoCodigo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoCodigo.TextChanged

        ' Any change marks the form dirty, which later drives the save prompts in the selection
        ' and Closing handlers.
        DatosNoGuardados = True

    End Sub

    Private Sub TextoNombre_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoNombre.TextChanged

        DatosNoGuardados = True

    End Sub

    Private Sub TextoObservacion_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoObservacion.TextChanged

        DatosNoGuardados = True

    End Sub

    Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"

    End Sub

    Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click

        ' A blank selection means no row is loaded, so nothing is saved.
        If CombinadaSeleccion.Text = "" Then
            MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' From here errors no longer stop the handler. Outcomes are read from Err.Number or
        ' FunErrorADONET instead.
        On Error Resume Next
        ' Apostrophes are doubled so a name like O'Neil becomes 'O''Neil' inside the literal. The row
        ' is the centre shown in the text boxes (CentroSeleccionado): when the save is offered on
        ' choosing another centre, the list already names the new one.
        Operacion.SubAbrirTablaBD("SELECT * FROM SCentroCosto " & "WHERE CentroCosto = '" & Replace(CentroSeleccionado, "'", "''") & "'")

        ' If the query returned no row, this raises a swallowed error, and the non-zero Err.Number
        ' then blocks the write below.
        Dim FilaMaestra As System.Data.DataRow = TTabla.Rows(0)

        If Not FunErrorADONET() Then

            ' The name is trimmed, but the code and remarks are stored as typed.
            FilaMaestra.Item("CentroCosto") = Trim(TextoNombre.Text)
            FilaMaestra.Item("Codigo") = TextoCodigo.Text
            FilaMaestra.Item("Observacion") = TextoObservacion.Text

            If Err.Number = 0 Then
                ' Update writes the edited row back through the adapter, and AcceptChanges then
                ' marks the in-memory rows as unchanged.
                BDTabla.Update(TTabla)
                TTabla.AcceptChanges()

                If Err.Number <> 0 Then
                    MsgBox("Los datos no pueden ser registrados." & "   Error : " & Err.Description, MsgBoxStyle.Critical)
                Else
                    MsgBox("El Centro de costos ha sido modificado con éxito.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information)

                    ' When BorrarDatoNuevoRegistro is set or the name was changed, the boxes are
                    ' cleared and the Activated handler is called directly to rebuild the list, so
                    ' a renamed entry appears in sorted order.
                    If BorrarDatoNuevoRegistro = True Or TextoNombre.Text <> CentroSeleccionado Then
                        SubLimpiarTexto()
                        MCentroCosto_Activated(Me, New System.EventArgs())
                    End If

                    DatosNoGuardados = False

                End If
            Else
                MsgBox("Los datos no pueden ser registrados." & "   Error : " & Err.Description, MsgBoxStyle.Critical)
            End If
        End If

        ' Restores normal error handling and clears Err before the cursor is reset.
        On Error GoTo 0

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs each time the form gains focus, so the list is rebuilt from the database whenever the
    ''' user returns to this window.
    ''' </summary>
    Private Sub MCentroCosto_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        'Actualiza el estado de la ventana 
        SubVerEstadoVentana(Me)

        On Error Resume Next
        ' The whole table is fetched so every centre can be listed, sorted by name.
        Operacion.SubAbrirTablaBD("SELECT * FROM SCentroCosto ORDER BY CentroCosto")

        If Not FunErrorADONET() Then

            ' Clearing first keeps repeated activations from duplicating entries.
            CombinadaSeleccion.Items.Clear()

            For Ciclo = 0 To (TTabla.Rows.Count - 1)

                Dim FilaMaestra As System.Data.DataRow = TTabla.Rows(Ciclo)

                'Carga la lista de opciones para que el usuario seleccione el centro de costos que desea modificar.
                'No se carga la opción "Sin Centro de costos" pues corresponde al registro por defecto y NO puede ser actualizado.
                If FilaMaestra("CentroCosto").ToString <> "Sin Centro de costos" Then
                    CombinadaSeleccion.Items.Add(FilaMaestra("CentroCosto").ToString)
                End If

            Next

            ' Restores the centre that was showing. If assigning it raises an error, the boxes are
            ' emptied. The flag is cleared either way, so the reselection does not count as an
            ' edit.
            If CentroSeleccionado <> "" Then
                CombinadaSeleccion.Text = CentroSeleccionado
                If Err.Number <> 0 Then
                    SubLimpiarTexto()
                End If
                DatosNoGuardados = False
            End If

        End If

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Empties each TextBox placed directly in the DiseñoCentroCosto container. Every change raises
    ''' TextChanged, which is why each caller resets DatosNoGuardados afterwards.
    ''' </summary>
    Private Sub SubLimpiarTexto()

        Dim ControlActual As System.Windows.Forms.Control

        For Each ControlActual In DiseñoCentroCosto.Controls
            If TypeOf ControlActual Is System.Windows.Forms.TextBox Then
                ControlActual.Text = ""
            End If
        Next

    End Sub

    Private Sub CombinadaSeleccion_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaSeleccion.SelectedIndexChanged

        ' An empty selection, such as after the list is cleared, loads nothing.
        If CombinadaSeleccion.Text = "" Then
            Exit Sub
        End If

        ' Pending edits belong to CentroSeleccionado, the previous centre. Saving here writes them
        ' to that row before the new one replaces the text boxes.
        If DatosNoGuardados Then
            If MessageBox.Show("Existen datos anteriores no guardados. ¿Desea guardarlos?", "TelteRix LanbeRen 2010", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
            End If
        End If

        On Error Resume Next
        Operacion.SubAbrirTablaBD("SELECT * FROM SCentroCosto " & "WHERE CentroCosto = '" & Replace(CombinadaSeleccion.Text, "'", "''") & "'")

        ' With no matching row this fails silently, and FunErrorADONET decides whether the boxes
        ' are filled.
        Dim FilaMaestra As System.Data.DataRow = TTabla.Rows(0)

        If Not FunErrorADONET() Then
            TextoNombre.Text = FilaMaestra("CentroCosto").ToString
            TextoCodigo.Text = FilaMaestra("Codigo").ToString
            TextoObservacion.Text = FilaMaestra("Observacion").ToString

            ' Filling the three boxes raised TextChanged, so the flag is reset after them.
            DatosNoGuardados = False

        End If

        ' Recorded even when loading failed, so a later save targets the name now in the list.
        CentroSeleccionado = CombinadaSeleccion.Text

        On Error GoTo 0

    End Sub

    Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click

        If CombinadaSeleccion.Text = "" Then
            MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
            Exit Sub
        End If


        ' The default button is No, so pressing Enter keeps the record.
        If MessageBox.Show("¿Desea eliminar el Centro de costos " & StrConv(CombinadaSeleccion.Text, VbStrConv.UpperCase) & " en forma permanente?", "TelteRix LanbeRen 2010", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor

        On Error Resume Next
        Operacion.SubAbrirTablaBD("SELECT * FROM SCentroCosto " & "WHERE CentroCosto = '" & Replace(CombinadaSeleccion.Text, "'", "''") & "'")

        Dim FilaMaestra As System.Data.DataRow = TTabla.Rows(0)

        If Not FunErrorADONET() Then

            ' Delete only marks the row, and the adapter's Update then removes it from the
            ' database.
            FilaMaestra.Delete()

            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()

            If Err.Number <> 0 Then
                MsgBox("El Centro de costos no ha sido eliminado." & vbCrLf & _
                                   "Error : " & Err.Description, MsgBoxStyle.Critical)
            Else
                ' The deleted name is dropped from the list directly, without querying the table
                ' again.
                CombinadaSeleccion.Items.RemoveAt(CombinadaSeleccion.SelectedIndex)

                SubLimpiarTexto()

                DatosNoGuardados = False

            End If
        End If

        On Error GoTo 0

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub MCentroCosto_Closing(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' The message box is evaluated only when edits exist and a centre was loaded. Answering
        ' Yes saves and cancels the close, so the window stays open.
        If DatosNoGuardados And Not CentroSeleccionado = "" AndAlso MessageBox.Show("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", "TelteRix LanbeRen 2010", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
            eventArgs.Cancel = True
        Else
            ' When the form is allowed to close, a nested item of the main menu is enabled again.
            LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(2).MenuItems.Item(2).Enabled = True
        End If

    End Sub

    Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para eliminar el registro activo en forma permanente"

    End Sub
End Class
