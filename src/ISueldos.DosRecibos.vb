' Prints receipts from the prepared text InformacionImpresion, one PrintPage call per printed
' page, cutting the text into segments that end at a signature marker. Static counters carry
' progress from call to call: a character offset into the text, a receipt index into Conceptos,
' and a page count checked against the dialog's print range. When the current receipt's Conceptos
' value is above GlbCantidadConceptosTope, each copy gets its own page and the pages alternate
' between the two markers. Otherwise one page holds the text up to "Firma empleador", and the form
' grid is drawn a second time lower down, shifted by that receipt's concept count. Every page gets
' a light green grid, shaded label cells and a logo before the text; the counters go back to 0
' when the job ends.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Friend Class ISueldos
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' The print system calls this once per page and calls again only while e.HasMorePages is left
    ''' True. Each call picks its layout from Conceptos(Contador2), so one job can mix one-copy and
    ''' two-copy pages.
    ''' </summary>
    Private Sub PrintDocumento2R_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento2R.PrintPage
        ' MeasureString fills these through its ByRef arguments: Alto receives the number of
        ' characters that fit and PosAltoLinea the number of lines. Alto, not a height, is what
        ' moves the text offset forward.
        Dim Alto, PosAltoLinea As Integer
        ' Contador1 is the 0-based character offset where the next segment starts. Contador2
        ' indexes Conceptos for the receipt being printed. Contador3 counts segments for the page
        ' range. Because they are Static they keep their values between PrintPage calls and
        ' between print jobs until they are reset below.
        Static Contador1, Contador2, Contador3 As Integer


        'Definimos la medida de salto del texto en cada linea para que no se revuelven
        If Conceptos(Contador2) > GlbCantidadConceptosTope Then
            ' The parity of this counter chooses the copy: odd pages end at "Firma empleado" and
            ' even ones at "Firma empleador". Contador2 moves to the next receipt only after the
            ' even copy. It goes back to 0 with the other counters, so each job starts with the
            ' "Firma empleado" copy.
            Static PaginaImpresa As Integer
            ' It is raised once per call, before the parity tests, so the first page of a job sees
            ' 1, which is odd, and gets the copy that ends at "Firma empleado".
            PaginaImpresa += 1

            Dim MiFuenteD10 As New Font("Courier New", 10)
            Dim MiFuenteT25 As New Font("Times New Roman", 25, FontStyle.Bold)

            Dim ConfiguracionPagina As PageSettings = PrintDocumento2R.DefaultPageSettings
            ' Page settings are in hundredths of an inch, the same units the fixed coordinates
            ' below use.
            ConfiguracionPagina.Margins.Left = 35
            ConfiguracionPagina.Margins.Right = 5
            ConfiguracionPagina.Margins.Top = 10

            ' Printable area is paper size minus margins. For example, a paper 1100 high with top
            ' 10 and bottom 100 gives 990, and a paper 850 wide with left 35 and right 5 gives
            ' 810.
            Dim AltoPapel As Integer = ConfiguracionPagina.PaperSize.Height - ConfiguracionPagina.Margins.Top - ConfiguracionPagina.Margins.Bottom
            Dim AnchoPapel As Integer = ConfiguracionPagina.PaperSize.Width - ConfiguracionPagina.Margins.Left - ConfiguracionPagina.Margins.Right

            Dim ImprimirDesdeX As Integer = ConfiguracionPagina.Margins.Left
            Dim ImprimirDesdeY As Integer = ConfiguracionPagina.Margins.Top

            ConfiguracionPagina = Nothing

            Dim Aux As Integer
            ' In landscape, PaperSize still reports portrait dimensions, so height and width are
            ' swapped to match the page as it is printed.
            If PrintDocumento2R.DefaultPageSettings.Landscape Then
                Aux = AltoPapel
                AltoPapel = AnchoPapel
                AnchoPapel = Aux
            End If

            Dim CantidadLineas As Integer = CInt(AltoPapel / Me.Font.Height)
            ' The text is laid out inside this box, which starts at the left and top margins and
            ' is as large as the printable area. DrawString wraps the text within it.
            Dim ImprimirAca As New RectangleF(ImprimirDesdeX, ImprimirDesdeY, AnchoPapel, AltoPapel)
            ' With LineLimit only whole lines are laid out. The character count from MeasureString
            ' therefore stops at the last complete line, and the next page starts at the line that
            ' was cut off.
            Dim Formato As New StringFormat(StringFormatFlags.LineLimit)


            ' Each pass measures one segment. A page that is drawn leaves the loop after one
            ' segment. A page outside the requested range is skipped by moving the offset on
            ' without drawing. Once fewer than four characters remain past the offset, the text
            ' counts as finished.
            While Contador1 + 3 < InformacionImpresion.Length
                ' Every measured segment is counted, skipped ones included, so Contador3 follows
                ' the page numbers the user typed in the print dialog.
                Contador3 += 1

                ' Even test: for PaginaImpresa = 3, 3/2 = 1.5 while Int gives 1, so the page is
                ' odd. For 4, both sides give 2, so the page is even.
                If PaginaImpresa / 2 = Int(PaginaImpresa / 2) Then
                    ' InStr gives the 1-based position p of the marker. Mid starts at 1-based
                    ' Contador1+1 and takes p-Contador1+14 characters, which ends at p+14, the
                    ' last of the 15 marker characters. For example, Contador1 = 0 and p = 500
                    ' give Mid(s,1,514). The marker must occur after the offset.
                    e.Graphics.MeasureString(Mid(InformacionImpresion, Contador1 + 1, InStr(Contador1 + 2, InformacionImpresion, "Firma empleador", CompareMethod.Binary) - Contador1 + 14), MiFuenteD10, New SizeF(AnchoPapel, AltoPapel), Formato, Alto, PosAltoLinea)
                Else
                    ' "Firma empleado" is 14 characters, hence +13 in place of +14. It is also the
                    ' start of "Firma empleador", so the segment ends at whichever of the two
                    ' markers comes first after the offset.
                    e.Graphics.MeasureString(Mid(InformacionImpresion, Contador1 + 1, InStr(Contador1 + 2, InformacionImpresion, "Firma empleado", CompareMethod.Binary) - Contador1 + 13), MiFuenteD10, New SizeF(AnchoPapel, AltoPapel), Formato, Alto, PosAltoLinea)
                End If

                'preguntamos si el numero de página a imprimir es el mismo que ha pedido
                If (Contador3 >= PrintDocumento2R.PrinterSettings.FromPage And Contador3 <= PrintDocumento2R.PrinterSettings.ToPage) Or PrintDocumento2R.PrinterSettings.PrintRange = PrintRange.AllPages Then

                    'Remarcados
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 25, 780, 25)
                    ' The header box runs from x 30 to 800 and y 25 to 104. Its top edge stops at
                    ' 780, and the diagonal from 780,25 to 800,45 cuts off the top-right corner.
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 104, 800, 104)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 25, 30, 104)

                    e.Graphics.DrawLine(Pens.LightGreen, 800, 45, 800, 104)
                    e.Graphics.DrawLine(Pens.LightGreen, 780, 25, 800, 45)

                    ' Row lines sit 16 units apart, at 41, 57, 73 and 89, giving four text rows
                    ' inside the header box.
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 41, 796, 41)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 57, 800, 57)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 73, 800, 73)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 89, 800, 89)
                    ' Each short vertical line spans a single row, 16 units high, and splits that
                    ' row into separate cells.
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


                    ' The second box runs from y 103 to 167, right under the header. Its rows are
                    ' again 16 apart, at 119, 135 and 151.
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

                    ' Each shading image fills one label cell and sits one unit inside its lines.
                    ' For example, the cell from x 30 to 140 and y 41 to 57 gets the image at
                    ' 31,42, 109 wide and 15 high, ending at 140,57. These loads are outside On
                    ' Error, so if the file is missing the exception escapes the handler.
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 42, 109, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 58, 189, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 74, 209, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 89, 94, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 361, 58, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 361, 74, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 351, 89, 79, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 104, 84, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 120, 94, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 136, 79, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 152, 159, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 170, 104, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 226, 120, 104, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 531, 120, 69, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 301, 136, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 581, 136, 79, 15)

                    'logo en blanco y negro
                    On Error Resume Next

                    ' Error trapping is on only for the logo, so if the file is missing or cannot
                    ' be read the page prints without it. Ruta and Directorio are joined as plain
                    ' strings with no separator added between them.
                    e.Graphics.DrawImage(Image.FromFile(Ruta + Directorio + "LogoRecibo.jpg"), 85, 190, 600, 220)

                    ' This turns error trapping off again, so later failures in this handler raise
                    ' exceptions as usual.
                    On Error GoTo 0

                    ' The same parity and the same Mid arguments as in the measurement, so the
                    ' text drawn is the text whose fitted character count is added to Contador1.
                    If PaginaImpresa / 2 = Int(PaginaImpresa / 2) Then

                        e.Graphics.DrawString(Mid(InformacionImpresion, Contador1 + 1, InStr(Contador1 + 2, InformacionImpresion, "Firma empleador", CompareMethod.Binary) - Contador1 + 14), MiFuenteD10, Brushes.Black, ImprimirAca, Formato)
                        ' Contador2 moves on only after the even "Firma empleador" copy, so both
                        ' copies of one receipt read the same Conceptos entry.
                        Contador2 += 1
                    Else

                        e.Graphics.DrawString(Mid(InformacionImpresion, Contador1 + 1, InStr(Contador1 + 2, InformacionImpresion, "Firma empleado", CompareMethod.Binary) - Contador1 + 13), MiFuenteD10, Brushes.Black, ImprimirAca, Formato)

                    End If
                    ' The offset moves by the characters that fit, and the loop ends so that
                    ' exactly one segment is drawn on each page.
                    Contador1 += Alto
                    Exit While
                Else
                    ' A skipped page still moves the offset by its own fitted count, so the next
                    ' page in range starts where it would in a full print.
                    Contador1 += Alto
                End If
            End While

            ' The end of the job is decided differently depending on whether the user chose all
            ' pages or a page range.
            If PrintDocumento2R.PrinterSettings.PrintRange = PrintRange.AllPages Then
                ' Same test as the loop condition. With a text length of 1000, an offset of 996
                ' asks for another page, while 997 ends the job.
                If Contador1 + 3 < InformacionImpresion.Length Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    ' The counters are reset here so the next print job starts at the first
                    ' character, the first receipt and page 1.
                    Contador1 = 0
                    Contador3 = 0
                    Contador2 = 0
                    PaginaImpresa = 0
                    ' The cursor goes back to the default when the job ends, whether it ended in
                    ' this branch or in the one below.
                    Me.Cursor = Cursors.Default
                End If
            Else
                ' For a range, printing also stops as soon as Contador3 reaches ToPage, even if
                ' text is left.
                If (Contador1 + 3 < InformacionImpresion.Length) And (Contador3 < PrintDocumento2R.PrinterSettings.ToPage) Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    Contador1 = 0
                    Contador3 = 0
                    Contador2 = 0
                    PaginaImpresa = 0
                    Me.Cursor = Cursors.Default
                End If

            End If

        Else

            ' Two-copy layout: the page setup below repeats the one above, but the whole page gets
            ' a single segment and two grids.
            Dim MiFuenteD10 As New Font("Courier New", 10)
            Dim MiFuenteT25 As New Font("Times New Roman", 25, FontStyle.Bold)

            Dim ConfiguracionPagina As PageSettings = PrintDocumento2R.DefaultPageSettings
            ConfiguracionPagina.Margins.Left = 35
            ConfiguracionPagina.Margins.Right = 5
            ConfiguracionPagina.Margins.Top = 10

            Dim AltoPapel As Integer = ConfiguracionPagina.PaperSize.Height - ConfiguracionPagina.Margins.Top - ConfiguracionPagina.Margins.Bottom
            Dim AnchoPapel As Integer = ConfiguracionPagina.PaperSize.Width - ConfiguracionPagina.Margins.Left - ConfiguracionPagina.Margins.Right

            Dim ImprimirDesdeX As Integer = ConfiguracionPagina.Margins.Left
            Dim ImprimirDesdeY As Integer = ConfiguracionPagina.Margins.Top

            ConfiguracionPagina = Nothing

            Dim Aux As Integer
            If PrintDocumento2R.DefaultPageSettings.Landscape Then
                Aux = AltoPapel
                AltoPapel = AnchoPapel
                AnchoPapel = Aux
            End If

            Dim CantidadLineas As Integer = CInt(AltoPapel / Me.Font.Height)
            Dim ImprimirAca As New RectangleF(ImprimirDesdeX, ImprimirDesdeY, AnchoPapel, AltoPapel)
            Dim Formato As New StringFormat(StringFormatFlags.LineLimit)


            While Contador1 + 3 < InformacionImpresion.Length
                Contador3 += 1
                ' The search is for "Firma empleador" only, so the segment takes in any "Firma
                ' empleado" before it, and both copies of the receipt come out on this one page.
                e.Graphics.MeasureString(Mid(InformacionImpresion, Contador1 + 1, InStr(Contador1 + 2, InformacionImpresion, "Firma empleador", CompareMethod.Binary) - Contador1 + 14), MiFuenteD10, New SizeF(AnchoPapel, AltoPapel), Formato, Alto, PosAltoLinea)

                'preguntamos si el numero de página a imprimir es el mismo que ha pedido
                If (Contador3 >= PrintDocumento2R.PrinterSettings.FromPage And Contador3 <= PrintDocumento2R.PrinterSettings.ToPage) Or PrintDocumento2R.PrinterSettings.PrintRange = PrintRange.AllPages Then

                    'Remarcados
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

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 42, 109, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 58, 189, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 74, 209, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 89, 94, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 361, 58, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 361, 74, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 351, 89, 79, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 104, 84, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 120, 94, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 136, 79, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 152, 159, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 170, 104, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 226, 120, 104, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 531, 120, 69, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 301, 136, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 581, 136, 79, 15)

                    'logo en blanco y negro
                    On Error Resume Next

                    e.Graphics.DrawImage(Image.FromFile(Ruta + Directorio + "LogoRecibo.jpg"), 85, 190, 600, 220)

                    On Error GoTo 0
                    ' Sumar moves the second grid down by 16 units, one grid row, per concept plus
                    ' a fixed 376. For example, Conceptos = 5 gives 5*16+376 = 456, so the second
                    ' header starts at 25+456 = 481. Val reads the leading number in the entry.
                    Dim Sumar As Integer = Val(Conceptos(Contador2)) * 16 + 376
                    ' The second grid repeats the first one's lines and cells with Sumar added to
                    ' every y coordinate.
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 25 + Sumar, 780, 25 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 105 + Sumar, 800, 105 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 25 + Sumar, 30, 105 + Sumar)

                    e.Graphics.DrawLine(Pens.LightGreen, 800, 45 + Sumar, 800, 105 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 780, 25 + Sumar, 800, 45 + Sumar)

                    e.Graphics.DrawLine(Pens.LightGreen, 30, 41 + Sumar, 796, 41 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 57 + Sumar, 800, 57 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 73 + Sumar, 800, 73 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 89 + Sumar, 800, 89 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 140, 41 + Sumar, 140, 57 + Sumar)


                    e.Graphics.DrawLine(Pens.LightGreen, 220, 57 + Sumar, 220, 73 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 360, 57 + Sumar, 360, 73 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 550, 57 + Sumar, 550, 73 + Sumar)


                    e.Graphics.DrawLine(Pens.LightGreen, 240, 73 + Sumar, 240, 89 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 360, 73 + Sumar, 360, 89 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 550, 73 + Sumar, 550, 89 + Sumar)

                    e.Graphics.DrawLine(Pens.LightGreen, 125, 89 + Sumar, 125, 106 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 350, 89 + Sumar, 350, 106 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 430, 89 + Sumar, 430, 106 + Sumar)


                    e.Graphics.DrawLine(Pens.LightGreen, 30, 167 + Sumar, 800, 167 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 103 + Sumar, 30, 167 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 800, 103 + Sumar, 800, 167 + Sumar)

                    e.Graphics.DrawLine(Pens.LightGreen, 30, 119 + Sumar, 800, 119 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 135 + Sumar, 800, 135 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 30, 151 + Sumar, 800, 151 + Sumar)


                    e.Graphics.DrawLine(Pens.LightGreen, 115, 103 + Sumar, 115, 119 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 170, 103 + Sumar, 170, 119 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 260, 103 + Sumar, 260, 119 + Sumar)

                    e.Graphics.DrawLine(Pens.LightGreen, 125, 119 + Sumar, 125, 135 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 225, 119 + Sumar, 225, 135 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 330, 119 + Sumar, 330, 135 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 530, 119 + Sumar, 530, 135 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 600, 119 + Sumar, 600, 135 + Sumar)

                    e.Graphics.DrawLine(Pens.LightGreen, 110, 135 + Sumar, 110, 151 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 300, 135 + Sumar, 300, 151 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 390, 135 + Sumar, 390, 151 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 580, 135 + Sumar, 580, 151 + Sumar)
                    e.Graphics.DrawLine(Pens.LightGreen, 660, 135 + Sumar, 660, 151 + Sumar)

                    e.Graphics.DrawLine(Pens.LightGreen, 190, 151 + Sumar, 190, 167 + Sumar)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 42 + Sumar, 109, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 58 + Sumar, 189, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 74 + Sumar, 209, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 90 + Sumar, 94, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 361, 58 + Sumar, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 361, 74 + Sumar, 190, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 351, 89 + Sumar, 79, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 104 + Sumar, 84, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 120 + Sumar, 94, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 136 + Sumar, 79, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 31, 152 + Sumar, 159, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 170, 104 + Sumar, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 226, 120 + Sumar, 104, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 531, 120 + Sumar, 69, 15)

                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 301, 136 + Sumar, 89, 15)
                    e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "FondoRecibo.jpg")), 581, 136 + Sumar, 79, 15)

                    'logo en blanco y negro
                    On Error Resume Next

                    ' The second logo moves down by Sumar too and sits under the same error
                    ' trapping as the first.
                    e.Graphics.DrawImage(Image.FromFile(Ruta + Directorio + "LogoRecibo.jpg"), 85, 190 + Sumar, 600, 220)

                    On Error GoTo 0


                    ' This must come after Sumar is worked out from Conceptos(Contador2). Here the
                    ' index moves once per page, because one page holds both copies.
                    Contador2 += 1
                    ' The text is drawn only once, from the top margin. The lower copy is part of
                    ' the same string, and its position comes from the text's own line breaks.
                    e.Graphics.DrawString(Mid(InformacionImpresion, Contador1 + 1, InStr(Contador1 + 2, InformacionImpresion, "Firma empleador", CompareMethod.Binary) - Contador1 + 14), MiFuenteD10, Brushes.Black, ImprimirAca, Formato)
                    Contador1 += Alto
                    Exit While
                Else
                    Contador1 += Alto
                End If
            End While

            ' Only the three counters shared by both branches are reset here. PaginaImpresa is
            ' declared inside the other branch's block, so it is not in scope at this point.
            If PrintDocumento2R.PrinterSettings.PrintRange = PrintRange.AllPages Then
                If Contador1 + 3 < InformacionImpresion.Length Then
                    ' With text left past the offset, the print system calls the handler again for
                    ' the next page.
                    e.HasMorePages = True
                Else

                    e.HasMorePages = False
                    Contador1 = 0
                    Contador3 = 0
                    Contador2 = 0

                    Me.Cursor = Cursors.Default
                End If
            Else
                ' Same rule as the one-copy branch: text must be left and the last printed page
                ' must be before ToPage.
                If (Contador1 + 3 < InformacionImpresion.Length) And (Contador3 < PrintDocumento2R.PrinterSettings.ToPage) Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                    Contador1 = 0
                    Contador3 = 0
                    Contador2 = 0

                    Me.Cursor = Cursors.Default
                End If

            End If


        End If
    End Sub
End Class
