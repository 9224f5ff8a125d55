''' <summary>
''' Shows cost centres from table SCentroCosto, fills name, code and observation boxes for the one
''' picked, and prints or previews a listing of them. Each activation reloads the combo box, and a
''' selection queries that single row. The listing button builds the whole report as one text buffer
''' in InformacionImpresion, then passes PrintDocumento to a preview or print dialog. Its PrintPage
''' handler cuts that buffer into pages with PosicionCaracterImpresion and NumeroPagina, which
''' persist between PrintPage calls and return to zero when a run ends, so the buffer must be built
''' before printing starts.
''' </summary>
Public Class CCentroCosto
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Report text built by BotonListado_Click and consumed page by page in
    ''' PrintDocumento_PrintPage.
    ''' </summary>
    Dim InformacionImpresion As String
    ''' <summary>
    ''' Zero-based count of buffer characters already consumed by earlier pages of the current print
    ''' run.
    ''' </summary>
    Dim PosicionCaracterImpresion As Integer
    Dim NumeroPagina As Integer
    Private Sub BotonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub
    Private Sub CCentroCosto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call SubIconVentana(Me, "GRAPH14")
        Call SubIconSalir(Image2)
        Call SubIconListado(Image1)

    End Sub
    Private Sub BotonSalir_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub
    Private Sub CCentroCosto_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub
    Private Sub CCentroCosto_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim CCentroCostoTMP As String
        Dim TablaReg As DataRow

        Call SubVerEstadoVentana(Me)


        On Error Resume Next
        Call SubAbrirTablaBD("SELECT * FROM SCentroCosto ORDER BY CentroCosto")
        If FunErrorADONET() = False Then
            ' The typed or selected name is kept so it can be restored after the list is rebuilt
            ' on every activation.
            CCentroCostoTMP = CombinadaSeleccion.Text
            CombinadaSeleccion.Items.Clear()
            For ciclo = 0 To TTabla.Rows.Count() - 1
                TablaReg = TTabla.Rows(ciclo)
                ' The placeholder entry "Sin Centro de costos" is never offered for selection; the
                ' listing excludes it the same way.
                If TablaReg.Item("CentroCosto").ToString() <> "Sin Centro de costos" Then
                    CombinadaSeleccion.Items.Add(TablaReg.Item("CentroCosto").ToString())
                End If
            Next
            If CCentroCostoTMP <> "" Then
                CombinadaSeleccion.Text = CCentroCostoTMP
                ' Under On Error Resume Next, any error still recorded at this point clears every
                ' TextBox on the form rather than leaving stale details.
                If Err.Number Then
                    Call SubLimpiarTexto()
                End If
            End If
        End If
        On Error GoTo 0
    End Sub
    Private Sub SubLimpiarTexto()
        Dim ctl As Control
        ' Only direct children of the form are visited, so text boxes inside containers are left
        ' untouched.
        For Each ctl In Me.Controls ' For each control on the form:
            If TypeOf ctl Is TextBox Then
                ctl.Text = ""
            End If
        Next ctl

    End Sub
    Private Sub CombinadaSeleccion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombinadaSeleccion.SelectedIndexChanged
        Dim TablaReg As DataRow
        If CombinadaSeleccion.Text <> "" Then
            On Error Resume Next
            ' Single quotes in the name are doubled so names containing an apostrophe still form a
            ' valid string literal.
            Call SubAbrirTablaBD("SELECT * FROM SCentroCosto WHERE CentroCosto = '" & Replace(CombinadaSeleccion.Text, "'", "''") & "'")
            ' Only the first matching row is used; if the lookup returns nothing, the resumed
            ' error leaves the boxes unchanged only when FunErrorADONET reports failure.
            TablaReg = TTabla.Rows(0)


            If FunErrorADONET() = False Then
                TextoNombre.Text = TablaReg.Item("CentroCosto").ToString()
                TextoCodigo.Text = TablaReg.Item("Codigo").ToString()
                TextoObservacion.Text = TablaReg.Item("Observacion").ToString()
            End If
            On Error GoTo 0
        End If
    End Sub
    Private Sub CCentroCosto_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Re-enables the main form's menu entry at index path 2, 2, 0 when this window closes.
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(2).MenuItems(0).Enabled = True
    End Sub
    Private Sub BotonListado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonListado.Click
        Dim BanderaImpresion As Boolean = True
        Dim TablaReg As DataRow

        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor

        On Error Resume Next
        Call SubAbrirTablaBD("SELECT * FROM SCentroCosto ORDER BY CentroCosto")

        If FunErrorADONET() = False Then
            ' The buffer is rebuilt from scratch on each listing, so a new run never appends to an
            ' old report.
            InformacionImpresion = ""
            For ciclo = 0 To TTabla.Rows.Count() - 1
                TablaReg = TTabla.Rows(ciclo)
                If TablaReg.Item("CentroCosto").ToString() <> "Sin Centro de costos" Then
                    ' Each record yields three lines, each ending in CR LF Tab, so every line
                    ' after the first in the buffer starts indented by a tab.
                    InformacionImpresion = InformacionImpresion & "Nombre : " & TablaReg.Item("CentroCosto").ToString() & "  Código : " & TablaReg.Item("Codigo").ToString() & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion = InformacionImpresion & "Observación : " & TablaReg.Item("Observacion").ToString() & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion = InformacionImpresion & "_______________________________________________________________________________________________________________" & Chr(13) & Chr(10) & Chr(9)
                End If
            Next
        Else
            ' A failed query suppresses both preview and printing.
            BanderaImpresion = False
        End If

        If BanderaImpresion = True Then
            If CheckPrevisualizar.Checked = True Then
                'Previsualizar
                Dim Previsualizar As PrintPreviewDialog
                Previsualizar = New PrintPreviewDialog
                With Previsualizar
                    .Document = PrintDocumento
                    .Text = "TelteRix LanbeRen 2010"
                    .Icon = New System.Drawing.Icon(Application.StartupPath & "\TelteRix.ico")
                    .ShowDialog()
                    ' Set only after the preview dialog has closed, so it affects later print runs
                    ' of PrintDocumento, not the preview just shown.
                    .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                End With
                If Err.Number Then
                    MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & Chr(13) & Chr(10) & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim configImpresion As PrintDialog
                configImpresion = New PrintDialog
                With configImpresion
                    .Document = PrintDocumento
                    ' Lets the user pick a page range, which PrintPage honours through FromPage,
                    ' ToPage and PrintRange.
                    .AllowSomePages = True
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        PrintDocumento.Print()
                    End If
                    If Err.Number Then
                        MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End With
            End If

        End If
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub
    Private Sub BotonListado_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonListado.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para previsualizar el listado de Centro de costos"
    End Sub
    Private Sub BotonCImpresion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
        Try
            'Configuración de la impresión---------------
            Dim ConfigImpre As PageSetupDialog
            ConfigImpre = New PageSetupDialog
            With ConfigImpre
                .Document = PrintDocumento
                ' The dialog starts from the current defaults, and they are copied back only when
                ' the user confirms with OK.
                .PageSettings = PrintDocumento.DefaultPageSettings
            End With
            If ConfigImpre.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                PrintDocumento.DefaultPageSettings = ConfigImpre.PageSettings
            End If
        Catch ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Chr(13) & Chr(10) & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        Dim TamañoFuenteDato As New System.Drawing.Font("Courier New", 8)
        Dim TamañoFuenteTitulo As New System.Drawing.Font("Times New Roman", 25, FontStyle.Bold)
        Dim TablaReg As DataRow

        With PrintDocumento.DefaultPageSettings
            ' These margins are written into the defaults on every page, overriding left, right
            ' and top values chosen in page setup.
            .Margins.Left = Int(35)
            .Margins.Right = Int(5)
            .Margins.Top = 170
            'Calculamos el margen..............................................................................
            Dim ImprimibleAlto, ImprimibleAncho, MargenIzquierda, MargenSuperior, Temp As Int32

            ' Printable size in hundredths of an inch; for example, an 850 by 1100 page with
            ' bottom margin 100 gives width 850-35-5 = 810 and height 1100-170-100 = 830.
            ImprimibleAlto = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            ImprimibleAncho = .PaperSize.Width - .Margins.Left - .Margins.Right

            MargenIzquierda = .Margins.Left
            MargenSuperior = .Margins.Top

            ' In landscape the two printable dimensions are swapped so the text area matches the
            ' rotated page.
            If PrintDocumento.DefaultPageSettings.Landscape Then
                Temp = ImprimibleAlto
                ImprimibleAlto = ImprimibleAncho
                ImprimibleAncho = Temp
            End If

            Dim LineasPorPagina As Integer = CInt(ImprimibleAlto / Me.Font.Height)

            Dim areaImpresionTexto As New _
                RectangleF(MargenIzquierda, MargenSuperior, _
                           ImprimibleAncho, ImprimibleAlto)
            Dim fmt As New StringFormat(StringFormatFlags.LineLimit)

            ' Each pass measures one page of the remaining buffer; pages outside the requested
            ' range are skipped by advancing the position without drawing.
            Do While PosicionCaracterImpresion < InformacionImpresion.Length

                ' La variable CantidadLineasPagina permite saber cuantas lineas
                ' de texto por pagina serán posibles y estén contenidas en 
                ' CantidadCaracterePagina.
                Dim CantidadCaracterePagina As Integer
                Dim CantidadLineasPagina As Integer
                ' Counts every measured page, drawn or skipped, so the number matches the page
                ' numbers the user chose in the print dialog.
                NumeroPagina = NumeroPagina + 1
                ' Mid is one-based, hence the +1; with LineLimit, only whole lines that fit the
                ' area are counted in CantidadCaracterePagina.
                e.Graphics.MeasureString(Mid( _
                        InformacionImpresion, PosicionCaracterImpresion + 1), _
                    TamañoFuenteDato, _
                    New SizeF(ImprimibleAncho, _
                        ImprimibleAlto), _
                    fmt, _
                    CantidadCaracterePagina, _
                    CantidadLineasPagina)

                ' And binds tighter than Or, so a page is drawn when it lies within FromPage to
                ' ToPage or when all pages are requested; with range 2 to 3, page 1 is measured
                ' and skipped, and page 2 is drawn.
                If NumeroPagina >= PrintDocumento.PrinterSettings.FromPage And NumeroPagina <= PrintDocumento.PrinterSettings.ToPage Or PrintDocumento.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
                    On Error Resume Next
                    ' The header uses the Empleador column of the first SCentroCosto row and is
                    ' repeated on every drawn page.
                    Call SubAbrirTablaBD("SELECT * FROM SCentroCosto")
                    TablaReg = TTabla.Rows(0)
                    If FunErrorADONET() = False Then
                        e.Graphics.DrawString("Listado de Centro de Costos", TamañoFuenteTitulo, Brushes.Blue, 200, 60)
                        e.Graphics.DrawLine(Pens.Red, 35, 104, 800, 104)
                        e.Graphics.DrawString(Today & "  Empleador : " & TablaReg.Item("Empleador").ToString(), TamañoFuenteDato, Brushes.Black, 35, 112)
                        e.Graphics.DrawLine(Pens.Red, 35, 130, 800, 130)
                    End If
                    On Error GoTo 0
                    ' The draw uses the same text as the measure, and the position advances by
                    ' the measured count.
                    e.Graphics.DrawString(Mid(InformacionImpresion, PosicionCaracterImpresion + 1), _
                         TamañoFuenteDato, Brushes.Black, areaImpresionTexto, fmt)
                    ' Avanzar un paso las entradas de la imprenta...
                    PosicionCaracterImpresion += CantidadCaracterePagina
                    ' Only one page is drawn per PrintPage event; HasMorePages below asks the
                    ' framework for the next one.
                    Exit Do
                Else
                    PosicionCaracterImpresion += CantidadCaracterePagina
                End If
            Loop

            ' Si deseamos imprimir todo el documento, entonces verificaremos
            ' que el buffer de datos aún tenga más texto por imprimir y b_retorno
            ' el indicare para que continue. En caso que se haya acabado el buffer
            ' reinicializaremos las variables y se dará por terminado el evento
            ' de impresión.

            If PrintDocumento.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
                ' For a full run, more pages are requested while buffer text remains, and the
                ' counters are reset once it is used up.
                If PosicionCaracterImpresion < InformacionImpresion.Length Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    ' Reinicializar los parámetros para que en el próximo
                    ' evento de impresión se comience desde el principio.
                    PosicionCaracterImpresion = 0
                    NumeroPagina = 0
                    Me.Cursor = Cursors.Default
                End If
            Else
                ' Si deseamos imprimir sólo un rango de las cuenta, entonces
                ' verificaremos que el buffer de datos aún tenga más texto por
                ' imprimir y b_retorno el indicador de MoreData a True para
                ' que continue imprimiendo las páginas que sigan. En caso que
                ' se haya acabado el buffer, reinicializaremos las variables y
                ' se dará por terminado el evento de impresión.
                If ((PosicionCaracterImpresion < InformacionImpresion.Length) And (NumeroPagina < PrintDocumento.PrinterSettings.ToPage)) Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    ' reinicializar los parámetros para que en el próximo
                    ' evento de impresión se comience desde el principio.
                    PosicionCaracterImpresion = 0
                    NumeroPagina = 0
                    Me.Cursor = Cursors.Default
                End If
            End If
        End With
        ' Both fonts are created anew on each PrintPage call and are disposed before it returns.
        TamañoFuenteDato.Dispose()
        TamañoFuenteTitulo.Dispose()
    End Sub
End Class
