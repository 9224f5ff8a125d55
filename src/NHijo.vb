' Registers children of an employee in an MDI child window and lists each one added during the
' session. On activation, the form fills the employee combo from SEmpleados and labels four
' document-type option buttons from Documentacion. On register, it reads the employee and company
' rows and appends a row to SHijos through the shared TTabla/BDTabla objects, then mirrors that
' row into the TablaHijo list view. The DatosNoGuardados flag is set by edits and cleared by a
' successful save or a change of employee. When the flag is set, closing offers to save first.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class NHijo
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' A new instance becomes the default when it is built by DefInstance, which sets the flag
		' first, or when this form is the entry point's type; the Try swallows reflection
		' failures, such as an entry point of Nothing.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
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

        ' The sorter must be attached here, since TablaHijo_ColumnClick reads lvwColumnSorter for
        ' every column click.
        lvwColumnSorter = New ListViewColumnSorter
        TablaHijo.ListViewItemSorter = lvwColumnSorter

        ' Building the form also parents it to the main window's default instance and shows both,
        ' so reading DefInstance displays the window at once.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
        ' Wired by hand because TextoNacimientoHijo_KeyUp has no Handles clause.
        AddHandler TextoNacimientoHijo.KeyUp, AddressOf TextoNacimientoHijo_KeyUp
    End Sub
#End Region 
#Region "Código del formulario migrado"
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Shared m_vb6FormDefInstance As NHijo
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Loop index over the four option buttons, shared by the register and activation handlers.
    ''' </summary>
    Dim Numero As Byte
    ''' <summary>
    ''' True after typing in the number or observation boxes or checking a document option; false
    ''' after load, a successful save or a change of employee.
    ''' </summary>
    Dim DatosNoGuardados As Boolean

    ''' <summary>
    ''' Rebuilds the form when there is none or the previous one was disposed; the flag makes the
    ''' constructor adopt the new object as the default.
    ''' </summary>
    Public Shared Property DefInstance() As NHijo
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New NHijo()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As NHijo)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub BotonRegistrarHijo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrarHijo.Click
        ' The child's name is the only field checked before saving.
        If TextoNombreHijo.Text = "" Then
            MsgBox("Faltan datos requeridos.", 16)
            Exit Sub
        End If
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        ' From here errors do not stop the method; they are detected by testing Err.Number after
        ' the employee lookup and after the database update.
        On Error Resume Next
        SubAbrirTablaBD("SELECT * FROM SHijos")
        ' Combo items read "Legajo     Apellido Nombre", so the number ends at the first space
        ' from position 2: "125     PEREZ JUAN" gives InStr 4, Left "125 ", Val 125. An empty
        ' combo gives InStr 0, Left "" and Val 0.
        SubAbrirTablaBD2("SELECT * FROM SEmpleados WHERE Legajo =" & Val(Microsoft.VisualBasic.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " "))))
        SubAbrirTablaBD3("SELECT * FROM Empresa")
        If FunErrorADONET() Then Exit Sub
        ' With no matching employee, Rows(0) raises an error that Resume Next suppresses, which is
        ' what makes Err.Number nonzero on the next line.
        With TTabla2.Rows(0)
            If Err.Number Then
                MsgBox("El empleado seleccionado no puede ser encontrado, o no ha sido seleccionado.", 16)
            Else
                Dim Fila As DataRow
                Fila = TTabla.NewRow()
                With TTabla
                    With TTabla3.Rows(0)
                        ' The employer value comes from the first row of Empresa.
                        Fila("Empleador") = .Item("Empleador").ToString
                    End With
                    Fila("Legajo") = Val(Microsoft.VisualBasic.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ")))
                    Fila("ApellidoNombreHijo") = TextoNombreHijo.Text
                    ' The first checked option supplies the document type; if none is checked,
                    ' DocumentoHijo stays unset.
                    For Numero = 0 To 3
                        If OpcionHijo(Numero).Checked Then
                            Fila("DocumentoHijo") = OpcionHijo(Numero).Text
                            Exit For
                        End If
                    Next Numero
                    Fila("NumeroHijo") = TextoNumeroHijo.Text
                    ' An empty birth date leaves the column unset instead of storing an empty
                    ' string.
                    If TextoNacimientoHijo.Text <> "" Then
                        Fila("NacimientoHijo") = TextoNacimientoHijo.Text
                    End If
                    Fila("ObservacionHijo") = TextoObservacionHijo.Text
                    TTabla.Rows.Add(Fila)
                    ' Update writes the added row through the adapter, and AcceptChanges then
                    ' marks the table's rows as unchanged.
                    BDTabla.Update(TTabla)
                    TTabla.AcceptChanges()
                    ' Reports any error raised after the employee check, including one from the
                    ' database update.
                    If Err.Number Then
                        MsgBox("Los datos no pueden ser registrados.  " & " Error : " & Err.Description, 16)
                    Else
                        Dim Ultimo As Integer
                        With TablaHijo
                            ' Ultimo becomes the image index of the new item, one less than the
                            ' item count before it is added.
                            Ultimo = .Items.Count - 1
                            Dim Elemento As New ListViewItem(TextoNombreHijo.Text, Ultimo)
                            For Numero = 0 To 3
                                If OpcionHijo(Numero).Checked Then
                                    Elemento.SubItems.Add(OpcionHijo(Numero).Text)
                                    Exit For
                                End If
                            Next Numero
                            ' Subitems follow the column order set in NHijo_Load: type, number,
                            ' birth date, observations.
                            Elemento.SubItems.Add("" & TextoNumeroHijo.Text)
                            Elemento.SubItems.Add("" & TextoNacimientoHijo.Text)
                            Elemento.SubItems.Add("" & TextoObservacionHijo.Text)
                            .Items.Add(Elemento)
                        End With
                        DatosNoGuardados = False
                        ' BorrarDatoNuevoRegistro decides whether the text boxes are emptied after
                        ' each successful save.
                        If BorrarDatoNuevoRegistro Then SubLimpiarTexto()
                    End If
                End With
            End If
        End With
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub

    Private Sub BotonRegistrarHijo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrarHijo.MouseMove
        Dim Boton As Short = CShort(eventArgs.Button \ &H100000)
        Dim Shift As Short = CShort(System.Windows.Forms.Control.ModifierKeys \ &H10000)
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
    End Sub

    Private Sub CombinadaEmpleado_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaEmpleado.SelectedIndexChanged
        ' The list only shows children registered in this session for the selected employee, so
        ' changing employee empties it.
        DatosNoGuardados = False
        TablaHijo.Items.Clear()
    End Sub

    Private Sub NHijo_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        SubVerEstadoVentana(Me)
        ' Size and position are given in twips and converted to pixels on every activation.
        Me.Height = VB6.TwipsToPixelsY(6615)
        Me.Width = VB6.TwipsToPixelsX(11115)
        Me.Top = VB6.TwipsToPixelsY(10)
        Me.Left = VB6.TwipsToPixelsX(50)
        On Error Resume Next
        SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")
        SubAbrirTablaBD2("SELECT * FROM Documentacion")
        If FunErrorADONET() Then Exit Sub
        ' Takes the first four Documentacion rows in table order; if a row is missing, the error
        ' is suppressed and that button keeps its text.
        For Numero = 0 To 3
            With TTabla2.Rows(Numero)
                OpcionHijo(Numero).Text = .Item("NombreDocumento").ToString
            End With
        Next Numero
        Dim Pasado As String
        ' Clearing and refilling the combo, then restoring its text, can raise
        ' SelectedIndexChanged, which clears the flag, so the flag is saved here and restored
        ' afterwards.
        Dim PendientePasado As Boolean = DatosNoGuardados
        Pasado = CombinadaEmpleado.Text
        CombinadaEmpleado.Items.Clear()
        With TTabla
            For Ciclo = 0 To .Rows.Count - 1
                With .Rows(Ciclo)
                    CombinadaEmpleado.Items.Add(.Item("Legajo").ToString + "     " + .Item("Apellido").ToString + " " + .Item("Nombre").ToString)
                End With
            Next Ciclo
        End With
        CombinadaEmpleado.Text = Pasado
        DatosNoGuardados = PendientePasado
        TablaHijo.Items.Clear()
    End Sub

    Private Sub NHijo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        SubIconSalir(Image2)
        SubIconRegistrar(Image3)
        ' Column indices matter: ColumnClick sorts column 2 as numbers and column 3 as dates.
        DatosNoGuardados = False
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

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Boton As Short = CShort(eventArgs.Button \ &H100000)
        Dim Shift As Short = CShort(System.Windows.Forms.Control.ModifierKeys \ &H10000)
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    Private Sub NHijo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Boton As Short = CShort(eventArgs.Button \ &H100000)
        Dim Shift As Short = CShort(System.Windows.Forms.Control.ModifierKeys \ &H10000)
        Dim x As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub OpcionHijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionHijo.CheckedChanged
        ' Checked is read late-bound from the sender; only becoming checked, not being unchecked,
        ' marks the form as changed.
        If eventSender.Checked Then
            Dim Index As Short = OpcionHijo.GetIndex(eventSender)
            DatosNoGuardados = True
        End If
    End Sub

    Private Sub TextoNombreHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreHijo.KeyPress
        SubMayuscula(eventArgs)
    End Sub

    Private Sub TextoNumeroHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNumeroHijo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        DatosNoGuardados = True
        ' Every key press marks the form as changed; only a null character is discarded.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextoObservacionHijo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoObservacionHijo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        DatosNoGuardados = True
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub NHijo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Style 36 is Yes/No buttons with a question icon. On Yes the form saves and the close is
        ' cancelled even if the save failed, so the user must close again.
        If DatosNoGuardados AndAlso MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", 36) = MsgBoxResult.Yes Then
            BotonRegistrarHijo_Click(BotonRegistrarHijo, New System.EventArgs())
            e.Cancel = True
        Else
            ' Closing without a pending save re-enables the main menu item at positions 2, 1, 1.
            LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(1).MenuItems.Item(1).Enabled = True
        End If
    End Sub

    Private Sub DiseñoHijo_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoHijo.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    ''' <summary>
    ''' Empties only text boxes directly inside DiseñoHijo, plus TextoNumeroHijo by name; option
    ''' buttons and the employee combo keep their values.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        Dim X As Control
        For Each X In DiseñoHijo.Controls
            If TypeOf X Is System.Windows.Forms.TextBox Then
                X.Text = ""
            End If
        Next X
        TextoNumeroHijo.Text = ""
    End Sub

    Private Sub TablaHijo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaHijo.ColumnClick
        ' Determine si una nueva columna fue hecha clic en por el usuario.  Invierta Sort si es necesario
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Revierta el orden de ordenación actual.
            If lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Establezca el número de columna a ordenar; defecto a la orden ascendente.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        ' Establezca el tipo de datos de la columna
        If e.Column = 2 Then
            lvwColumnSorter.DataType = "Numeric"
        ElseIf e.Column = 3 Then
            lvwColumnSorter.DataType = "Date"
        Else
            lvwColumnSorter.DataType = "String"
        End If

        ' Realice la clasificación con esta nueva clase de la columna
        Me.TablaHijo.Sort()
    End Sub

#End Region 
    Private Sub TextoNacimientoHijo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Each key release in the birth date box is handed, with its key code, to
        ' Operacion.SubCondicionFecha.
        Call Operacion.SubCondicionFecha(TextoNacimientoHijo, e.KeyCode)
    End Sub
End Class
