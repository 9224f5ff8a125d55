' Lets the user edit or delete the children recorded for one employee of the payroll currently
' chosen in ISueldos.ListaSueldo. On load, the form fills the employee combo from the Empleado
' table and takes the four document-type labels from the Descripcion table. Picking an employee
' lists that employee's children in TablaHijo, and selecting a row copies it into the edit fields.
' The register and delete buttons each re-query the matching Hijos row through
' SubAbrirTablaBDSueldo and TTablaSueldo, write the change back through BDTablaSueldo, and then
' patch the ListView to match. DatosNoGuardados and SeleccionEmpleado carry state between
' handlers, so a pending edit can be saved before switching employee or closing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class MHijoS
    Inherits System.Windows.Forms.Form

    ' Crear una instancia de la clase ColumnSorter y asignarla 
    ' a la propiedad ListViewItemSorter del ListView.
    Private lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Set to 1 each time an employee is loaded and raised by one per child row, so it ends at the
    ''' row count plus one.
    ''' </summary>
    Private GrillaHijoFila As Integer
    ''' <summary>
    ''' Combo text of the employee whose children are listed, in the form "Legajo     Nombre".
    ''' Register and delete take the Legajo from it, so it must keep matching the displayed list.
    ''' </summary>
    Private SeleccionEmpleado As String
    ''' <summary>
    ''' Dirty flag for the edit fields. Key presses in the number box and clicks on the
    ''' document-type options set it. Saving, deleting, reloading and selecting a row clear it.
    ''' </summary>
    Private DatosNoGuardados As Boolean

    ''' <summary>
    ''' Before the designer code runs, the constructor decides whether this instance becomes the
    ''' shared default instance returned by DefInstance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Only the start-up form claims the default slot here. Any exception raised while
                ' reading the entry point is ignored, and the slot stays empty.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Crear una instancia de una Vista-Columna.
        lvwColumnSorter = New ListViewColumnSorter()

        ' Asignar la Vista-Columna al ListView.
        TablaHijo.ListViewItemSorter() = lvwColumnSorter
        ' TextoNacimientoHijo_KeyUp has no Handles clause, so this line is its only connection to
        ' the text box.
        AddHandler TextoNacimientoHijo.KeyUp, AddressOf TextoNacimientoHijo_KeyUp
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As MHijoS
    Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Lazily creates the default instance, and creates a new one once the previous one has been
	''' disposed. Setting it replaces the shared reference.
	''' </summary>
	Public Shared Property DefInstance() As MHijoS
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag tells the constructor to register the new form as the default instance
				' without running the entry-point check.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MHijoS()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As MHijoS)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 

    ''' <summary>
    ''' Deletes the selected child of the current employee from the Hijos table, after confirmation,
    ''' and then removes the child's row from the ListView.
    ''' </summary>
    Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
        Dim SeleccionHijo As String
        Dim DataRow1 As System.Data.DataRow

        If TextoNombreHijo.Text = "" Then
            MsgBox("Antes debe seleccionar un Hijo.", 16)
            Exit Sub
        End If
        SeleccionHijo = TextoNombreHijo.Text

        ' Style 36 is a Yes/No box with the question icon; 16 and 64, used elsewhere, are the
        ' critical and information icons.
        If MsgBox("¿Desea eliminar el hijo " & StrConv(SeleccionHijo, vbProperCase) & " del empleado " & StrConv(SeleccionEmpleado, vbProperCase) & " en forma permanente?", 36) = vbYes Then
            LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
            On Error Resume Next

            ' The Legajo is the leading number of SeleccionEmpleado: for "123     PEREZ JUAN",
            ' InStr from position 2 finds the space at 4, Left gives "123 " and Val gives 123.
            ' Single quotes are doubled inside the literals, so O'Brien is sent as O''Brien.
            SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, ApellidoNombreHijo FROM Hijos WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Val(VB.Left(SeleccionEmpleado, InStr(2, SeleccionEmpleado, " "))) & " AND ApellidoNombreHijo = '" & Replace(SeleccionHijo, "'", "''") & "'")

            If FunErrorADONET() = True Then Exit Sub

            ' Under Resume Next, an empty result leaves Err set here, and the next test reports
            ' the child as missing.
            DataRow1 = TTablaSueldo.Rows.Item(0)

            If Err.Number <> 0 Then
                MsgBox("No es posible eliminar el hijo seleccionado ya que no existe.", 16)
            Else
                DataRow1.Delete()

                ' Update sends the deletion to the database through the adapter, and AcceptChanges
                ' then clears the row states in the local table.
                BDTablaSueldo.Update(TTablaSueldo)
                TTablaSueldo.AcceptChanges()
                If Err.Number <> 0 Then
                    MsgBox("No es posible eliminar el hijo seleccionado.   Error : " & Err.Description, 16)
                Else

                    Dim Lista As IEnumerator
                    Dim Item As System.Windows.Forms.ListViewItem
                    DatosNoGuardados = False
                    ' Every selected item is removed, not only the first one, because TablaHijo
                    ' may have several rows selected.
                    Lista = TablaHijo.SelectedItems.GetEnumerator
                    While Lista.MoveNext
                        Item = Lista.Current
                        TablaHijo.Items.Remove(Item)
                    End While
                    DatosNoGuardados = False
                End If
            End If

            LanbeRen.DefInstance.Cursor = Cursors.Default
            On Error GoTo 0
        End If
    End Sub

    ''' <summary>
    ''' Each MouseMove handler only writes a hint into panel 0 of the main window's status bar. The
    ''' form's own MouseMove and DiseñoHijo's clear it again.
    ''' </summary>
    Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para eliminar el registro seleccionado"
    End Sub

    ''' <summary>
    ''' Saves the document type, number and birth date of the child named in TextoNombreHijo, for
    ''' the employee in SeleccionEmpleado, and then copies the same values into the selected
    ''' ListView row.
    ''' </summary>
    Private Sub BotonRegistrarHijo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarHijo.Click
        If TextoNombreHijo.Text = "" Then
            MsgBox("Antes debe seleccionar un empleado e hijo.", 16)
            Exit Sub
        End If
        Dim DataRow1, DataRow2 As System.Data.DataRow
        Dim TablaHijos As System.Windows.Forms.ListView

        On Error Resume Next

        ' The Hijos query finds the one row to update. The Descripcion query supplies the four
        ' document-type labels that are stored as DocumentoHijo.
        SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM Hijos WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Val(VB.Left(SeleccionEmpleado, InStr(2, SeleccionEmpleado, " "))) & "And ApellidoNombreHijo = '" & Replace(TextoNombreHijo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo2("SELECT NombreSueldo, DocEmpleado1, DocEmpleado2, DocEmpleado3, DocEmpleado4 FROM Descripcion WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")

        If FunErrorADONET() = True Then Exit Sub

        ' Both rows are read under Resume Next, so a missing Hijos or Descripcion row shows up as
        ' a nonzero Err in the test below.
        DataRow1 = TTablaSueldo.Rows.Item(0)
        DataRow2 = TTablaSueldo2.Rows.Item(0)

        If Not Err.Number <> 0 Then
            ' The stored type is the label text, not an index: DNI takes DocEmpleado1, CI takes
            ' DocEmpleado2, LE takes DocEmpleado4 and LC takes DocEmpleado3, which are the same
            ' columns that Load puts on those options.
            If OpcionDNIHijo.Checked Then
                DataRow1.Item("DocumentoHijo") = DataRow2.Item("DocEmpleado1").ToString
            ElseIf OpcionCIHijo.Checked Then
                DataRow1.Item("DocumentoHijo") = DataRow2.Item("DocEmpleado2").ToString
            ElseIf OpcionLEHijo.Checked Then
                DataRow1.Item("DocumentoHijo") = DataRow2.Item("DocEmpleado4").ToString
            ElseIf OpcionLCHijo.Checked Then
                DataRow1.Item("DocumentoHijo") = DataRow2.Item("DocEmpleado3").ToString
            End If

            ' Prefixing "" makes the value a string, so an empty box is stored as an empty string.
            DataRow1.Item("NumeroHijo") = "" & TextoNumeroHijo.Text
            ' An empty birth date is stored as DBNull. Any other text is handed to the DataRow as
            ' it is, and a value the column rejects raises the error caught just below.
            If TextoNacimientoHijo.Text <> "" Then
                DataRow1.Item("NacimientoHijo") = TextoNacimientoHijo.Text
            Else
                DataRow1.Item("NacimientoHijo") = System.DBNull.Value
            End If

            ' Errors from the field assignments stop the save before anything is sent to the
            ' database.
            If Err.Number <> 0 Then
                MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
                On Error GoTo 0
                Exit Sub
            End If

            BDTablaSueldo.Update(TTablaSueldo)
            TTablaSueldo.AcceptChanges()
            If Err.Number <> 0 Then
                MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
            Else
                ' Subitems 1, 2 and 3 are the Tipo, Documento and Nacimiento columns added in
                ' Load. The row is patched in place instead of reloaded.
                TablaHijos = TablaHijo
                TablaHijos.SelectedItems.Item(0).SubItems(3).Text = TextoNacimientoHijo.Text
                TablaHijos.SelectedItems.Item(0).SubItems(2).Text = TextoNumeroHijo.Text
                If OpcionDNIHijo.Checked Then
                    TablaHijos.SelectedItems.Item(0).SubItems(1).Text = OpcionDNIHijo.Text
                ElseIf OpcionCIHijo.Checked Then
                    TablaHijos.SelectedItems.Item(0).SubItems(1).Text = OpcionCIHijo.Text
                ElseIf OpcionLEHijo.Checked Then
                    TablaHijos.SelectedItems.Item(0).SubItems(1).Text = OpcionLEHijo.Text
                ElseIf OpcionLCHijo.Checked Then
                    TablaHijos.SelectedItems.Item(0).SubItems(1).Text = OpcionLCHijo.Text
                End If
                TablaHijos = Nothing

                DatosNoGuardados = False
            End If
            On Error GoTo 0
        Else
            MsgBox("El registro no puede ser modificado ya que no existe.", 16)
        End If
        On Error GoTo 0
    End Sub

    Private Sub BotonRegistrarHijo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarHijo.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
    End Sub


    ''' <summary>
    ''' Opens the NHijoS dialog modally, but only after an employee has been loaded, because
    ''' SeleccionEmpleado is empty until then.
    ''' </summary>
    Private Sub BotonRegistrarHijoNuevo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarHijoNuevo.Click
        If SeleccionEmpleado = "" Then
            MsgBox("Antes debe seleccionar al empleado que va a adjudicar el hijo.", 64)
            Exit Sub
        End If
        NHijoS.DefInstance.ShowDialog()
    End Sub

    Private Sub BotonRegistrarHijoNuevo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarHijoNuevo.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para ingresar a la ventana Nuevo Hijo"
    End Sub


    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    ''' <summary>
    ''' Reloads TablaHijo with the children of the newly chosen employee and fills the edit fields
    ''' from the first selected row.
    ''' </summary>
    Sub CombinadaEmpleado_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaEmpleado.SelectedIndexChanged
        If DatosNoGuardados Then
            If MsgBox("Existen datos anteriores no guardados. ¿Desea guardarlos?", 36) = MsgBoxResult.Yes Then
                ' Runs before SeleccionEmpleado and the text boxes change, so the pending edit is
                ' saved under the previous employee and child.
                BotonRegistrarHijo_Click(BotonRegistrarHijo, New System.EventArgs())
            End If
        End If

        GrillaHijoFila = 1
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor

        TextoNombreHijo.Text = ""
        TextoNacimientoHijo.Text = ""
        TextoNumeroHijo.Text = ""
        DatosNoGuardados = False

        On Error Resume Next
        ' The Legajo is parsed from the combo text the same way as from SeleccionEmpleado, because
        ' the combo already shows the new employee.
        SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM Hijos WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Val(VB.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " "))))
        SubAbrirTablaBDSueldo2("SELECT NombreSueldo, DocEmpleado1, DocEmpleado2, DocEmpleado3, DocEmpleado4 FROM Descripcion WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")

        If FunErrorADONET() = True Then Exit Sub

        Dim DataRow1, DataRow2 As System.Data.DataRow
        Dim TablaHijos As System.Windows.Forms.ListView

        ' TablaHijo is emptied even when the query returns no rows.
        TablaHijo.Items.Clear()
        TablaHijos = TablaHijo
        With TablaHijos
            Dim Fila, Ciclo As Integer

            For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
                DataRow1 = TTablaSueldo.Rows.Item(Ciclo)
                ' Fila is one less than the index the new item will take. On an empty list it is
                ' -1 and the item lands at 0, so Fila + 1 addresses it. Fila is also passed as the
                ' image index.
                Fila = .Items.Count - 1

                .Items.Add(DataRow1.Item("ApellidoNombreHijo").ToString, Fila)
                .Items(Fila + 1).SubItems.Add("" & DataRow1.Item("DocumentoHijo").ToString)
                .Items(Fila + 1).SubItems.Add("" & DataRow1.Item("NumeroHijo").ToString)
                If IsDBNull(DataRow1.Item("NacimientoHijo")) Then
                    .Items(Fila + 1).SubItems.Add("")
                Else
                    ' Format 2 is the short date format. The value passes through ToString and
                    ' CDate before formatting.
                    .Items(Fila + 1).SubItems.Add("" & VB.FormatDateTime(CDate(DataRow1.Item("NacimientoHijo").ToString), 2))
                End If
                GrillaHijoFila = GrillaHijoFila + 1
            Next

            ' These lines read the first selected item. Under Resume Next, any failure here is
            ' skipped and the fields stay empty.
            TextoNombreHijo.Text = .SelectedItems.Item(0).SubItems(0).Text
            TextoNacimientoHijo.Text = .SelectedItems.Item(0).SubItems(3).Text
            TextoNumeroHijo.Text = .SelectedItems.Item(0).SubItems(2).Text

            DataRow2 = TTablaSueldo2.Rows.Item(0)

            ' The stored type text is compared with each Descripcion label to check the matching
            ' option, in the order 1, 2, 3, 4.
            If .SelectedItems.Item(0).SubItems(1).Text = DataRow2.Item("DocEmpleado1").ToString Then
                OpcionDNIHijo.Checked = True
            ElseIf .SelectedItems.Item(0).SubItems(1).Text = DataRow2.Item("DocEmpleado2").ToString Then
                OpcionCIHijo.Checked = True
            ElseIf .SelectedItems.Item(0).SubItems(1).Text = DataRow2.Item("DocEmpleado3").ToString Then
                OpcionLCHijo.Checked = True
            ElseIf .SelectedItems.Item(0).SubItems(1).Text = DataRow2.Item("DocEmpleado4").ToString Then
                OpcionLEHijo.Checked = True
            End If
        End With

        ' Recorded only after loading, so the save prompt above still refers to the previous
        ' employee.
        SeleccionEmpleado = CombinadaEmpleado.Text
        DatosNoGuardados = False
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets up the list columns, loads the document-type labels and the employee list, and leaves
    ''' the child list and text boxes empty until an employee is chosen.
    ''' </summary>
    Private Sub MHijoS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim DataRow1, DataRow2 As System.Data.DataRow
        Dim Ciclo As Integer

        SubIconSalir(Image2)
        SubIconRegistrar(Image3)
        SubIconEliminar(Image7)

        With TablaHijo
            .FullRowSelect = True
            With .Columns
                ' Column order fixes the subitem indexes used everywhere: 0 Nombre, 1 Tipo, 2
                ' Documento (NumeroHijo), 3 Nacimiento.
                .Add("Nombre", 200, HorizontalAlignment.Left)
                .Add("Tipo", 50, HorizontalAlignment.Left)
                .Add("Documento", 85, HorizontalAlignment.Right)
                .Add("Nacimiento", 85, HorizontalAlignment.Right)
            End With
        End With

        DatosNoGuardados = False
        ' The title names the payroll taken from ISueldos, which must already have one selected.
        DefInstance.Text = "Modificar/Elimiar hijo Sueldo : " & ISueldos.DefInstance.ListaSueldo.Text
        On Error Resume Next

        SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Nombre FROM Empleado WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo2("SELECT NombreSueldo, DocEmpleado1, DocEmpleado2, DocEmpleado3, DocEmpleado4 FROM Descripcion WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")

        If FunErrorADONET() = True Then Exit Sub

        ' Only the first Descripcion row of this payroll is used. Its four labels become the
        ' option captions that TablaHijo_SelectedIndexChanged later compares against.
        DataRow1 = TTablaSueldo2.Rows.Item(0)
        OpcionDNIHijo.Text = DataRow1.Item("DocEmpleado1").ToString
        OpcionCIHijo.Text = DataRow1.Item("DocEmpleado2").ToString
        OpcionLCHijo.Text = DataRow1.Item("DocEmpleado3").ToString
        OpcionLEHijo.Text = DataRow1.Item("DocEmpleado4").ToString

        CombinadaEmpleado.Items.Clear()
        For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
            DataRow2 = TTablaSueldo.Rows.Item(Ciclo)
            ' Five spaces separate Legajo from Nombre. Parsing the Legajo relies on its first
            ' space coming right after the number.
            CombinadaEmpleado.Items.Add("" & DataRow2.Item("Legajo").ToString & "     " & DataRow2.Item("Nombre").ToString)
        Next
        TablaHijo.Items.Clear()

        SubLimpiarTexto()
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Moving over a bare area of the form clears the hint that a button left in the status bar.
    ''' </summary>
    Private Sub MHijoS_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    ''' <summary>
    ''' Any key marks the data as dirty. A NUL character (code 0) is discarded by marking the event
    ''' handled.
    ''' </summary>
    Private Sub TextoNumeroHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNumeroHijo.KeyPress
        Dim KeyAscii As Short = Microsoft.VisualBasic.Asc(eventArgs.KeyChar)
        DatosNoGuardados = True
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' If there are unsaved edits for a loaded employee and the user chooses to save, the save runs
    ''' and the close is cancelled, so the form stays open. Choosing No lets it close.
    ''' </summary>
    Private Sub MHijoS_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DatosNoGuardados And SeleccionEmpleado <> "" Then
            If MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", 36) = MsgBoxResult.Yes Then
                BotonRegistrarHijo_Click(BotonRegistrarHijo, New System.EventArgs())
                e.Cancel = True
            End If
        End If
    End Sub


    Private Sub DiseñoHijo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoHijo.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    ''' <summary>
    ''' Only text boxes that are direct children of DiseñoHijo are cleared by the loop.
    ''' TextoNumeroHijo is cleared explicitly as well.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        Dim Control As System.Windows.Forms.Control

        For Each Control In DiseñoHijo.Controls
            If TypeOf (Control) Is System.Windows.Forms.TextBox Then Control.Text = ""
        Next
        TextoNumeroHijo.Text = ""
    End Sub

    Private Sub OpcionDNIHijo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcionDNIHijo.Click
        DatosNoGuardados = True
    End Sub

    Private Sub OpcionCIHijo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcionCIHijo.Click
        DatosNoGuardados = True
    End Sub

    Private Sub OpcionLCHijo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcionLCHijo.Click
        DatosNoGuardados = True
    End Sub

    Private Sub OpcionLEHijo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcionLEHijo.Click
        DatosNoGuardados = True
    End Sub

    ''' <summary>
    ''' The Count test is needed because the event also fires when the selection is cleared. The
    ''' document option is checked by comparing the row's Tipo text with the option captions set in
    ''' Load.
    ''' </summary>
    Private Sub TablaHijo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaHijo.SelectedIndexChanged
        With TablaHijo
            If .SelectedItems.Count > 0 Then
                TextoNombreHijo.Text = .SelectedItems.Item(0).SubItems(0).Text
                TextoNacimientoHijo.Text = .SelectedItems.Item(0).SubItems(3).Text
                TextoNumeroHijo.Text = .SelectedItems.Item(0).SubItems(2).Text

                If .SelectedItems.Item(0).SubItems(1).Text = OpcionDNIHijo.Text Then
                    OpcionDNIHijo.Checked = True
                ElseIf .SelectedItems.Item(0).SubItems(1).Text = OpcionCIHijo.Text Then
                    OpcionCIHijo.Checked = True
                ElseIf .SelectedItems.Item(0).SubItems(1).Text = OpcionLCHijo.Text Then
                    OpcionLCHijo.Checked = True
                ElseIf .SelectedItems.Item(0).SubItems(1).Text = OpcionLEHijo.Text Then
                    OpcionLEHijo.Checked = True
                End If
                ' A freshly selected row counts as saved, so earlier unsaved edits are dropped
                ' without a prompt.
                DatosNoGuardados = False
            End If
        End With
    End Sub

    Private Sub TablaHijo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaHijo.ColumnClick
        ' Determinar si ya se hizo clic en esta columna.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Revertir la dirección de ordenación actual de esta columna.
            If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Establecer el número de la columna que se va a ordenar; de forma
            ' predeterminada, en orden ascendente.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Establecer el tipo de ordenación en función del tipo
        ' de datos de la columna.
        If (e.Column = 2) Then
            ' Column 2 holds the document number and column 3 the short-date birth date, so they
            ' are given numeric and date comparison.
            lvwColumnSorter.DataType = "Numeric"
        ElseIf (e.Column = 3) Then
            lvwColumnSorter.DataType = "Date"
        Else
            lvwColumnSorter.DataType = "String"
        End If

        ' Realizar la ordenación con estas nuevas opciones de ordenación.
        Me.TablaHijo.Sort()
    End Sub

    ''' <summary>
    ''' After each key release, hands the birth-date box and the key code to
    ''' Operacion.SubCondicionFecha.
    ''' </summary>
    Private Sub TextoNacimientoHijo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Call Operacion.SubCondicionFecha(TextoNacimientoHijo, e.KeyCode)
    End Sub
End Class
