' Manages the children recorded for each employee: an employee combo, a list of that employee's
' children and edit boxes for the selected child. Activated reloads employees and the four
' document-type captions, and choosing an employee queries SHijos for that Legajo and fills
' TablaHijo. Selecting a row copies it into the edit boxes, and the register and delete buttons
' find the matching SHijos row by Legajo and child name, then save it through BDTabla and mirror
' the change in the list. A shared DatosNoGuardados flag tracks unsaved edits so that switching
' employee or closing can offer to save first.
Imports System.Data.SqlClient
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Imports System.ComponentModel

Friend Class MHijo
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set only while Activated restores the combo text, so CombinadaEmpleado_SelectedIndexChanged
    ''' returns at once instead of reloading and resetting state.
    ''' </summary>
    Private CambioInterno As Boolean

    ''' <summary>
    ''' Shared loop counter for every pass over the four OpcionHijo buttons.
    ''' </summary>
    Private Numero As Byte
    ''' <summary>
    ''' Combo text of the employee whose children are listed, as "Legajo     Apellido Nombre". It is
    ''' set only after a load finishes, so a save offered during a switch still targets the previous
    ''' employee.
    ''' </summary>
    Private SeleccionEmpleado As String
    ''' <summary>
    ''' Unsaved-edit flag, set by key presses and option changes and cleared after a load, a row
    ''' selection, a save or a delete.
    ''' </summary>
    Private DatosNoGuardados As Boolean

#Region "Código del asistente para formularios de Windows"

    ' La propiedad DefInstance protege de la creación en la aplicación del objeto del formulario predeterminado
    Private Shared m_vb6FormDefInstance As MHijo
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns one shared form, creating a new one when none exists or the previous one was
    ''' disposed; m_InitializingDefInstance is true only while that constructor runs. The setter
    ''' replaces the instance outright.
    ''' </summary>
    Public Shared Property DefInstance() As MHijo
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New MHijo()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MHijo)
            m_vb6FormDefInstance = Value
        End Set
    End Property

#End Region


#Region "Rutinas de Carga"
    Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click

        ' TablaHijo_SelectedIndexChanged fills the name only when a row is selected, so a blank
        ' name means there is nothing to delete.
        If TextoNombreHijo.Text = "" Then
            MsgBox("Antes debe seleccionar un Hijo.", 16)
            Exit Sub
        End If

        If MsgBox("¿Desea eliminar el hijo " & StrConv(TablaHijo.SelectedItems(0).SubItems(0).Text, 1) _
                    & " del empleado " & StrConv(SeleccionEmpleado, 1) & " en forma permanente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then

            ' From here on, a failed query, a missing row or a failed update sets Err instead of
            ' throwing, and each step is followed by an Err check.
            On Error Resume Next

            ' The Legajo is the number before the first space of the combo text: for "125
            ' Perez Juan", InStr from position 2 finds the space at 4, Left gives "125 " and Val
            ' gives 125. Quotes in the name are doubled for the SQL literal.
            SubAbrirTablaBD("SELECT * FROM SHijos WHERE Legajo = " _
                   & Val(Microsoft.VisualBasic.Left(SeleccionEmpleado, InStr(2, SeleccionEmpleado, " "))) & "And ApellidoNombreHijo = '" & Replace(TextoNombreHijo.Text, "'", "''") & "'")
            If FunErrorADONET() Then Exit Sub

            Dim Fila As DataRow
            ' With no matching row, Rows(0) fails and the Err check below reports that the child
            ' does not exist.
            Fila = TTabla.Rows(0)

            If ERR.Number <> 0 Then
                MsgBox("No es posible eliminar el hijo seleccionado ya que no existe.", 16)
                Exit Sub
            End If

            Fila.Delete()
            ' The deletion is sent to the database before AcceptChanges; calling AcceptChanges
            ' first would drop the deleted row from TTabla and leave nothing for Update to send.
            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()

            If ERR.Number <> 0 Then
                MsgBox("No es posible eliminar el hijo seleccionado. " & _
                "  Error : " & ERR.Description, 16)
            Else
                Dim Item As ListViewItem
                ' The list rows are removed only after the database delete succeeded, keeping
                ' TablaHijo in step with SHijos.
                For Each Item In TablaHijo.SelectedItems()
                    TablaHijo.Items.Remove(Item)
                Next
                DatosNoGuardados = False
            End If
            On Error GoTo 0
        End If

    End Sub
    ''' <summary>
    ''' Puts a hint for this button into the first panel of the main window's status bar.
    ''' </summary>
    Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para eliminar el registro seleccionado"
    End Sub

    Private Sub BotonRegistrarHijo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarHijo.Click

        If TextoNombreHijo.Text = "" Then
            MsgBox("Faltan datos requeridos.", 16)
            Exit Sub
        End If

        On Error Resume Next

        ' Same Legajo-and-name lookup as deletion; the name is only a search key here, so this
        ' button updates an existing child and cannot add or rename one.
        SubAbrirTablaBD("SELECT * FROM SHijos WHERE Legajo = " _
                & Val(Microsoft.VisualBasic.Left(SeleccionEmpleado, InStr(2, SeleccionEmpleado, " "))) & "And ApellidoNombreHijo = '" & Replace(TextoNombreHijo.Text, "'", "''") & "'")
        If FunErrorADONET() Then Exit Sub

        Dim Fila As DataRow
        Fila = TTabla.Rows(0)

        If ERR.Number = 0 Then
            ' The first checked of the four options supplies the document type; if none is
            ' checked, DocumentoHijo keeps its stored value.
            For Numero = 0 To 3
                If OpcionHijo(Numero).Checked Then
                    Fila("DocumentoHijo") = OpcionHijo(Numero).Text
                    Exit For
                End If
            Next Numero
            Fila("NumeroHijo") = TextoNumeroHijo.Text

            ' A blank birth date leaves the stored date unchanged rather than clearing it.
            If TextoNacimientoHijo.Text <> "" Then
                Fila("NacimientoHijo") = TextoNacimientoHijo.Text
            End If
            ' The observation is written only when it differs from the text shown in the list,
            ' column 4 of the selected row.
            If TextoObservacionHijo.Text <> TablaHijo.SelectedItems(0).SubItems(4).Text Then
                Fila("ObservacionHijo") = TextoObservacionHijo.Text
            End If

            ' Assignment failures, such as a birth date that cannot be converted, stop the save
            ' here before anything reaches the database.
            If ERR.Number <> 0 Then
                MsgBox("Los datos no son correctos." & _
                       "   Error : " & ERR.Description, 16)
            Else
                BDTabla.Update(TTabla)
                TTabla.AcceptChanges()
                If ERR.Number <> 0 Then
                    MsgBox("Los datos no pueden ser registrados." & _
                           "   Error : " & ERR.Description, 16)
                Else
                    ' The list row is changed only after a successful update, using the same
                    ' column order as the load: 1 type, 2 number, 3 birth date, 4 observations.
                    With TablaHijo
                        .SelectedItems(0).SubItems(3).Text = TextoNacimientoHijo.Text
                        .SelectedItems(0).SubItems(2).Text = TextoNumeroHijo.Text
                        For Numero = 0 To 3
                            If OpcionHijo(Numero).Checked Then
                                .SelectedItems(0).SubItems(1).Text = OpcionHijo(Numero).Text
                                Exit For
                            End If
                        Next Numero
                        .SelectedItems(0).SubItems(4).Text = "" & TextoObservacionHijo.Text
                    End With
                    DatosNoGuardados = False
                End If
            End If
        Else
            MsgBox("El registro no puede ser modificado ya que no existe.", 16)
            Exit Sub
        End If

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

    Private Sub CombinadaEmpleado_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaEmpleado.SelectedIndexChanged
        If CambioInterno = True Then Exit Sub
        ' This runs before SeleccionEmpleado changes, so the offered save writes to the employee
        ' whose children are still shown.
        If DatosNoGuardados = True Then
            If MsgBox("Existen datos anteriores no guardados. ¿Desea guardarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                BotonRegistrarHijo_Click(BotonRegistrarHijo, New System.EventArgs())
            End If
        End If
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor

        On Error Resume Next

        ' Loads every child of the chosen employee, using the same Legajo parsing as the button
        ' handlers.
        SubAbrirTablaBD("SELECT * FROM SHijos WHERE Legajo = " & Val(Microsoft.VisualBasic.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " "))))
        If FunErrorADONET() Then Exit Sub

        TablaHijo.Items.Clear()
        With TablaHijo
            Dim Fila As DataRow
            Dim TotalItems As Integer
            On Error Resume Next
            For Ciclo = 0 To TTabla.Rows.Count - 1
                Fila = TTabla.Rows(Ciclo)
                ' Items.Add with a string and an integer takes the integer as an image index;
                ' TotalItems + 1 is the index of the item just added, which then receives the four
                ' sub-items.
                TotalItems = .Items.Count - 1
                .Items.Add(Fila("ApellidoNombreHijo").ToString(), TotalItems)
                .Items(TotalItems + 1).SubItems.Add("" & Fila("DocumentoHijo").ToString)
                .Items(TotalItems + 1).SubItems.Add("" & Fila("NumeroHijo").ToString)
                ' A null birth date shows as blank; otherwise FormatDateTime with 2 gives the
                ' short date format.
                .Items(TotalItems + 1).SubItems.Add("" & If(IsDBNull(Fila("NacimientoHijo")), "", FormatDateTime(Fila("NacimientoHijo").ToString, 2)))
                .Items(TotalItems + 1).SubItems.Add("" & Fila("ObservacionHijo").ToString)

            Next
        End With

        On Error GoTo 0
        ' Calling the selection handler with nothing selected clears the edit boxes, so no fields
        ' from the previous employee remain.
        TablaHijo_SelectedIndexChanged(TablaHijo, New System.EventArgs())
        DatosNoGuardados = False
        SeleccionEmpleado = CombinadaEmpleado.Text
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Runs on every activation, so employees and document types are re-read and the list and boxes
    ''' are cleared each time the form regains focus.
    ''' </summary>
    Private Sub MHijo_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        SubVerEstadoVentana(Me)
        On Error Resume Next

        SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")
        SubAbrirTablaBD2("SELECT * FROM Documentacion")
        ' One error check covers both queries.
        If FunErrorADONET() Then Exit Sub

        TablaHijo.Items.Clear()
        SubLimpiarTexto()

        ' The four OpcionHijo captions are the first four rows of Documentacion, in the order the
        ' query returns them.
        For Numero = 0 To 3
            Dim Fila As DataRow
            Fila = TTabla2.Rows(Numero)
            OpcionHijo(Numero).Text = Fila("NombreDocumento").ToString
        Next Numero

        CombinadaEmpleado.Items.Clear()
        Dim Fila2 As DataRow
        For Ciclo = 0 To TTabla.Rows.Count - 1
            Fila2 = TTabla.Rows(Ciclo)
            CombinadaEmpleado.Items.Add(Fila2("Legajo").ToString & _
                    "     " & Fila2("Apellido").ToString & " " & Fila2("Nombre").ToString)
        Next Ciclo

        On Error GoTo 0
        ' Restores the previous employee in the combo with CambioInterno set, so the selection
        ' handler does not query again.
        If SeleccionEmpleado <> "" Then
            CambioInterno = True
            On Error Resume Next
            CombinadaEmpleado.Text = SeleccionEmpleado
            On Error GoTo 0 : CambioInterno = False
        End If
    End Sub

    Private Sub MHijo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SubIconSalir(Image2)
        SubIconRegistrar(Image3)
        SubIconEliminar(Image7)

        DatosNoGuardados = False
        ' Sizes and positions are given in twips and converted to pixels; at 96 DPI (15 twips per
        ' pixel) the 11220-twip width becomes 748 pixels.
        Me.Height = VB6.TwipsToPixelsY(5790)
        Me.Width = VB6.TwipsToPixelsX(11220)
        Me.Top = VB6.TwipsToPixelsY(40)
        Me.Left = VB6.TwipsToPixelsX(50)

        CambioInterno = False
        SeleccionEmpleado = ""

        ' The five columns fix the sub-item indexes used throughout: 0 name, 1 type, 2 number, 3
        ' birth date, 4 observations.
        With TablaHijo
            .FullRowSelect = True
            With .Columns
                .Add("Nombre", 200, HorizontalAlignment.Left)
                .Add("Tipo", 50, HorizontalAlignment.Left)
                .Add("Documento", 85, HorizontalAlignment.Right)
                .Add("Nacimiento", 85, HorizontalAlignment.Right)
                .Add("Observaciones", 200, HorizontalAlignment.Left)
            End With
        End With
    End Sub

    Private Sub MHijo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub OpcionHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionHijo.CheckedChanged
        ' Only the button becoming checked marks data as unsaved; the one being unchecked fires
        ' too and is ignored.
        If eventSender.Checked Then
            Dim Index As Short = OpcionHijo.GetIndex(eventSender)
            DatosNoGuardados = True
        End If
    End Sub

    Private Sub TextoNumeroHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNumeroHijo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Any character typed counts as an edit, even one that leaves the text unchanged.
        DatosNoGuardados = True
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub TextoObservacionHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoObservacionHijo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        DatosNoGuardados = True
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub MHijo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' And binds before AndAlso here, so the question is shown only when there are unsaved
        ' edits and an employee is chosen.
        If DatosNoGuardados And CombinadaEmpleado.Text <> "" AndAlso MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            BotonRegistrarHijo_Click(BotonRegistrarHijo, New System.EventArgs())
            ' Closing is cancelled after the save, so the user must close again; the menu entry
            ' below is re-enabled only on a close that goes ahead.
            e.Cancel = True
        Else
            LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(1).MenuItems(2).Enabled = True
        End If
    End Sub
    Private Sub DiseñoHijo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoHijo.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub SubLimpiarTexto()
        Dim ctl As System.Windows.Forms.Control
        ' Only text boxes placed directly inside DiseñoHijo are cleared; TextoNumeroHijo is then
        ' cleared separately whatever its container.
        For Each ctl In DiseñoHijo.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox Then  '  es TEXTO
                ctl.Text = ""     '  Hace CLEAR
            End If
        Next ctl
        TextoNumeroHijo.Text = ""
    End Sub


    Private Sub TablaHijo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaHijo.SelectedIndexChanged
        Dim ListView As ListView
        ListView = TablaHijo
        TextoNombreHijo.Text = ""
        TextoNacimientoHijo.Text = ""
        TextoNumeroHijo.Text = ""
        TextoObservacionHijo.Text = ""
        ' If the row's type text matches none of the four captions, the previously checked option
        ' stays checked.
        If ListView.SelectedItems.Count > 0 Then
            TextoNombreHijo.Text = ListView.SelectedItems(0).SubItems(0).Text
            TextoNacimientoHijo.Text = ListView.SelectedItems(0).SubItems(3).Text
            TextoNumeroHijo.Text = ListView.SelectedItems(0).SubItems(2).Text
            For Numero = 0 To 3
                If OpcionHijo(Numero).Text = ListView.SelectedItems(0).SubItems(1).Text Then
                    OpcionHijo(Numero).Checked = True
                    Exit For
                End If
            Next Numero
            TextoObservacionHijo.Text = ListView.SelectedItems(0).SubItems(4).Text
        End If

        ' Setting Checked above fires OpcionHijo_CheckedChanged, which marks data as unsaved; this
        ' reset undoes that, since only the user's edits should count.
        DatosNoGuardados = False

    End Sub
    ''' <summary>
    ''' Holds the sort column, direction and comparison type for TablaHijo.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' A second click on the same column reverses the direction; a new column starts ascending.
    ''' Column 2 compares as numbers and column 3 as dates, so "10" sorts after "9" and dates sort
    ''' by time rather than by their text.
    ''' </summary>
    Private Sub TablaHijo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaHijo.ColumnClick

        ' Determino si la columna ya esta seleccionada y ordeno.
        If (e.Column = lvwColumnSorter.SortColumn) Then

            ' Reversing the current sort order.
            If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If

        Else

            ' Estableciendo el numero de la columna a ordenar y su tipo
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending

        End If

        Select Case e.Column
            Case 2
                lvwColumnSorter.DataType = "Numeric"
            Case 3
                lvwColumnSorter.DataType = "Date"
            Case Else
                lvwColumnSorter.DataType = "String"
        End Select

        ' Performing the sort with these new sort options.
        Me.TablaHijo.Sort()
    End Sub
#End Region
    ''' <summary>
    ''' Hands the birth-date box and the released key's code to Operacion.SubCondicionFecha.
    ''' </summary>
    Private Sub TextoNacimientoHijo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Call Operacion.SubCondicionFecha(TextoNacimientoHijo, e.KeyCode)
    End Sub
End Class
