' Part of the payroll form: it checks and evaluates conditional formulas, flips the stored
' Historico flag of one employee's result, shows status-bar hints, and paginates printed receipts.
' The formula check and the later substitution and evaluation steps share the form-level Cancelar
' flag, which stops the chain once any step sets it. The Historico toggle reads and writes the
' Resultado row through TTablaSueldo and BDTablaSueldo. Printing walks the prepared receipt text
' InformacionImpresion across successive PrintPage calls, using static counters that reset only
' when the job ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts the formula only if it contains at least one of &lt;, &gt; or =, so forms like &gt;=
    ''' or &lt;&gt; pass. It then substitutes variables and functions and evaluates the result into
    ''' ResultadoFormulaCondicional.
    ''' </summary>
    Private Sub InterpretacionFormulaCondicional(ByVal Formula As String, ByRef NombreConcepto As String)
        ' An empty formula also fails here, because InStr returns 0 for every operator. That is
        ' why the message mentions a null expression.
        If InStr(Formula, "<") = 0 And InStr(Formula, ">") = 0 And InStr(Formula, "=") = 0 Then
            MsgBox("No existen Operadores de Comparación en la expresión condicional o es nula", MsgBoxStyle.Critical)
            Cancelar = True
        Else
            SubReemplazoVariableFuncion(Formula, NombreConcepto)
            ' The substitution step can set Cancelar. Checking it here keeps a partly substituted
            ' formula from being evaluated.
            If Cancelar = True Then Exit Sub
            SubCalculoEcuacionCondicional(Formula, ResultadoFormulaCondicional)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the Historico flag of the Resultado row for the selected payroll and employee, then
    ''' writes it back and updates the label.
    ''' </summary>
    Private Sub TextoHistorico_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoHistorico.DoubleClick
        If TextoHistorico.Text = "" Then Exit Sub
        Dim HistoricoMostrado As String = TextoHistorico.Text
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        On Error Resume Next

        ' The Legajo is the text of ListaEmpleado up to and including its first space, e.g. "123
        ' Pérez" gives "123 ". Single quotes in the payroll name are doubled so they stay inside
        ' the SQL string literal.
        SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto, Letra, Invisible, Historico FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & VB.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
        If FunErrorADONET() Then Exit Sub
        With TTablaSueldo.Rows(0)
            ' The stored Boolean is turned into "True" or "False" by ToString. Option Strict Off
            ' then converts it back to Boolean for the test.
            If .Item("Historico").ToString Then
                TextoHistorico.Text = "No"
                .Item("Historico") = False
            Else
                TextoHistorico.Text = "Sí"
                .Item("Historico") = True
            End If
        End With
        ' The DataTable change is pushed to the database before the row is marked unchanged. A
        ' failure is caught just below, before AcceptChanges runs.
        BDTablaSueldo.Update(TTablaSueldo)
        ' A missing row or a failed Update leaves Err set, and the label goes back to what it showed.
        If FunErrorADONET() Then TextoHistorico.Text = HistoricoMostrado : Exit Sub
        ' Marks the local row as unchanged, so only later edits count as pending.
        TTablaSueldo.AcceptChanges()

        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' On hover, writes a double-click hint to the first panel of the main form's status bar.
    ''' </summary>
    Private Sub TextoHistorico_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles TextoHistorico.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Not CheckConfirmada.CheckState Then
            LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Haga doble click aquí para modificar el valor Histórico"
        End If
    End Sub
	
	''' <summary>
	''' Clears the status-bar text, so the Historico hint does not stay visible after the pointer
	''' moves away.
	''' </summary>
	Private Sub DisenoValor_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisenoValor.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub PrintDocumentoR_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentoR.PrintPage
        ' Static locals keep their values between PrintPage calls. linea, contador and
        ' contadorPagina are reset only when the job ends.
        Static linea As Integer
        ' Counts PrintPage calls in the current job. Its parity picks which signature marker ends
        ' the text printed on this page.
        Static contadorPagina As Integer
        ' Counts receipt segments walked through, including ones skipped outside the chosen range.
        ' It is compared against FromPage and ToPage.
        Static contador As Integer
        Dim FuenteRecibo As New Font("Courier New", 10)
        Dim FuenteTitulo As New Font("Times New Roman", 25, FontStyle.Bold)
        contadorPagina = contadorPagina + 1
        With PrintDocumentoR.DefaultPageSettings
            .Margins.Left = 35
            .Margins.Right = 5
            .Margins.Top = 10
            ' Area util de la pagina
            Dim lineasapagina As Integer
            ' The printable area is the paper size minus the margins, in the hundredths of an inch
            ' that PaperSize uses.
            Dim paperheight As Integer = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            Dim paperwidth As Integer = .PaperSize.Width - .Margins.Left - .Margins.Right
            Dim xmargin As Integer = .Margins.Left
            Dim ymargin As Integer = .Margins.Top
            ' In landscape the printable width and height trade places.
            If PrintDocumentoR.DefaultPageSettings.Landscape Then
                Dim temp As Integer = paperheight
                paperheight = paperwidth
                paperwidth = temp
            End If
            lineasapagina = paperheight / Me.Font.Height

            Dim NumeroCaracteres As Integer
            Dim Alto As Integer
            Dim rect As RectangleF = New RectangleF(xmargin, ymargin, paperwidth, paperheight)
            ' LineLimit makes MeasureString count only characters on whole lines that fit the
            ' rectangle. That count then advances linea.
            Dim fmt As New StringFormat(StringFormatFlags.LineLimit)

            ' Any tail of 3 characters or fewer counts as done. For example, with a 500-character
            ' text, the loop stops once linea reaches 497.
            While linea + 3 < InformacionImpresion.Length
                contador = contador + 1
                ' Even calls take text through "Firma empleador" and odd calls through "Firma
                ' empleado". For example, with linea 0 and the marker at position 101, the length
                ' is 101 - 0 + 14 = 115, covering characters 1 to 115 and ending on the marker's
                ' last letter. Because "Firma empleado" is a prefix of "Firma empleador", the odd
                ' case stops at whichever marker comes first.
                If contadorPagina / 2 = Int(contadorPagina / 2) Then
                    e.Graphics.MeasureString(Mid(InformacionImpresion, linea + 1, InStr(linea + 2, InformacionImpresion, "Firma empleador") - linea + 14), FuenteRecibo, New SizeF(paperwidth, paperheight), fmt, NumeroCaracteres, Alto)
                Else
                    e.Graphics.MeasureString(Mid(InformacionImpresion, linea + 1, InStr(linea + 2, InformacionImpresion, "Firma empleado") - linea + 13), FuenteRecibo, New SizeF(paperwidth, paperheight), fmt, NumeroCaracteres, Alto)
                End If

                ' And binds tighter than Or, so the test is (contador within FromPage..ToPage) Or
                ' all pages.
                If contador >= PrintDocumentoR.PrinterSettings.FromPage And contador <= PrintDocumentoR.PrinterSettings.ToPage Or PrintDocumentoR.PrinterSettings.PrintRange = PrintRange.AllPages Then
                    ' The receipt grid uses fixed page coordinates that ignore the margins and
                    ' orientation. Its rows are about 16 units apart, from y 25 to 104 in the
                    ' upper block and 104 to 167 in the lower one. The diagonal from 780,25 to
                    ' 800,45 cuts the top-right corner.
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 25, 780, 25)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 104, 800, 104)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 25, 30, 104)
                    e.Graphics.DrawLine(Pens.LightGreen, 800, 45, 800, 104)
                    e.Graphics.DrawLine(Pens.LightGreen, 780, 25, 800, 45)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 41, 796, 41)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 57, 800, 57)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 73, 800, 73)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 89, 800, 89)
                    e.Graphics.DrawLine(Pens.LightGreen, 140, 41, 140, 57)
                    e.Graphics.DrawLine(Pens.LightGreen, 220, 57, 220, 73)
                    e.Graphics.DrawLine(Pens.LightGreen, 360, 57, 360, 73)
                    e.Graphics.DrawLine(Pens.LightGreen, 550, 57, 550, 73)
                    e.Graphics.DrawLine(Pens.LightGreen, 240, 73, 240, 89)
                    e.Graphics.DrawLine(Pens.LightGreen, 360, 73, 360, 89)
                    e.Graphics.DrawLine(Pens.LightGreen, 550, 73, 550, 89)
                    e.Graphics.DrawLine(Pens.LightGreen, 125, 89, 125, 105)
                    e.Graphics.DrawLine(Pens.LightGreen, 350, 89, 350, 104)
                    e.Graphics.DrawLine(Pens.LightGreen, 430, 89, 430, 104)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 167, 800, 167)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 103, 30, 167)
                    e.Graphics.DrawLine(Pens.LightGreen, 800, 103, 800, 167)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 119, 800, 119)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 135, 800, 135)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 151, 800, 151)
                    e.Graphics.DrawLine(Pens.LightGreen, 115, 104, 115, 119)
                    e.Graphics.DrawLine(Pens.LightGreen, 170, 104, 170, 119)
                    e.Graphics.DrawLine(Pens.LightGreen, 260, 104, 260, 119)
                    e.Graphics.DrawLine(Pens.LightGreen, 125, 119, 125, 135)
                    e.Graphics.DrawLine(Pens.LightGreen, 225, 119, 225, 135)
                    e.Graphics.DrawLine(Pens.LightGreen, 330, 119, 330, 135)
                    e.Graphics.DrawLine(Pens.LightGreen, 530, 119, 530, 135)
                    e.Graphics.DrawLine(Pens.LightGreen, 600, 119, 600, 135)
                    e.Graphics.DrawLine(Pens.LightGreen, 110, 135, 110, 151)
                    e.Graphics.DrawLine(Pens.LightGreen, 300, 135, 300, 151)
                    e.Graphics.DrawLine(Pens.LightGreen, 390, 135, 390, 151)
                    e.Graphics.DrawLine(Pens.LightGreen, 580, 135, 580, 151)
                    e.Graphics.DrawLine(Pens.LightGreen, 660, 135, 660, 151)
                    e.Graphics.DrawLine(Pens.LightGreen, 190, 151, 190, 167)
                    ' Each background image fills a label cell one unit inside its lines. For
                    ' example, 31,42 with width 109 and height 15 sits between the lines at x 30
                    ' and 140 and y 41 and 57.
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 42, 109, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 58, 189, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 74, 209, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 89, 94, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 361, 58, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 361, 74, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 351, 89, 79, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 104, 84, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 120, 94, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 136, 79, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 31, 152, 159, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 170, 104, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 226, 120, 104, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 531, 120, 69, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 301, 136, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "FondoRecibo.jpg")), 581, 136, 79, 15)
                    ' Errors are ignored only around the logo, so a missing or unreadable logo
                    ' file still lets the receipt print.
                    On Error Resume Next
                    e.Graphics.DrawImage(Image.FromFile(Ruta & Directorio & "LogoRecibo.jpg"), 85, 190, 600, 220)
                    On Error GoTo 0
                    If contadorPagina / 2 = Int(contadorPagina / 2) Then
                        ' This draws the same segment that was measured above, so NumeroCaracteres
                        ' matches the text actually printed.
                        e.Graphics.DrawString(Mid(InformacionImpresion, linea + 1, InStr(linea + 2, InformacionImpresion, "Firma empleador") - linea + 14), FuenteRecibo, Brushes.Black, rect, fmt)
                    Else
                        e.Graphics.DrawString(Mid(InformacionImpresion, linea + 1, InStr(linea + 2, InformacionImpresion, "Firma empleado") - linea + 13), FuenteRecibo, Brushes.Black, rect, fmt)
                    End If
                    ' After one receipt is drawn, the loop exits, so each PrintPage call prints at
                    ' most one receipt.
                    linea = linea + NumeroCaracteres
                    Exit While
                Else
                    ' A receipt outside the chosen range is skipped by advancing past its measured
                    ' text without drawing.
                    linea = linea + NumeroCaracteres
                End If

            End While
        End With
        ' Sets HasMorePages. When the job ends, the static counters are reset so the next print or
        ' preview starts from the top of the text.
        If PrintDocumentoR.PrinterSettings.PrintRange = PrintRange.AllPages Then
            If linea + 3 < InformacionImpresion.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                linea = 0
                contador = 0
                contadorPagina = 0
                Me.Cursor = Cursors.Default
            End If
        Else
            ' With a page range, the job also ends once contador reaches ToPage, even if text
            ' remains.
            If linea + 3 < InformacionImpresion.Length And contador < PrintDocumentoR.PrinterSettings.ToPage Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                linea = 0
                contador = 0
                contadorPagina = 0
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

End Class
