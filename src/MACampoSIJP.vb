' Lets the user pick one of the variable fields (rows of SCampoSIJP with Tipo 'V'), see every
' employee's value for it, and then edit a value, rename the field or delete it. It also prints a
' listing of all employee field values. Activated fills the field combo, and choosing a field
' fills TablaCampo. Choosing a row copies its value into the editor that matches the field's type,
' and BotonModificar writes it back through the shared TTabla/BDTabla pair. DatosNoGuardados
' tracks unsaved edits between these steps. BotonListado builds InformacionImpresion, which
' PrintDocumento_PrintPage then splits into pages using CountChars and PageNumber.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class MACampoSIJP
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created and attached in the constructor, and detached while TablaCampo is refilled so that
    ''' new items keep their insertion index.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Name of the field currently loaded into TablaCampo. It is the key for the delete and modify
    ''' queries, and it is compared with TextoNombreCampo to decide whether a rename is needed.
    ''' </summary>
    Private CampoSeleccion As String
	''' <summary>
	''' Set by the key and text handlers of the editors and cleared after a load or a save. It
	''' drives the save prompts on field change and on close.
	''' </summary>
	Private DatosNoGuardados As Boolean
    ''' <summary>
    ''' Full listing text built by BotonListado_Click. PrintPage consumes it page by page.
    ''' </summary>
    Private InformacionImpresion As String
    ''' <summary>
    ''' Character offset into InformacionImpresion where the next page starts. It survives between
    ''' PrintPage calls and returns to 0 after the last page.
    ''' </summary>
    Private CountChars As Integer
    ''' <summary>
    ''' Number of the page currently being laid out, counting skipped pages too. It is reset
    ''' together with CountChars.
    ''' </summary>
    Private PageNumber As Integer
    
    Public Sub New()
        MyBase.New()
        ' Registers the first instance as the shared default instance, either when DefInstance is
        ' creating it or when this form is the assembly's start-up type.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the entry-point check is ignored, so construction always goes
                ' on.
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
        ' The sorter can only be assigned here, after InitializeComponent has created TablaCampo.
        lvwColumnSorter = New ListViewColumnSorter
        Me.TablaCampo.ListViewItemSorter = lvwColumnSorter
        ' The form opens as an MDI child of the main form, and both are shown, so creating an
        ' instance already displays it.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As MACampoSIJP
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Lazily creates a new form when none exists or the previous one was disposed. The flag makes
    ''' the constructor register that new form as the default.
    ''' </summary>
    Public Shared Property DefInstance() As MACampoSIJP
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New MACampoSIJP
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MACampoSIJP)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

	''' <summary>
	''' Asks for confirmation and then loads the SCampoSIJP row named by CampoSeleccion, with single
	''' quotes doubled for the SQL literal. It deletes that row through BDTabla.
	''' </summary>
	Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
        
        If MsgBox("¿Desea eliminar el campo " & UCase(CampoSeleccion) & " en forma permanente?", 292) = MsgBoxResult.Yes Then
            ' Errors do not stop the handler: a missing row at TTabla.Rows(0) only sets Err, and
            ' FunErrorADONET is consulted before the row is used.
            On Error Resume Next
            Call SubAbrirTablaBD("SELECT NombreCampo FROM SCampoSIJP WHERE NombreCampo = '" & Replace(CampoSeleccion, "'", "''") & "'")
            Dim rowBDTabla As DataRow = TTabla.Rows(0)
            If FunErrorADONET() Then
                Exit Sub
            End If
            rowBDTabla.Delete()

            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()
            ' Err still holds any failure from Update or AcceptChanges. On success, SubLimpiar
            ' rebuilds the combo so the deleted field disappears.
            If Err.Number <> 0 Then
                MsgBox("El campo no ha sido eliminado.", 16)
            Else
                SubLimpiar()
                DatosNoGuardados = False
            End If
            On Error GoTo 0
        End If
	End Sub

	Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click
        ' Seeds the formula editor with the current numeric text before opening it for this
        ' textbox.
        EFormula.DefInstance.TextoExpresionFormula.Text = TextoValorNumerico.Text
		Call SubLlamarEFormula(TextoValorNumerico)
	End Sub

	''' <summary>
	''' Builds the listing text from SEmpleadosCampoSIJP and then either previews it or prints it
	''' through PrintDocumento.
	''' </summary>
	Private Sub BotonListado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonListado.Click
        Dim Legajo As Integer
        ' Stays True only when the query succeeded, and printing happens only in that case.
        Dim Error1 As Boolean = True

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        On Error Resume Next
        Call SubAbrirTablaBD("SELECT * FROM SEmpleadosCampoSIJP ORDER BY Legajo, NombreCampo")
        If FunErrorADONET() Then
            Error1 = False
        Else
            Dim rowBDTabla As DataRow
            Dim rowBDTabla2 As DataRow

            InformacionImpresion = ""
            Ciclo = 0
            ' The query orders rows by Legajo. The outer loop writes a header for the employee at
            ' Ciclo, and the inner loop consumes all following rows with the same Legajo. The
            ' outer loop never advances Ciclo itself, because the inner loop always consumes at
            ' least that first row.
            While Ciclo <= (TTabla.Rows.Count - 1)
                rowBDTabla = TTabla.Rows(Ciclo)
                InformacionImpresion = InformacionImpresion & " ___________________________________________________________________________________________________________" & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion = InformacionImpresion & "Legajo : " & rowBDTabla.Item("Legajo").ToString & "  Nombre : " & Trim(rowBDTabla.Item("Apellido").ToString) & " " & Trim(rowBDTabla.Item("Nombre").ToString) & Chr(13) & Chr(10) & Chr(9)
                Legajo = rowBDTabla.Item("Legajo").ToString
                While Ciclo <= (TTabla.Rows.Count - 1)
                    rowBDTabla2 = TTabla.Rows(Ciclo)
                    If rowBDTabla2.Item("Legajo").ToString <> Legajo Then
                        Exit While
                    End If
                    ' Pads the field name to 52 characters so the expression column lines up under
                    ' the printed header. For example, a 10-character name gets 42 spaces. Each
                    ' line ends in CR LF Tab, so the next line starts indented.
                    InformacionImpresion = InformacionImpresion & rowBDTabla2.Item("NombreCampo").ToString & Space(52 - Len(rowBDTabla2.Item("NombreCampo").ToString)) & rowBDTabla2.Item("Expresion").ToString & "  " & rowBDTabla2.Item("Valor").ToString & Chr(13) & Chr(10) & Chr(9)
                    Ciclo = Ciclo + 1
                End While
            End While
        End If

        If Error1 Then
            If Me.CheckPrevisualizar.Checked Then
                Dim dlgPrint As New PrintPreviewDialog()
                With dlgPrint
                    .Document = Me.PrintDocumento
                    .Text = "TelteRix LanbeRen 2010"
                    .Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\TelteRix.ico")
                    .ShowDialog()
                    ' After the preview, later prints use StandardPrintController, which prints
                    ' without the progress dialog.
                    .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                End With
                If Err.Number <> 0 Then
                    MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & Chr(13) & Chr(10) & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim dlgPrint As New PrintDialog()
                With dlgPrint
                    .Document = Me.PrintDocumento
                    ' Lets the user choose a page range. PrintPage reads it back from
                    ' PrinterSettings.FromPage and ToPage.
                    .AllowSomePages = True
                End With
                If dlgPrint.ShowDialog() = DialogResult.OK Then
                    Me.PrintDocumento.Print()
                End If
                If Err.Number <> 0 Then
                    MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Saves the edited value of the selected employee for CampoSeleccion and renames the field
    ''' when TextoNombreCampo was changed.
    ''' </summary>
    Private Sub BotonModificar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonModificar.Click
        On Error Resume Next
        ' Legajo is taken from the list text built as " <Legajo>  <Apellido> <Nombre>". For " 123
        ' Perez Juan", InStr finds the double space at 5, and Left keeps " 123".
        Call SubAbrirTablaBD("SELECT Legajo, NombreCampo, Valor FROM SEmpleadosCampoSIJP WHERE NombreCampo = '" & Replace(CampoSeleccion, "'", "''") & "' AND Legajo = " & Microsoft.VisualBasic.Left(TablaCampo.SelectedItems(0).SubItems(0).Text, InStr(TablaCampo.SelectedItems(0).SubItems(0).Text, "  ", CompareMethod.Binary) - 1))
        ' Loads the field's SCampoSIJP row into TTabla2 ahead of time, for the possible rename
        ' below.
        Call SubAbrirTablaBD2("SELECT NombreCampo FROM SCampoSIJP WHERE NombreCampo = '" & Replace(CampoSeleccion, "'", "''") & "'")
        If FunErrorADONET() Then
            Exit Sub
        End If
        Dim rowBDTabla As DataRow = TTabla.Rows(0)
        ' The value is taken from whichever editor matches the field type shown in TextoTipo.
        If TextoTipo.Text = "Numérico" Then
            rowBDTabla("Valor") = TextoValorNumerico.Text
        Else
            rowBDTabla("Valor") = TextoValorAlfanumerico.Text
        End If
        If Err.Number <> 0 Then
            MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
        Else
            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()
            If Err.Number <> 0 Then
                MsgBox("Los datos no pueden ser modificados.", 16)
            Else
                ' Cleared before the combo handler is re-entered below, so that handler does not
                ' prompt again and call this save recursively.
                DatosNoGuardados = False
                If TextoNombreCampo.Text <> CampoSeleccion Then
                    Dim rowBDTabla2 As DataRow = TTabla2.Rows(0)
                    rowBDTabla2("NombreCampo") = TextoNombreCampo.Text
                    If Err.Number <> 0 Then
                        MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
                    Else
                        BDTabla2.Update(TTabla2)
                        TTabla2.AcceptChanges()
                        If Err.Number <> 0 Then
                            MsgBox("El nombre del campo no puede ser modificado.", 16)
                            ' The rename failed, so the list is reloaded under the old name.
                            Call CombinadaCampo_SelectedIndexChanged(CombinadaCampo, New System.EventArgs())
                        Else
                            ' The rename succeeded, so the combo is rebuilt with the new name and
                            ' the form is cleared.
                            Call MACampoSIJP_Activated(Me, New System.EventArgs())
                            SubLimpiar()
                            DatosNoGuardados = False
                        End If
                    End If
                Else
                    ' No rename was needed, so the list is reloaded to show the stored value.
                    Call CombinadaCampo_SelectedIndexChanged(CombinadaCampo, New System.EventArgs())
                End If
                MsgBox("Los datos se modificaron con éxito.", 64)
            End If
        End If
        On Error GoTo 0
    End Sub

	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub

	''' <summary>
	''' Loads every employee's value for the chosen field into TablaCampo and resets the editors.
	''' </summary>
	Private Sub CombinadaCampo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCampo.SelectedIndexChanged
		Dim X As Integer
        
        ' SubLimpiar clears the combo, and this guard keeps an empty selection from querying.
        If CombinadaCampo.Text = "" Then
            Exit Sub
        End If
        ' The list is about to be replaced, so pending edits are offered for saving first.
        If DatosNoGuardados Then
            If MsgBox("Existen datos anteriores no guardados. ¿Desea guardarlos?", 36) = MsgBoxResult.Yes Then
                BotonModificar_Click(BotonModificar, New System.EventArgs())
            End If
        End If

        On Error Resume Next
        Call SubAbrirTablaBD("SELECT Legajo, Apellido, Nombre, NombreCampo, Expresion, Valor FROM SEmpleadosCampoSIJP WHERE NombreCampo = '" & Replace(CombinadaCampo.Text, "'", "''") & "'")
        Dim rowBDTabla As DataRow
        rowBDTabla = TTabla.Rows(0)
        If FunErrorADONET() Then
            Exit Sub
        End If
        On Error GoTo 0

        ' The field type comes from the first row's Expresion: "A" means alphanumeric, and any
        ' other value means numeric.
        If rowBDTabla.Item("Expresion").ToString = "A" Then
            TextoTipo.Text = "Alfa numérico"
        Else
            TextoTipo.Text = "Numérico"
        End If
        TablaCampo.Items.Clear()
        TextoNombreCampo.Text = CombinadaCampo.Text

        With TablaCampo
            ' With no sorter, items stay where they are added. X is Count-1 before Add, so the new
            ' item sits at X+1. With 3 items, X=2 and the value subitem goes to item 3.
            .ListViewItemSorter = Nothing
            For Ciclo = 0 To (TTabla.Rows.Count - 1)
                Dim rowBDTabla2 As DataRow
                rowBDTabla2 = TTabla.Rows(Ciclo)

                X = .Items.Count - 1
                .Items.Add(" " & rowBDTabla2.Item("Legajo").ToString & "  " & rowBDTabla2.Item("Apellido").ToString() & " " & rowBDTabla2.Item("Nombre").ToString(), X)
                .Items(X + 1).SubItems.Add(rowBDTabla2.Item("Valor").ToString())

            Next
            .ListViewItemSorter = lvwColumnSorter
        End With
        ' No item is selected after the refill, so this call only empties the value editors.
        Call TablaCampo_SelectedIndexChanged(TablaCampo, New System.EventArgs())
        BotonModificar.Enabled = True
        BotonEliminar.Enabled = True
        CampoSeleccion = CombinadaCampo.Text
        DatosNoGuardados = False
    End Sub

    ''' <summary>
    ''' Runs on every activation so that fields added or removed elsewhere show up in the combo.
    ''' </summary>
    Private Sub MACampoSIJP_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' A raised CancelarOperacion skips exactly one reload and is then cleared.
        If CancelarOperacion Then
            CancelarOperacion = False
            Exit Sub
        End If
        Call SubVerEstadoVentana(Me)
        On Error Resume Next
        Call SubAbrirTablaBD("SELECT NombreCampo FROM SCampoSIJP WHERE Tipo = 'V'")
        If FunErrorADONET() Then
            Exit Sub
        End If

        ' Remembers the current field so it can be reselected once the items are rebuilt.
        Dim PosicionTelefono As String = CombinadaCampo.Text

        CombinadaCampo.Items.Clear()

        For Ciclo = 0 To (TTabla.Rows.Count - 1)
            Dim rowBDTabla As DataRow
            rowBDTabla = TTabla.Rows(Ciclo)
            CombinadaCampo.Items.Add(rowBDTabla.Item("NombreCampo").ToString)
        Next
        On Error GoTo 0
        If PosicionTelefono <> "" Then
            'Para reflejar inclusiones o bajas de campos en la tabla
            On Error Resume Next
            ' If the previous field can no longer be restored, the editors and the list are
            ' cleared instead.
            CombinadaCampo.Text = PosicionTelefono
            If Err.Number <> 0 Then
                SubLimpiarTexto()
                TablaCampo.Items.Clear()
            End If
            ' Reselecting the field can reload the list, so any leftover dirty flag is dropped
            ' here.
            DatosNoGuardados = False
            On Error GoTo 0
        End If
    End Sub

	Private Sub MACampoSIJP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SubIconSalir(Image2)
		Call SubIconRegistrar(Image3)
		Call SubIconListado(Image1)
		Call SubIconEliminar(Image7)

		' The form size is given in twips and converted to pixels.
		Me.Height = VB6.TwipsToPixelsY(6810)
		Me.Width = VB6.TwipsToPixelsX(9510)
        With TablaCampo
            .FullRowSelect = True
            With .Columns
                .Add("Empleado", 200, HorizontalAlignment.Left)
                .Add("Valor", 250, HorizontalAlignment.Left)
            End With
        End With
        DatosNoGuardados = False
	End Sub
	''' <summary>
	''' Enables only the editor that matches the field type. The formula button follows the numeric
	''' editor.
	''' </summary>
	Private Sub SubActivarDesactivar(ByRef Alfanumerico As Boolean, ByRef Numerico As Boolean)
		TextoValorAlfanumerico.Enabled = Alfanumerico
		EtiquetaAlfanumerico.Enabled = Alfanumerico
		TextoValorNumerico.Enabled = Numerico
		EtiquetaNumerico.Enabled = Numerico
		BotonFormula.Enabled = Numerico
	End Sub
    
	Private Sub TextoNombreCampo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreCampo.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        
		' Any keystroke in the name box counts as an unsaved change.
		DatosNoGuardados = True
		If KeyAscii = 0 Then
            eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextoValorAlfanumerico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorAlfanumerico.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        
        DatosNoGuardados = True
		
		If KeyAscii = 0 Then
            eventArgs.Handled = True
		End If
	End Sub
    
	''' <summary>
	''' Programmatic changes also fire this handler, which is why TablaCampo_SelectedIndexChanged
	''' clears the flag after filling the box.
	''' </summary>
	Private Sub TextoValorNumerico_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoValorNumerico.TextChanged
		DatosNoGuardados = True
	End Sub
    
	Private Sub TextoValorNumerico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorNumerico.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        
		SubCondicionVentanaEcuacion()
		If KeyAscii = 0 Then
            eventArgs.Handled = True
		End If
	End Sub
    
    ''' <summary>
    ''' Clears the items and then reruns the Activated logic, so the combo is rebuilt from the
    ''' database before the editors and list are emptied.
    ''' </summary>
    Private Sub SubLimpiar()
        Me.CombinadaCampo.Items.Clear()

        Call MACampoSIJP_Activated(Me, New System.EventArgs())
        SubLimpiarTexto()
        TablaCampo.Items.Clear()
        SubActivarDesactivar(False, False)
        BotonModificar.Enabled = False
        BotonEliminar.Enabled = False
    End Sub

	Private Sub MACampoSIJP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' When the user agrees to save, the close is cancelled so the form stays open after the
        ' save. The prompt appears only when there are unsaved changes and a field was loaded.
        If DatosNoGuardados And (CampoSeleccion <> "") AndAlso MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", 36) = MsgBoxResult.Yes Then
            BotonModificar_Click(BotonModificar, New System.EventArgs())
            e.Cancel = True
        Else
            ' Re-enables a fixed entry of the MDI parent's main menu, and returns focus to Maestro
            ' when MaestroVentana is set.
            CType(LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2), System.Windows.Forms.Menu).MenuItems.Item(9).MenuItems.Item(1).Enabled = True
            If MaestroVentana Then
                Maestro.DefInstance.Activate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Called once per page. It either draws the next page of InformacionImpresion or skips pages
    ''' outside the chosen range, and it tells the print system whether more pages follow.
    ''' </summary>
    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        Dim printFont As New System.Drawing.Font("Courier New", 8)
        Dim TitleFont As New System.Drawing.Font("Times New Roman", 25, FontStyle.Bold)
        With Me.PrintDocumento.DefaultPageSettings
            ' These margins are reapplied on every page and override any set through page setup.
            ' The top margin of 170 leaves room for the header drawn between 60 and 145.
            .Margins.Left = 35
            .Margins.Right = 5
            .Margins.Top = 170
        End With
        Dim PaperHeight As Integer = PrintDocumento.DefaultPageSettings.PaperSize.Height - PrintDocumento.DefaultPageSettings.Margins.Top - PrintDocumento.DefaultPageSettings.Margins.Bottom
        Dim PaperWidth As Integer = PrintDocumento.DefaultPageSettings.PaperSize.Width - PrintDocumento.DefaultPageSettings.Margins.Left - PrintDocumento.DefaultPageSettings.Margins.Right
        Dim MarginLeft As Integer = PrintDocumento.DefaultPageSettings.Margins.Left
        Dim MarginTop As Integer = PrintDocumento.DefaultPageSettings.Margins.Top
        ' In landscape the printable width and height swap.
        If PrintDocumento.DefaultPageSettings.Landscape Then
            Dim Aux As Integer = PaperHeight
            PaperHeight = PaperWidth
            PaperWidth = Aux
        End If
        Dim LineCount As Integer = PaperHeight / Me.Font.Height
        Dim myRectF As New RectangleF(CSng(MarginLeft), CSng(MarginTop), CSng(PaperWidth), CSng(PaperHeight))
        Dim myFormat As New StringFormat(StringFormatFlags.LineLimit)
        Dim LinesFilled, CharsFitted As Integer
        While Me.CountChars < Me.InformacionImpresion.Length
            Me.PageNumber = Me.PageNumber + 1
            ' With LineLimit, CharsFitted counts only characters on whole lines that fit. The
            ' measuring box matches myRectF, so the drawn text matches the offset advance.
            e.Graphics.MeasureString(Me.InformacionImpresion.Substring(Me.CountChars), printFont, New SizeF(PaperWidth, PaperHeight), myFormat, CharsFitted, LinesFilled)
            ' Pages outside FromPage..ToPage are only measured, which moves CountChars past them
            ' without drawing.
            If ((Me.PageNumber >= PrintDocumento.PrinterSettings.FromPage) And (Me.PageNumber <= PrintDocumento.PrinterSettings.ToPage)) Or (PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages) Then

                Dim rowBDTabla As DataRow
                On Error Resume Next
                ' The header needs Empleador, which is read from the first row of
                ' SEmpleadosCampoSIJP on each drawn page.
                Call SubAbrirTablaBD6("SELECT * FROM SEmpleadosCampoSIJP")
                rowBDTabla = TTabla.Rows(0)
                If FunErrorADONET() Then
                    Exit Sub
                End If
                On Error GoTo 0
                e.Graphics.DrawString("Listado de Campos SIJP variables por empleado", TitleFont, System.Drawing.Brushes.Blue, 50, 60)
                e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 104, 800, 104)
                e.Graphics.DrawString(Date.Today & "  Empleador : " & rowBDTabla.Item("Empleador").ToString, printFont, System.Drawing.Brushes.Black, 35, 112)
                e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 130, 800, 130)
                e.Graphics.DrawString("Campo SIJP                                         Exp.            Valor", printFont, System.Drawing.Brushes.Black, 35, 145)

                e.Graphics.DrawString(Me.InformacionImpresion.Substring(Me.CountChars), printFont, System.Drawing.Brushes.Black, myRectF, myFormat)
                Me.CountChars = Me.CountChars + CharsFitted
                ' Only one page is drawn per call.
                Exit While
            Else
                Me.CountChars = Me.CountChars + CharsFitted
            End If
        End While
        ' The counters reset once the text is exhausted, or once ToPage is reached for a page
        ' range, so the next print starts from the top. For pages 2–3, the first call skips page 1
        ' and draws page 2, and the second call draws page 3 and stops because 3 is not below 3.
        If PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
            If Me.CountChars < Me.InformacionImpresion.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                Me.CountChars = 0
                Me.PageNumber = 0
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        ElseIf Me.CountChars < Me.InformacionImpresion.Length And Me.PageNumber < PrintDocumento.PrinterSettings.ToPage Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Me.CountChars = 0
            Me.PageNumber = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Stores the chosen page settings on PrintDocumento, so paper size and orientation carry into
    ''' later previews and prints.
    ''' </summary>
    Private Sub BotonCImpresion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
        Try
            Dim printDialog As New PageSetupDialog
            ' Establece los controles del diálogo con los valores de configuración de impresión
            ' guardados o con los valores por defecto.
            With printDialog
                .Document = Me.PrintDocumento
                .PageSettings = Me.PrintDocumento.DefaultPageSettings
            End With
            'Muestro el cuadro de diálogo y, si se pulsa el botón Aceptar, guardo los 
            ' valores realizados en la configuración de impresión.
            If printDialog.ShowDialog = DialogResult.OK Then
                Me.PrintDocumento.DefaultPageSettings = printDialog.PageSettings
            End If
        Catch ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Chr(13) & Chr(10) & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Empties only TextBoxes placed directly on the form. Boxes inside container controls are not
    ''' reached.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        Dim Ctrl As System.Windows.Forms.Control
        For Each Ctrl In Me.Controls
            If TypeOf Ctrl Is System.Windows.Forms.TextBox Then
                Ctrl.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the selected employee and value into the editor that matches TextoTipo. Both value
    ''' editors are emptied first, so the unused one stays blank.
    ''' </summary>
    Private Sub TablaCampo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaCampo.SelectedIndexChanged
        TextoValorAlfanumerico.Text = ""
        TextoValorNumerico.Text = ""
        With TablaCampo
            If .SelectedItems.Count > 0 Then
                TextoEmpleado.Text = .SelectedItems(0).SubItems(0).Text
                If TextoTipo.Text = "Numérico" Then
                    SubActivarDesactivar(False, True)
                    TextoValorNumerico.Text = .SelectedItems(0).SubItems(1).Text
                Else
                    SubActivarDesactivar(True, False)
                    TextoValorAlfanumerico.Text = .SelectedItems(0).SubItems(1).Text
                End If
                ' Filling TextoValorNumerico raised TextChanged and marked the form dirty, so the
                ' flag is cleared because nothing was edited.
                DatosNoGuardados = False
            End If
        End With
    End Sub

    Private Sub TablaCampo_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaCampo.ColumnClick
        ' Clicking the sorted column again flips the direction, and clicking another column sorts
        ' it ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If
        lvwColumnSorter.DataType = "String"
        TablaCampo.Sort()
    End Sub
End Class
