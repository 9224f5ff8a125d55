' Manages payroll concepts stored in the SConceptos table: the form lists them, loads a chosen one
' into edit controls, and prints a formatted listing of all of them. Each time the form is
' activated, it fills the combo with entries of the form "Type:Concept" or
' "Type:Category:Concept". On selection, that text is split back apart to query the matching row
' and fill the controls. The listing button builds one long text in InformacionImpresion, and
' PrintPage then pages through it with static counters, so the text must be built before printing
' starts. Queries go through the shared helpers SubAbrirTablaBD/SubAbrirTablaBD2, which fill
' TTabla/TTabla2, and errors are checked with FunErrorADONET.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' MDI child form that keeps a single default instance reachable through DefInstance.
''' </summary>
Friend Class CConcepto
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    ''' <summary>
    ''' Shared default instance; it is replaced by a new form when the old one has been disposed,
    ''' for example after the window is closed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As CConcepto
    ''' <summary>
    ''' Tells the constructor that DefInstance itself is creating the form, so the new form
    ''' registers as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Lazily creates the default form, so any caller reading DefInstance gets a live form, even
    ''' after a previous one was closed.
    ''' </summary>
    Public Shared Property DefInstance() As CConcepto
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CConcepto
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As CConcepto)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Creating the form also displays it, because the constructor assigns the MDI parent and calls
    ''' Show, so callers need no further step.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' If the entry point cannot be read, the empty Catch lets construction continue
                ' without registering a default instance.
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
        ' The parent window is made the MDI container owner and shown before this child, so the
        ' child has a visible parent when it appears.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

    '*****************************************************************
    ' Para dar formato al listado
    '*****************************************************************
    Dim InformacionImpresion As String
    ''' <summary>
    ''' Combo text of the last concept loaded, reapplied in Activated; an empty string means nothing
    ''' has been selected yet.
    ''' </summary>
    Dim ConceptoAnterior As String
    ''' <summary>
    ''' Builds the whole listing text from SConceptos, then opens either a print preview or a print
    ''' dialog, depending on CheckPrevisualizar; PrintPage does the actual drawing.
    ''' </summary>
    Private Sub BotonListado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonListado.Click

        Dim Respuesta As Boolean
        Respuesta = True
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' From here, failing statements do not stop the handler; failures are detected afterwards
        ' through Err.Number, and the cursor is always restored at the end.
        On Error Resume Next
        '***** Configuración del listado *****
        SubAbrirTablaBD("SELECT * FROM SConceptos ORDER BY Concepto")
        If FunErrorADONET() Then
            Respuesta = False
        Else
            Dim TFila As System.Data.DataRow
            ' Reset so repeated listings do not append to the previous run's text.
            InformacionImpresion = ""
            For Ciclo = 0 To TTabla.Rows.Count - 1
                TFila = TTabla.Rows(Ciclo)
                ' Every line ends with vbCrLf followed by a tab, so all lines after the first of
                ' each record print indented by one tab.
                InformacionImpresion = InformacionImpresion & "Concepto :  " & TFila("Concepto").ToString() & "  " & "Tipo : " & TFila("Tipo").ToString() & "  " & "Categoría : " & TFila("Categoria").ToString() & "  " & "Automático : " & TFila("General").ToString() & vbCrLf & vbTab
                ' Multiplicador is cut to 80 characters and padded to 82 so the "Alter :" column
                ' lines up; a 30-character value gets 52 spaces of padding.
                InformacionImpresion = InformacionImpresion & "Multiplicador : " & Strings.Left(TFila("Multiplicador").ToString(), 80) & Space(82 - Len(Strings.Left(TFila("Multiplicador").ToString(), 80))) & "Alter : " & TFila("Alternativo").ToString() & vbCrLf & vbTab
                If Len(TFila("Multiplicador").ToString()) > 80 Then
                    ' Text beyond the first 80 characters goes on its own line; for a 95-character
                    ' value, that line holds the last 15 characters.
                    InformacionImpresion = InformacionImpresion & Strings.Right(TFila("Multiplicador").ToString(), Len(TFila("Multiplicador").ToString()) - 80) & vbCrLf & vbTab
                End If
                ' Same layout for Valor with widths 88 and 90; a 10-character value gets 80 spaces
                ' before "Orden :".
                InformacionImpresion = InformacionImpresion & "Valor : " & Strings.Left(TFila("Valor").ToString(), 88) & Space(90 - Len(Strings.Left(TFila("Valor").ToString(), 88))) & "Orden : " & TFila("Orden").ToString() & vbCrLf & vbTab
                If Len(TFila("Valor").ToString()) > 88 Then
                    InformacionImpresion = InformacionImpresion & Strings.Right(TFila("Valor").ToString(), Len(TFila("Valor").ToString()) - 88) & vbCrLf & vbTab
                End If
                ' A separator line closes each record.
                InformacionImpresion = InformacionImpresion & "_________________________________________________________________________________________________________________" & vbCrLf & vbTab
            Next
        End If
        ' Respuesta is False only when the query failed; in that case, neither dialog is shown.
        If Respuesta Then
            If CheckPrevisualizar.Checked Then
                Dim PreviewDialog1 As New System.Windows.Forms.PrintPreviewDialog
                ' The icon is read from the application's startup folder and disposed after the
                ' preview closes.
                Dim IconoPrevisualizar As System.Drawing.Icon = New System.Drawing.Icon(Application.StartupPath & "\TelteRix.ico")
                With PreviewDialog1
                    .Document = PrintDocumento
                    .Text = "TelteRix LanbeRen 2010"
                    .Icon = IconoPrevisualizar
                    .ShowDialog()
                    ' Set after the preview closes, so later prints of this document use
                    ' StandardPrintController, which shows no printing-progress window.
                    .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                End With
                ' Any nonzero Err.Number is treated as True here, so an error from any earlier
                ' step under Resume Next triggers this message.
                If Err.Number Then MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & vbCrLf & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                PreviewDialog1.Dispose()
                If IconoPrevisualizar IsNot Nothing Then IconoPrevisualizar.Dispose()
            Else
                Dim PrinterDialog1 As New System.Windows.Forms.PrintDialog
                With PrinterDialog1
                    .Document = PrintDocumento
                    ' Allowing a page range makes FromPage/ToPage meaningful; PrintPage reads them
                    ' to skip pages.
                    .AllowSomePages = True
                    If .ShowDialog() = DialogResult.OK Then
                        PrintDocumento.Print()
                    End If
                End With
                If Err.Number Then MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Only the status bar hint has an effect; the button, shift and twip values computed here do
    ''' not change the result.
    ''' </summary>
    Private Sub BotonListado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonListado.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para previsualizar el listado de conceptos"
    End Sub

    ''' <summary>
    ''' Closing raises CConcepto_Closed, which re-enables the main menu entry.
    ''' </summary>
    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    ''' <summary>
    ''' Unchecks all six option buttons, so that after a load, only the one matching the concept's
    ''' type ends up checked.
    ''' </summary>
    Private Sub SubBorrarOpcion()
        OpcionFFijo.Checked = False
        OpcionFHorario.Checked = False
        OpcionFMHorario.Checked = False
        OpcionFAdicional.Checked = False
        OpcionFDeduccion.Checked = False
        OpcionFInvisible.Checked = False
    End Sub

    ''' <summary>
    ''' Reloads the edit controls from the database row named by the combo text, splitting that text
    ''' on its colons.
    ''' </summary>
    Private Sub CombinadaConcepto_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaConcepto.SelectedIndexChanged
        Dim Tipo As String
        Dim TFila As System.Data.DataRow
        '***********************************************
        If CombinadaConcepto.Text = "" Then Exit Sub
        '***** Comprueba si hay error con la ejecución de los  *****
        '***** comandos de ADONET                              *****
        '***********************************************
        On Error Resume Next
        ' The type prefix is the text before the first colon. "FHorario:Noche:Extra" gives
        ' "FHorario", and only the two horario types carry a category segment.
        If (Strings.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1) = "FHorario") OrElse (Strings.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1) = "FMHorario") Then
            ' The category is taken from between the first and second colons, and the concept from
            ' after the second; single quotes are doubled for SQL. For "FMHorario:A:B" (colons at
            ' 10 and 12, length 13), Mid(text, 11, 1) gives "A" and Right(text, 1) gives "B".
            SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(Strings.Right(CombinadaConcepto.Text, Len(CombinadaConcepto.Text) - InStr(InStr(CombinadaConcepto.Text, ":") + 1, CombinadaConcepto.Text, ":")), "'", "''") & "' And Categoria = '" & Replace(Mid(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") + 1, InStr(InStr(CombinadaConcepto.Text, ":") + 1, CombinadaConcepto.Text, ":") - InStr(CombinadaConcepto.Text, ":") - 1), "'", "''") & "'")
        Else
            ' Other types carry no category, so the concept is everything after the first colon
            ' ("FFijo:Bono" gives "Bono"), and the category is fixed to 'Sin Categoría'.
            SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(Strings.Right(CombinadaConcepto.Text, Len(CombinadaConcepto.Text) - InStr(CombinadaConcepto.Text, ":")), "'", "''") & "' And Categoria = 'Sin Categoría'")
        End If
        ' Leaves on a query error before any control is cleared, so the previous values stay on
        ' screen.
        If FunErrorADONET() Then Exit Sub
        '***** Limpia el texto *****
        SubLimpiarTexto()
        '***** Coloca Graterestante a inactivo *****
        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
        CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
        '***** Borra las Opciones *****
        SubBorrarOpcion()
        ' If no row matched, Rows(0) raises; under Resume Next, this is caught just below, and the
        ' controls stay cleared.
        TFila = TTabla.Rows(0)
        If Err.Number Then
            MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
        Else
            ' The type decides which controls are enabled. Both horario types enable the category
            ' box, only FMHorario enables the multiplier, and the other types enable the General
            ' check box instead.
            Tipo = Strings.Left(CombinadaConcepto.Text, InStr(CombinadaConcepto.Text, ":") - 1)
            Select Case Tipo
                Case "FHorario"
                    EtiquetaMultiFormula.Enabled = False
                    TextoMultiFormula.Enabled = False
                    TextoCategoriaHorario.Enabled = True
                    EtiquetaCategoria.Enabled = True
                    CheckGeneralFormula.Enabled = False
                    OpcionFHorario.Checked = True
                    TextoCategoriaHorario.Text = TFila("Categoria").ToString()
                    TextoFormulaObservacion.Text = "" & TFila("Observacion").ToString()
                Case "FFijo"
                    TextoCategoriaHorario.Enabled = False
                    EtiquetaCategoria.Enabled = False
                    EtiquetaMultiFormula.Enabled = False
                    TextoMultiFormula.Enabled = False
                    CheckGeneralFormula.Enabled = True
                    OpcionFFijo.Checked = True
                    ' The General column is read as text and converted with CBool, so it must hold
                    ' a value CBool accepts, such as "True" or "False".
                    If CBool(TFila("General").ToString()) Then
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                    TextoFormulaObservacion.Text = "" & TFila("Observacion").ToString()
                Case "FMHorario"
                    EtiquetaMultiFormula.Enabled = True
                    TextoMultiFormula.Enabled = True
                    TextoCategoriaHorario.Enabled = True
                    EtiquetaCategoria.Enabled = True
                    CheckGeneralFormula.Enabled = False
                    TextoMultiFormula.Text = TFila("Multiplicador").ToString()
                    TextoCategoriaHorario.Text = TFila("Categoria").ToString()
                    OpcionFMHorario.Checked = True
                    TextoFormulaObservacion.Text = "" & TFila("Observacion").ToString()
                Case "FAdicional"
                    TextoCategoriaHorario.Enabled = False
                    EtiquetaCategoria.Enabled = False
                    EtiquetaMultiFormula.Enabled = False
                    TextoMultiFormula.Enabled = False
                    CheckGeneralFormula.Enabled = True
                    OpcionFAdicional.Checked = True
                    If CBool(TFila("General").ToString()) Then
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                    TextoFormulaObservacion.Text = "" & TFila("Observacion").ToString()
                Case "FInvisible"
                    TextoCategoriaHorario.Enabled = False
                    EtiquetaCategoria.Enabled = False
                    EtiquetaMultiFormula.Enabled = False
                    TextoMultiFormula.Enabled = False
                    CheckGeneralFormula.Enabled = True
                    OpcionFInvisible.Checked = True
                    If CBool(TFila("General").ToString()) Then
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                    TextoFormulaObservacion.Text = "" & TFila("Observacion").ToString()
                Case "FDeductivo"
                    TextoCategoriaHorario.Enabled = False
                    EtiquetaCategoria.Enabled = False
                    EtiquetaMultiFormula.Enabled = False
                    TextoMultiFormula.Enabled = False
                    CheckGeneralFormula.Enabled = True
                    OpcionFDeduccion.Checked = True
                    If CBool(TFila("General").ToString()) Then
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        CheckGeneralFormula.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                    TextoFormulaObservacion.Text = "" & TFila("Observacion").ToString()
            End Select
            ' These fields are filled for every type, including a prefix that matches no Case.
            TextoOrden.Text = TFila("Orden").ToString()
            TextoNombreFormula.Text = TFila("Concepto").ToString()
            TextoExpresionFormula.Text = TFila("Valor").ToString()
            If CBool(TFila("Alternativo").ToString()) Then
                CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' Remembered so that Activated can reselect this concept after the list is rebuilt.
            ConceptoAnterior = CombinadaConcepto.Text
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the combo always reflects the table's current rows, then tries
    ''' to restore the previous selection.
    ''' </summary>
    Private Sub CConcepto_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Call SubVerEstadoVentana(Me)
        '*****************************************************************
        '***** Comprueba si hay error con la ejecución de los        *****
        '***** comandos de ADONET                                    *****
        '*****************************************************************
        On Error Resume Next
        ' No ORDER BY, so combo items follow whatever order the database returns.
        SubAbrirTablaBD("SELECT * FROM SConceptos")
        If FunErrorADONET() Then Exit Sub
        '***** Limpia la combinada *****
        CombinadaConcepto.Items.Clear()
        Dim TFila As System.Data.DataRow
        Dim Tipo As String
        For Ciclo = 0 To TTabla.Rows.Count - 1
            TFila = TTabla.Rows(Ciclo)
            Tipo = TFila("Tipo").ToString()
            ' Two-letter type codes map to the prefixes that SelectedIndexChanged switches on;
            ' rows with any other code are not listed.
            Select Case Tipo
                Case "FH"
                    ' Both horario types include the category as a middle segment, because their
                    ' lookup needs it to tell apart rows that share a concept name.
                    CombinadaConcepto.Items.Add("FHorario:" & TFila("Categoria").ToString() & ":" & TFila("Concepto").ToString())
                Case "FF"
                    CombinadaConcepto.Items.Add("FFijo:" & TFila("Concepto").ToString())
                Case "FM"
                    CombinadaConcepto.Items.Add("FMHorario:" & TFila("Categoria").ToString() & ":" & TFila("Concepto").ToString())
                Case "FA"
                    CombinadaConcepto.Items.Add("FAdicional:" & TFila("Concepto").ToString())
                Case "FI"
                    CombinadaConcepto.Items.Add("FInvisible:" & TFila("Concepto").ToString())
                Case "FD"
                    CombinadaConcepto.Items.Add("FDeductivo:" & TFila("Concepto").ToString())
            End Select
        Next
        If Not ConceptoAnterior = "" Then
            On Error Resume Next
            ' Reapplies the remembered text; if this raises, the text boxes are cleared instead.
            CombinadaConcepto.Text = ConceptoAnterior
            If Err.Number Then SubLimpiarTexto()
            On Error GoTo 0
        End If
    End Sub

    ''' <summary>
    ''' Sizes are given in twips and converted to pixels; at 15 twips per pixel, the form becomes
    ''' 712 by 393 pixels.
    ''' </summary>
    Private Sub CConcepto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Width = VB6.TwipsToPixelsX(10680)
        Me.Height = VB6.TwipsToPixelsY(5895)
        Me.Top = VB6.TwipsToPixelsY(10)
        Call SubIconSalir(Image2)
        Call SubIconListado(Image1)
        Cancelar = False
        ConceptoAnterior = ""
    End Sub

    ''' <summary>
    ''' Clears the status bar hint when the pointer is over the form itself rather than a button.
    ''' </summary>
    Private Sub CConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""

    End Sub

    ''' <summary>
    ''' Re-enables the main menu entry at menu path 2, 5, 0, and reactivates Maestro when
    ''' MaestroVentana is True.
    ''' </summary>
    Private Sub CConcepto_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems(0).Enabled = True
        If MaestroVentana = True Then
            Maestro.DefInstance.Activate()
        End If
    End Sub

    ''' <summary>
    ''' The validator sets KeyAscii to 0 to reject a key; marking the event Handled keeps that
    ''' character out of the box.
    ''' </summary>
    Private Sub TextoNombreFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreFormula.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Call SubCondicionNombreConcepto(TextoNombreFormula, KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, with an integer-only check for the order field.
    ''' </summary>
    Private Sub TextoOrden_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoOrden.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Call SubCondicionNumeroEntero(TextoOrden, KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    '*****************************************************************
    ' Para dar formato al listado
    '*****************************************************************
    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        ' Statics survive between PrintPage calls of one job: ContadorCaracteres is the character
        ' offset into InformacionImpresion, and NumeroCaracteres counts pages. Both are reset when
        ' the job ends.
        Static ContadorCaracteres As Integer
        Static NumeroCaracteres As Integer
        Dim NumeroResultado As Integer
        Dim CorreJuste As Integer
        Dim LineasPorPagina As Integer
        Dim AnchoTexto As Integer
        Dim AreaImprimible As System.Drawing.RectangleF
        Dim EstiloFormato As StringFormat ' Permite limitar para que no imprima
        '                                   ' caracteres fuera del Area de impresión.
        Dim FuenteImpresion As Font = New Font("Courier New", 8)
        Dim FuenteCabecera As Font = New Font("Times New Roman", 25, FontStyle.Bold)
        With PrintDocumento.DefaultPageSettings
            .Margins.Left = 35
            .Margins.Right = 5
            .Margins.Top = 170
            ' These hold the printable height and width in hundredths of an inch, because paper
            ' size and margins use that unit.
            LineasPorPagina = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            AnchoTexto = .PaperSize.Width - .Margins.Left - .Margins.Right
            AreaImprimible.X = .Margins.Left
            AreaImprimible.Y = .Margins.Top
        End With
        ' In landscape, height and width are swapped, using CorreJuste as a temporary; CorreJuste
        ' is later reused for the count of characters that fit.
        If PrintDocumento.DefaultPageSettings.Landscape Then
            CorreJuste = LineasPorPagina
            LineasPorPagina = AnchoTexto
            AnchoTexto = CorreJuste
        End If
        ' Calcula el número de lineas que caben en el área de impresión
        NumeroResultado = LineasPorPagina / Me.Font.Height
        AreaImprimible.Width = AnchoTexto
        AreaImprimible.Height = LineasPorPagina
        ' LineLimit lays out only whole lines, so the character count from MeasureString matches
        ' what DrawString actually shows.
        EstiloFormato = New StringFormat(StringFormatFlags.LineLimit)
        ' Bucle para imprimir de acuerdo con la configuración
        While ContadorCaracteres < InformacionImpresion.Length
            NumeroCaracteres += 1 ' Cuenta el bucle para no imprimir lineas que no deba mirar
            '************************************************************************
            ' Método MeassureString que nos proporciona caraceteres para informe
            '*************************************************************************
            e.Graphics.MeasureString(Mid(InformacionImpresion, ContadorCaracteres + 1), FuenteImpresion, _
                                        New SizeF(AnchoTexto, LineasPorPagina), _
                                        EstiloFormato, CorreJuste, NumeroResultado)
            ' And binds tighter than Or, so the test is "page in range" Or "all pages". With
            ' FromPage 2 and ToPage 3, page 1 is only measured and skipped, and page 2 is drawn
            ' and ends the loop.
            If NumeroCaracteres >= PrintDocumento.PrinterSettings.FromPage And _
               NumeroCaracteres <= PrintDocumento.PrinterSettings.ToPage Or _
               PrintDocumento.PrinterSettings.PrintRange = Printing.PrintRange.AllPages Then
                ' TextoCompleto solo cuando NumeroCaracteres cumpla la condición
                On Error Resume Next ' para evitar errores en el caso de Empleadores aún no creados
                ' The employer name for the header comes from the first row of SCategoria; the
                ' header is drawn only when FunErrorADONET reports no error.
                SubAbrirTablaBD2("SELECT * FROM SCategoria")
                Dim TFila As System.Data.DataRow = TTabla2.Rows(0)
                If Not FunErrorADONET() Then
                    '****************************
                    ' Carácteres de cabecera
                    '****************************
                    e.Graphics.DrawString("Listado de Conceptos", FuenteCabecera, Brushes.Blue, 200, 60)
                    e.Graphics.DrawLine(Pens.Red, 35, 104, 800, 104)
                    e.Graphics.DrawString(DateString & "  Empleador : " & TFila("Empleador").ToString(), FuenteImpresion, Brushes.Black, 35, 112)
                    e.Graphics.DrawLine(Pens.Red, 35, 130, 800, 130)
                End If
                On Error GoTo 0
                ' Draws from the current offset. The offset then advances only by the characters
                ' MeasureString reported as fitting.
                e.Graphics.DrawString(Mid(InformacionImpresion, ContadorCaracteres + 1), FuenteImpresion, _
                                                         Brushes.Black, AreaImprimible, EstiloFormato)
                ' CorreJuste now holds the characters MeasureString reported as fitting, so the
                ' next page resumes exactly where this one stopped.
                ContadorCaracteres = ContadorCaracteres + CorreJuste
                Exit While
            Else
                ContadorCaracteres = ContadorCaracteres + CorreJuste
            End If
        End While
        ' With all pages selected, printing continues while text remains. At the end, the statics
        ' reset, so a later preview or print starts again from the first character.
        If PrintDocumento.PrinterSettings.PrintRange = Printing.PrintRange.AllPages Then
            If ContadorCaracteres < InformacionImpresion.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                ContadorCaracteres = 0
                NumeroCaracteres = 0
                Me.Cursor = Cursors.Default
            End If
        Else
            ' With a page range, printing also stops once the page count reaches ToPage.
            If ContadorCaracteres < InformacionImpresion.Length And _
                NumeroCaracteres < PrintDocumento.PrinterSettings.ToPage Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                ContadorCaracteres = 0
                NumeroCaracteres = 0
                Me.Cursor = Cursors.Default
            End If
        End If
        ' Fonts and the format are created for each page, so they are released on each page as
        ' well.
        EstiloFormato.Dispose()
        FuenteImpresion.Dispose()
        FuenteCabecera.Dispose()
    End Sub
    ''' <summary>
    ''' The accepted page settings become the document defaults that PrintPage reads, although
    ''' PrintPage then overwrites the left, right and top margins with its own values.
    ''' </summary>
    Private Sub BotonCImpresion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
        Try
            Dim DialogoPagina As New PageSetupDialog
            With DialogoPagina
                .Document = PrintDocumento
                .PageSettings = PrintDocumento.DefaultPageSettings
            End With
            If DialogoPagina.ShowDialog = DialogResult.OK Then
                PrintDocumento.DefaultPageSettings = DialogoPagina.PageSettings
            End If
        Catch Ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & vbCrLf & " Error : " & Ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the status bar hint when the pointer moves over the frame.
    ''' </summary>
    Private Sub Frame1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Frame1.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    ''' <summary>
    ''' Clears only TextBox controls that sit directly in Frame1; check boxes, option buttons and
    ''' controls inside nested containers keep their state.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        Dim Ctl As System.Windows.Forms.Control
        For Each Ctl In Frame1.Controls
            If TypeOf Ctl Is TextBox Then
                Ctl.Text = ""
            End If
        Next
    End Sub
End Class
