' Lists job categories kept in an Access database table and prints that list. SubTablaCategoria
' reloads the shared TCategoria table, and the handlers read it to fill the combo box, the detail
' text boxes and the print text. BotonListado_Click turns the rows into one padded text block in
' InformacionImpresion, then hands PrintDocumento to a preview or print dialog.
' PrintDocumento_PrintPage cuts that text into pages, keeping its position in Static counters
' between calls. Database errors are swallowed by On Error Resume Next and then checked through
' FunErrorADONET.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Class CCategoria
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As CCategoria
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns one shared form instance, creating a new one when none exists or the previous one
    ''' was disposed, so a closed form can be reopened through this property.
    ''' </summary>
    Public Shared Property DefInstance() As CCategoria
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is True only while the constructor runs.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CCategoria()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As CCategoria)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    Private InformacionImpresion As String
    ''' <summary>
    ''' Rebuilds InformacionImpresion from a fresh read of the table before any dialog opens,
    ''' because PrintPage draws from that field and not from the table.
    ''' </summary>
    Private Sub BotonListado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonListado.Click
        Dim Confirmar As Boolean
        Confirmar = True
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' From here on, errors do not stop the handler; they are left in Err for FunErrorADONET
        ' and the later Err.Number checks.
        On Error Resume Next
        Call SubTablaCategoria()
        If FunErrorADONET() = False Then
            Dim FilaCategoria As DataRow
            InformacionImpresion = ""
            For Ciclo = 0 To TCategoria.Rows.Count - 1
                FilaCategoria = TCategoria.Rows(Ciclo)
                ' Skips the "Sin Categoría" row here, in the same way the combo box is filled in
                ' CCategoria_Activated.
                If FilaCategoria("Categoria").ToString <> "Sin Categoría" Then
                    ' Pads the name to 23 characters so the remarks line up in the monospaced
                    ' print font. For example, "Peon" gets 19 spaces and its remarks start at
                    ' column 24.
                    InformacionImpresion = InformacionImpresion & FilaCategoria("Categoria").ToString & Space(23 - Len(FilaCategoria("Categoria").ToString)) & FilaCategoria("Observacion").ToString & ControlChars.NewLine
                End If
            Next

        Else
            Confirmar = False
        End If
        ' Confirmar is False only when FunErrorADONET reported a load error, so no dialog is shown
        ' over an empty or stale text block.
        If Confirmar Then
            If CheckPrevisualizar.Checked Then
                Dim VentanaPrevisualizar As New System.Windows.Forms.PrintPreviewDialog
                With VentanaPrevisualizar
                    .Document = PrintDocumento
                    .Text = "TelteRix LanbeRen 2010"
                    .Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\TelteRix.ico")
                    .ShowDialog()
                    ' The controller is set after the preview closes, so later prints of this
                    ' document use a standard print controller, which does not show a progress
                    ' window.
                    .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                End With
                ' Err.Number holds any error raised since On Error Resume Next, including one
                ' raised while the rows were being read.
                If Err.Number Then
                    MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & ControlChars.CrLf & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim ventanaimpresion As New System.Windows.Forms.PrintDialog
                With ventanaimpresion
                    .Document = PrintDocumento
                    .AllowSomePages = True
                    ' Printing starts only when the user confirms the dialog. The range chosen
                    ' there, AllPages or FromPage to ToPage, is read in PrintPage.
                    If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        PrintDocumento.Print()
                    End If
                    If Err.Number Then
                        MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End With
            End If
        End If
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

	Private Sub BotonListado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonListado.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
		' Only the status bar text is used.
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para previsualizar el listado de categorías"
    End Sub

    ''' <summary>
    ''' Called once per page. The Static counters carry the character offset and page number from
    ''' one call to the next and are reset only when the last page has been printed.
    ''' </summary>
    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        Dim FormatoTexto As System.Drawing.StringFormat
        Dim fuente As New System.Drawing.Font("Courier New", 8)
        Dim fuente_titulo As New System.Drawing.Font("Times New Roman", 25, FontStyle.Bold)
        Dim lngLineasPag, lngCaracteresPorLinea As Integer
        Static CaracteresQuepasaron, LineasQuePasaron As Integer
        Dim rectImprimible As System.Drawing.RectangleF

        ' The margins are written into DefaultPageSettings, so on every page they replace the
        ' left, right and top margins chosen in BotonCImpresion_Click. The top margin of 170
        ' leaves room for the header, drawn between y = 60 and y = 145.
        Dim Confi As System.Drawing.Printing.PageSettings = PrintDocumento.DefaultPageSettings
        Dim altoImprimible, anchoImprimible As Integer
        Dim izquierdaImprimible, arribaImprimible As Integer

        ' Márgenes de toda la hoja.
        Confi.Margins.Left = 35
        Confi.Margins.Right = 5
        Confi.Margins.Top = 170
        'Ancho y alto donde se va a imprimir
        altoImprimible = Confi.PaperSize.Height - Confi.Margins.Top - Confi.Margins.Bottom
        anchoImprimible = Confi.PaperSize.Width - Confi.Margins.Left - Confi.Margins.Right
        'X e Y donde se pondrá lo que se va a imprimir.
        izquierdaImprimible = Confi.Margins.Left
        arribaImprimible = Confi.Margins.Top
        Confi = Nothing

        ' Se convierte el área imprimible si la orientación de
        ' impresión del documento es Horizontal.
        If PrintDocumento.DefaultPageSettings.Landscape Then
            Dim valor As Integer = altoImprimible
            altoImprimible = anchoImprimible
            anchoImprimible = valor
        End If
        'Calculo de la cantidad de líneas por página
        lngLineasPag = altoImprimible / Me.Font.Height
        'Instanciamiento donde se pondrá lo que se va imprimir
        rectImprimible = New System.Drawing.RectangleF(izquierdaImprimible, arribaImprimible, anchoImprimible, altoImprimible)
        FormatoTexto = New StringFormat(StringFormatFlags.LineLimit)

        ' Each pass stands for one page: LineasQuePasaron counts pages, not lines. MeasureString
        ' writes the number of characters that fit in the area into lngCaracteresPorLinea and
        ' overwrites lngLineasPag with the number of lines filled.
        While (CaracteresQuepasaron < Me.InformacionImpresion.Length)
            LineasQuePasaron = LineasQuePasaron + 1
            e.Graphics.MeasureString(Mid(Me.InformacionImpresion, CaracteresQuepasaron + 1), fuente, New SizeF(anchoImprimible, altoImprimible), FormatoTexto, lngCaracteresPorLinea, lngLineasPag)
            ' With AllPages every page is drawn.
            If (LineasQuePasaron >= PrintDocumento.PrinterSettings.FromPage And LineasQuePasaron <= PrintDocumento.PrinterSettings.ToPage) Or PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
                Dim FilaCategoria As DataRow
                On Error Resume Next
                ' The table is read again only to get the Empleador value from its first row for
                ' the header. If the read fails, the header is left out but the body text is still
                ' drawn.
                Call SubTablaCategoria()
                FilaCategoria = TCategoria.Rows(0)
                If FunErrorADONET() = False Then
                    e.Graphics.DrawString("Listado de Categorías", fuente_titulo, Brushes.Blue, 200, 60)
                    e.Graphics.DrawLine(Pens.Red, 35, 104, 800, 104)
                    e.Graphics.DrawString(Today & "  Empleador : " & FilaCategoria("Empleador").ToString, fuente, Brushes.Black, 35, 112)
                    e.Graphics.DrawLine(Pens.Red, 35, 130, 800, 130)
                    e.Graphics.DrawString("Categoría                   Observación", fuente, Brushes.Black, 35, 145)
                End If
                On Error GoTo 0
                e.Graphics.DrawString(Mid(Me.InformacionImpresion, CaracteresQuepasaron + 1), fuente, Brushes.Black, rectImprimible, FormatoTexto)
                ' Moves the offset past the characters just drawn, so the next call starts where
                ' this page ended.
                CaracteresQuepasaron = CaracteresQuepasaron + lngCaracteresPorLinea
                Exit While
            End If
            ' Reached only for pages outside the range: their text is skipped without being drawn.
            CaracteresQuepasaron = CaracteresQuepasaron + lngCaracteresPorLinea
        End While
        fuente.Dispose()
        fuente_titulo.Dispose()
        FormatoTexto.Dispose()

        ' In AllPages mode, printing continues while any text remains. With a page range, it also
        ' stops once ToPage has been reached; in the example, page 3 ends the job because 3 < 3 is
        ' False.
        If PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
            If CaracteresQuepasaron < Me.InformacionImpresion.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                ' The counters are reset here so the next preview or print starts from the first
                ' character.
                CaracteresQuepasaron = 0
                LineasQuePasaron = 0
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        Else
            If CaracteresQuepasaron < Me.InformacionImpresion.Length And LineasQuePasaron < PrintDocumento.PrinterSettings.ToPage Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                CaracteresQuepasaron = 0
                LineasQuePasaron = 0
                Me.Cursor = System.Windows.Forms.Cursors.Default

            End If

        End If
    End Sub


	Private Sub CombinadaCategoria_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCategoria.SelectedIndexChanged
        ' The handler returns early when the combo box text is empty.
        If CombinadaCategoria.Text = "" Then Exit Sub
		Call SubLimpiarTexto()
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		On Error Resume Next
		' Loads only the selected category into TCategoria, replacing the full list that was read
		' earlier.
		Call SubSeleccionarRegistroCategoria(CombinadaCategoria.Text)
        If FunErrorADONET() Then Exit Sub
        Dim FilaCategoria As DataRow
		FilaCategoria = TCategoria.Rows(0)
		' If no row matched, Rows(0) raises an error and both fields are cleared instead of being
		' filled.
		If Err.Number <> 0 Then
			TextoNombre.Text = ""
			TextoObservacion.Text = ""
		Else
            TextoNombre.Text = FilaCategoria("Categoria").ToString
            TextoObservacion.Text = "" & FilaCategoria("Observacion").ToString
		End If
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

    ''' <summary>
    ''' Runs each time the form gets focus, so the list is rebuilt from the database. Items are
    ''' cleared first so that entries are not added twice.
    ''' </summary>
    Private Sub CCategoria_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Call SubVerEstadoVentana(Me)
        On Error Resume Next
        Call SubTablaCategoria()
        If FunErrorADONET() Then Exit Sub
        Call SubLimpiarTexto()
        CombinadaCategoria.Items.Clear()

        Dim FilaCategoria As DataRow
        For Ciclo = 0 To TCategoria.Rows.Count - 1
            FilaCategoria = TCategoria.Rows(Ciclo)
            If FilaCategoria("Categoria").ToString <> "Sin Categoría" Then
                CombinadaCategoria.Items.Add(FilaCategoria("Categoria").ToString)
            End If
        Next
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Each call creates a new adapter and a new DataTable and assigns them to the shared
    ''' BDCategoria and TCategoria, so rows that any caller held before the call are no longer in
    ''' TCategoria.
    ''' </summary>
    Private Sub SubTablaCategoria()
        BDCategoria = New OleDb.OleDbDataAdapter("SELECT * FROM SCategoria ORDER BY Categoria", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & Directorio & "director.mdb;Jet OLEDB:Database Password=<password>")
        Dim Comando As New OleDb.OleDbCommandBuilder(BDCategoria)
        ' Brackets quote table and column names in the generated commands, so names with spaces or
        ' reserved words still work in UPDATE, INSERT and DELETE statements.
        Comando.QuotePrefix = "["
        Comando.QuoteSuffix = "]"
        BDCategoria.UpdateCommand = Comando.GetUpdateCommand
        BDCategoria.InsertCommand = Comando.GetInsertCommand
        BDCategoria.DeleteCommand = Comando.GetDeleteCommand
        TCategoria = New DataTable
        BDCategoria.Fill(TCategoria)
    End Sub

	Private Sub CCategoria_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SubIconSalir(Me.Image2)
		Call SubIconListado(Me.Image1)
		' At 96 DPI, 15 twips make one pixel, so the form is about 265 pixels high and 506 pixels
		' wide.
		Me.Height = Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsY(3975)
		Me.Width = Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsX(7590)
		Me.Top = Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsY(10)
	End Sub

	Private Sub CCategoria_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub

	Private Sub CCategoria_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' Turns that menu entry of the main window back on when the form closes.
		LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4).MenuItems(0).Enabled = True
	End Sub

	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub

	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = Microsoft.VisualBasic.Compatibility.VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub

    Private Sub BotonCImpresion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
        Try
            Dim VentanaImpresora As New PageSetupDialog
            With VentanaImpresora
                .Document = Me.PrintDocumento
                ' The dialog starts from the current settings. Only paper size, orientation and
                ' the bottom margin take effect in PrintPage, because it sets the other margins
                ' itself.
                .PageSettings = Me.PrintDocumento.DefaultPageSettings
            End With
            If VentanaImpresora.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                PrintDocumento.DefaultPageSettings = VentanaImpresora.PageSettings
            End If
        Catch ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & ControlChars.CrLf & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DiseñoCategoria_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoCategoria.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub
    ''' <summary>
    ''' Clears only TextBox controls that are direct children of DiseñoCategoria. Text boxes nested
    ''' inside other containers are not cleared.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        For Each Control As Control In Me.DiseñoCategoria.Controls
            If TypeOf Control Is System.Windows.Forms.TextBox Then
                CType(Control, System.Windows.Forms.TextBox).Text = ""
            End If
        Next
    End Sub
End Class
