' Maintains categories in a single window: activating the form loads every category except "Sin
' Categoría" into a combo box, and choosing one fills the text boxes with that row's fields. The
' Register and Delete buttons reload the chosen row by name into TCategoria, then change it and
' push the change through BDCategoria. Two fields shared by all handlers drive the flow:
' SeleccionCategoria holds the name of the last category shown, and DatosNoGuardados records
' unsaved typing. Changing the selection or closing the form while that flag is set offers to save
' before going on.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Friend Partial Class MCategoria
	Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As MCategoria
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared form, creating a new one whenever none exists or the previous one was
	''' disposed, so closing the window and opening it again gives a fresh form. The initializing
	''' flag is True only while the constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As MCategoria
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MCategoria()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As MCategoria)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	'Esta variable es usada para determinar cual categoría ha sido seleccionada
	Dim SeleccionCategoria As String
	'Indica si los datos ingresados no han sido guardados todavía
	Dim DatosNoGuardados As Boolean

	Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
		Dim TRegistro As System.Data.DataRow
		
		' DefaultButton2 makes "No" the default answer, so pressing Enter does not delete.
		If MsgBox("¿Desea eliminar la categoría " & StrConv(SeleccionCategoria, VbStrConv.UpperCase) & " en forma permanente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
			On Error Resume Next
			' The row is reloaded by the stored name rather than the combo text, so the category
			' whose fields are on screen is the one deleted.
			SubSeleccionarRegistroCategoria((SeleccionCategoria))
			If FunErrorADONET() Then
				Exit Sub
			End If
			' With Resume Next active, an empty result makes Rows(0) fail and set Err, which is
			' read below as "the category does not exist".
			TRegistro = TCategoria.Rows(0)
			If Err.Number Then
				MsgBox("No es posible eliminar la categoría seleccionada ya que no existe.", MsgBoxStyle.Critical)
			Else
				TRegistro.Delete()
				' Update sends the deletion to the database. If it is refused, for example because
				' a concept or employee still uses the category, Err is set and the combo item is
				' left in place.
				BDCategoria.Update(TCategoria)
				TCategoria.AcceptChanges()
				If Err.Number Then
					MsgBox("No es posible eliminar la categoría seleccionada. Recuerde que para poder eliminar una Categoría, no debe ser usada por ningún Concepto ni Empleado.   Error : " & Err.Description, MsgBoxStyle.Critical)
				Else
					' The removed item is the current combo entry, which matches
					' SeleccionCategoria because that field is set from the combo on each
					' selection.
					Me.CombinadaCategoria.Items.RemoveAt(Me.CombinadaCategoria.SelectedIndex)
					SubLimpiarTexto()
					Me.BotonRegistrar.Enabled = False
					Me.BotonEliminar.Enabled = False
				End If
			End If
			On Error GoTo 0
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		End If
	End Sub

    Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove
        ' Turns WinForms flag values into VB6-style numbers, for example Left (&H100000) becomes 1
        ' and Right (&H200000) becomes 2. Shift (&H10000) becomes 1 and Control (&H20000) becomes
        ' 2. The pixel-to-twip conversions use 15 twips per pixel at 96 DPI.
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para eliminar el registro activo en forma permanente"
    End Sub

    Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
        Dim TRegistro As System.Data.DataRow


        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        On Error Resume Next
        ' Saving targets SeleccionCategoria, the category last shown, even when the name box has
        ' been edited.
        SubSeleccionarRegistroCategoria((SeleccionCategoria))
        If FunErrorADONET() Then
            Exit Sub
        End If
        TRegistro = TCategoria.Rows(0)
        If Err.Number Then
            MsgBox("No es posible editar la categoría seleccionada ya que no existe.", MsgBoxStyle.Critical)
        Else
            TRegistro.Item("Observacion") = TextoObservacion.Text
            ' The name is stored trimmed, while the observation is stored exactly as typed.
            TRegistro.Item("Categoria") = Trim(TextoNombre.Text)
            BDCategoria.Update(TCategoria)
            TCategoria.AcceptChanges()
            If Err.Number Then
                MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            Else
                MsgBox("La categoría modificada ha sido registrada.", MsgBoxStyle.Information)
                DatosNoGuardados = False
                ' StrComp here is binary and case-sensitive, so renaming "Obrero" to "obrero" also
                ' counts as a change. The form is then cleared and the list is rebuilt through
                ' Activated so the new name appears.
                If BorrarDatoNuevoRegistro = True Or StrComp(TextoNombre.Text, SeleccionCategoria) <> 0 Then
                    SubLimpiarTexto()
                    MCategoria_Activated(Me, New System.EventArgs())
                End If
            End If
        End If
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
    End Sub

	'Muestra los datos de la caterogía seleccionada
    Private Sub CombinadaCategoria_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCategoria.SelectedIndexChanged
        Dim TRegistro As System.Data.DataRow
        ' This check runs before SeleccionCategoria is updated at the end of this handler, so a
        ' "Yes" saves the previously shown category and not the newly picked one.
        If DatosNoGuardados = True Then
            If MsgBox("Existen datos anteriores no guardados. ¿Desea guardarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
            Else
                DatosNoGuardados = False
            End If
        End If
        SubLimpiarTexto()
        ' An empty selection leaves the boxes cleared and SeleccionCategoria unchanged.
        If StrComp(CombinadaCategoria.Text, "") = 0 Then
            Exit Sub
        End If
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        On Error Resume Next
        SubSeleccionarRegistroCategoria((CombinadaCategoria.Text))
        If FunErrorADONET() Then
            Exit Sub
        End If
        TRegistro = TCategoria.Rows(0)
        If Err.Number Then
            TextoNombre.Text = ""
            TextoObservacion.Text = ""
            BotonRegistrar.Enabled = False
            BotonEliminar.Enabled = False
        Else
            TextoNombre.Text = TRegistro.Item("Categoria").ToString
            TextoObservacion.Text = "" & TRegistro.Item("Observacion").ToString
            BotonRegistrar.Enabled = True
            BotonEliminar.Enabled = True
        End If
        On Error GoTo 0
        ' Set even when the row was not found, so later saves and deletes look up this name.
        SeleccionCategoria = CombinadaCategoria.Text
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    Private Sub MCategoria_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim TRegistro As System.Data.DataRow

        SubVerEstadoVentana(Me)
        ' Pending notes are kept as typed, so the list is not reloaded until they are saved.
        If DatosNoGuardados = True Then
            Exit Sub
        End If
        On Error Resume Next
        ' Fills TTabla sorted by name, and the loop below reads from it.
        SubAbrirTablaBD("SELECT * FROM SCategoria ORDER BY Categoria")
        If FunErrorADONET() Then
            Exit Sub
        End If
        On Error GoTo 0
        SubLimpiarTexto()
        CombinadaCategoria.Items.Clear()
        'Aqui se realiza el cargado de las categorías existentes
        For Ciclo = 0 To TTabla.Rows.Count - 1
            TRegistro = TTabla.Rows(Ciclo)
            'Las categorías Sin Categoría no se agregan
            If StrComp(TRegistro.Item("Categoria").ToString, "Sin Categoría") <> 0 Then
                CombinadaCategoria.Items.Add(TRegistro.Item("Categoria").ToString)
            End If
        Next Ciclo
        On Error Resume Next
        ' Restores the previous selection after the reload. Resume Next covers the case where that
        ' name is no longer in the list.
        CombinadaCategoria.Text = SeleccionCategoria
        On Error GoTo 0
    End Sub

    Private Sub MCategoria_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call SubIconSalir(Image2)
        Call SubIconRegistrar(Image1)
        Call SubIconEliminar(Image7)
        With Me
            ' At 96 DPI, 4185 twips is 279 pixels high and 7485 twips is 499 pixels wide.
            .Height = VB6.TwipsToPixelsY(4185)
            .Width = VB6.TwipsToPixelsX(7485)
            .Top = VB6.TwipsToPixelsY(10)
        End With
        ' Starting with no selection keeps the Closing prompt from appearing until a category has
        ' been shown.
        SeleccionCategoria = ""
        DatosNoGuardados = False
    End Sub

    Private Sub MCategoria_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub


    Private Sub TextoObservacion_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoObservacion.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Every key typed in the observation box marks the form as having unsaved changes, even
        ' keys that are then discarded.
        DatosNoGuardados = True
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub MCategoria_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The prompt appears only when there are pending changes and a category has been selected,
        ' because saving needs a row to look up.
        If DatosNoGuardados = True And StrComp(SeleccionCategoria, "") <> 0 Then
            If MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
                ' The close is cancelled after saving, so the user has to close again. By then a
                ' successful save has cleared the flag, so the form closes.
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Re-enables the main window's menu item at that fixed submenu position.
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4).MenuItems(2).Enabled = True
    End Sub

    Private Sub DiseñoCategoria_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoCategoria.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

	'Elimina cualquier texto que aparezca en las etiquetas de texto
    Private Sub SubLimpiarTexto()
        Dim Control As System.Windows.Forms.Control
        ' Only direct children of DiseñoCategoria are visited, so text boxes nested in inner
        ' containers and the combo box keep their text.
        For Each Control In Me.DiseñoCategoria.Controls
            If TypeOf Control Is System.Windows.Forms.TextBox Then
                Control.Text = ""
            End If
        Next Control
    End Sub
End Class
