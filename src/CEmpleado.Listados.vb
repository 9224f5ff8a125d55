' Builds two printed listings of employees, one with spouse and children data and one with
' employment and SIJP codes, and also handles page setup, clearing the form's text boxes, and the
' children and concept lists. Each listing button reads SEmpleados into TTabla, fills the shared
' InformacionImpresion string, and then shows a preview or print dialog. That dialog raises the
' document's own PrintPage handler. Each PrintPage handler draws one page per call and keeps its
' character offset and page counter in form fields that persist between calls: z and u for the
' family listing, aa and v for the employee one. Both list column handlers change the same
' lvwColumnSorter.
Partial Friend Class CEmpleado
	Inherits System.Windows.Forms.Form

    Dim t As Integer 'Cantidad de páginas listadas
    Dim w As Integer 'Cantidad de caracteres listados
    ''' <summary>
    ''' This is also the number of the family listing's current page. PrintDocumentoF_PrintPage
    ''' raises it once for every page it measures, printed or skipped, and sets it back to 0 when
    ''' the job ends.
    ''' </summary>
    Dim u As Integer 'Cantidad de páginas listadas
    ''' <summary>
    ''' This plays the same role as u, but for PrintDocumentoE_PrintPage.
    ''' </summary>
    Dim v As Integer 'Cantidad de páginas listadas
    ''' <summary>
    ''' This is the offset into InformacionImpresion where the next family-listing page begins. Mid
    ''' receives z + 1 because Mid counts from 1.
    ''' </summary>
    Dim z As Integer 'Cantidad de caracteres listados
    ''' <summary>
    ''' This plays the same role as z, but for PrintDocumentoE_PrintPage.
    ''' </summary>
    Dim aa As Integer 'Cantidad de caracteres listados

	''' <summary>
	''' Builds the family listing text and passes PrintDocumentoF to a preview or print dialog. Each
	''' employee gets a rule line and three lines of own and spouse data, then one short rule and
	''' one padded line for each of its SHijos rows. Every line ends in CR LF plus a tab, so each
	''' line after the first starts one tab in. On Error Resume Next swallows errors, and they are
	''' reported only after the dialogs, through Err.Number.
	''' </summary>
	Private Sub BotonListadoF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonListadoF.Click
		Dim Posicion As Integer
		Dim RCierre As Boolean = True
		Dim Fila As System.Data.DataRow
		Dim Fila2 As System.Data.DataRow
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		On Error Resume Next
        SubAbrirTablaBD("SELECT * FROM SEmpleados")
		' If the employee query fails, RCierre becomes False and no dialog opens. The cursor is
		' still restored at the end.
		If FunErrorADONET = False Then
            ' The string is emptied before appending because it also holds the employee listing
            ' built by BotonListadoE_Click.
            InformacionImpresion = ""
            For Ciclo = 0 To (TTabla.Rows.Count) - 1
                Fila = TTabla.Rows(Ciclo)
                InformacionImpresion += "_______________________________________________________________________________________________________________" & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Legajo : " & Fila("Legajo").ToString() & "  Apellido : " & Fila("Apellido").ToString() & "  Nombre : " & Fila("Nombre").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Nombre Conyuge : " & Fila("NombreConyuge").ToString() & "  Nacimiento Con. : " & Fila("NacimientoConyuge").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Tipo documento : " & Fila("DocumentoConyuge").ToString() & "  Número : " & Fila("NumeroConyuge").ToString() & "  Nacionalidad : " & Fila("NacionalidadConyuge").ToString() & Chr(13) & Chr(10) & Chr(9)
                ' The child query runs once per employee and fills TTabla2. An employee with no
                ' rows in SHijos gets no child lines.
                SubAbrirTablaBD2("SELECT Legajo, ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM SHijos WHERE Legajo = " & Fila("Legajo").ToString())
                If FunErrorADONET() = True Then Exit Sub
                For Posicion = 0 To (TTabla2.Rows.Count) - 1
                    Fila2 = TTabla2.Rows(Posicion)
                    InformacionImpresion += "          __________________________________________________________________________________________           " & Chr(13) & Chr(10) & Chr(9)
                    ' Fixed-width columns line up under the header drawn in Courier New: name in
                    ' 37 characters, document type in 8, number in 14. A 20-character name gets 17
                    ' spaces, so the type starts at column 38. A value longer than its width gets no
                    ' padding.
                    InformacionImpresion += Fila2("ApellidoNombreHijo").ToString() & Space(Math.Max(0, 37 - Len(Fila2("ApellidoNombreHijo").ToString()))) & Fila2("DocumentoHijo").ToString() & Space(Math.Max(0, 8 - Len(Fila2("DocumentoHijo").ToString()))) & Fila2("NumeroHijo").ToString() & Space(Math.Max(0, 14 - Len(Fila2("NumeroHijo").ToString()))) & Fila2("NacimientoHijo").ToString() & Chr(13) & Chr(10) & Chr(9)
                Next Posicion
            Next Ciclo
		Else
			RCierre = False
		End If
		If RCierre = True Then
			Dim FPrevisualizar As System.Windows.Forms.PrintPreviewDialog
			Dim fImpresion As System.Windows.Forms.PrintDialog
			' The check box decides between an on-screen preview and the print dialog. Both paths
			' end in PrintDocumentoF_PrintPage.
			If CheckPrevisualizarF.Checked = True Then
				FPrevisualizar = New System.Windows.Forms.PrintPreviewDialog
				With FPrevisualizar
					.Document = PrintDocumentoF
					.Text = "TelteRix LanbeRen 2010"
					.Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\TelteRix.ico")
					.ShowDialog()
					' The controller is set after the preview closes. It therefore affects later
					' printing of PrintDocumentoF, not the preview just shown.
					.Document.PrintController = New System.Drawing.Printing.StandardPrintController
				End With
				FPrevisualizar = Nothing
				If Err.Number Then
					MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & Chr(13) & Chr(10) & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If
			Else
				fImpresion = New System.Windows.Forms.PrintDialog
				With fImpresion
					.Document = PrintDocumentoF
					' This lets the user pick From and To pages. PrintDocumentoF_PrintPage reads
					' them through PrinterSettings.
					.AllowSomePages = True
					If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then PrintDocumentoF.Print()
				End With
				If Err.Number Then MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
				fImpresion = Nothing
			End If
		End If
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub


	''' <summary>
	''' Draws one page of InformacionImpresion per call, starting at offset z. It sets HasMorePages
	''' so the printing system calls it again until the text or the chosen page range runs out.
	''' </summary>
	Private Sub PrintDocumentoF_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentoF.PrintPage
		Dim FuenteC As New System.Drawing.Font("Courier New", 8)
		Dim FuenteG As New System.Drawing.Font("Times New Roman", 25, System.Drawing.FontStyle.Bold)
        Dim ch As Integer, clf As Integer, Car, Height As Integer, Width As Integer, leftmargin As Integer, topmargin As Integer
        Dim Output As System.Drawing.RectangleF
		Dim sf As System.Drawing.StringFormat
		Dim Fila3 As System.Data.DataRow
		' Size, margins and page range come from PrintDocumentoF, the document BotonConfigF
		' configures. Left, right and top are
		' overwritten on every page, so only paper size, bottom margin and orientation from page
		' setup take effect. The top of 170 leaves room for the titles drawn at y 60 to 135.
		With PrintDocumentoF.DefaultPageSettings
			.Margins.Left = 35
			.Margins.Right = 5
			.Margins.Top = 170
			' Sizes are in hundredths of an inch. For example, Letter paper at 850 by 1100 with a
			' bottom margin of 100 gives Height = 1100 - 170 - 100 = 830 and Width = 850 - 35 - 5
			' = 810.
			Height = .PaperSize.Height - .Margins.Top - .Margins.Bottom
			Width = .PaperSize.Width - .Margins.Left - .Margins.Right
			leftmargin = .Margins.Left
			topmargin = .Margins.Top
		End With
		' In landscape the two values are swapped, so the example becomes 830 wide and 810 high.
		' Car is only a temporary here and is reused below as the line count from MeasureString.
		If PrintDocumentoF.DefaultPageSettings.Landscape = True Then
			Car = Height
			Height = Width
			Width = Car
		End If
		clf = Height / Me.Font.Height
		Output = New System.Drawing.RectangleF(leftmargin, topmargin, Width, Height)
		sf = New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.LineLimit)
		' Each pass measures one page. A page outside the range is skipped by advancing z without
		' drawing, so all pages before FromPage are used up within this one call. With FromPage 3,
		' passes 1 and 2 only advance z, and pass 3 draws and leaves the loop.
		Do While (z < InformacionImpresion.Length())
			u += 1
			' With LineLimit, ch receives the number of characters that fit in whole lines within
			' Width by Height. That count is how far z moves for this page.
			e.Graphics.MeasureString(Mid(InformacionImpresion, z + 1), FuenteC, New System.Drawing.SizeF(Width, Height), sf, ch, Car)
			' And binds tighter than Or, so the test reads as (u between FromPage and ToPage) Or
			' all pages.
			If u >= PrintDocumentoF.PrinterSettings.FromPage And u <= PrintDocumentoF.PrinterSettings.ToPage Or PrintDocumentoF.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
				'Imprimimos los titulos del listado
				On Error Resume Next
				' SCategoria is read again for every drawn page, and only its first row's
				' Empleador is used. Errors resumed inside this block do not stop the body text
				' drawn after it.
				SubAbrirTablaBD3("SELECT * FROM SCategoria")
                Fila3 = TTabla3.Rows(0)
                If FunErrorADONET() = False Then
                    e.Graphics.DrawString("Listado de datos familiares de empleados", FuenteG, System.Drawing.Brushes.Blue, 100, 60)
                    ' The rules and the column header sit at fixed positions that do not depend on
                    ' paper size or orientation. They rely on the top margin of 170 to stay above
                    ' the text.
                    e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 104, 800, 104)
                    e.Graphics.DrawString(DateString & "  Empleador : " & Fila3("Empleador").ToString(), FuenteC, System.Drawing.Brushes.Black, 35, 112)
                    e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 130, 800, 130)
                    e.Graphics.DrawString("        Nombre hijo               Tipo doc.  Número doc.   Nacimiento", FuenteC, System.Drawing.Brushes.Black, 35, 135)
                End If
				On Error GoTo 0
				' The whole remainder is passed for drawing, and z advances by ch as measured on it.
				e.Graphics.DrawString(Mid(InformacionImpresion, z + 1), FuenteC, System.Drawing.Brushes.Black, Output, sf)
				z = z + ch
				Exit Do
			End If
			z = z + ch
		Loop
		' When all pages are printed, the job ends only when the text is used up. An empty
		' InformacionImpresion gives a single page with no titles.
		If PrintDocumentoF.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
			If z < InformacionImpresion.Length() Then
				e.HasMorePages = True
			Else
				e.HasMorePages = False
				' Resetting here makes the next preview or print of this document start at the
				' first character and page 1. A preview followed by a print runs the whole
				' sequence twice.
				z = 0
				u = 0
				Me.Cursor = System.Windows.Forms.Cursors.Default
			End If
		Else
			' In range mode, printing also stops once u reaches ToPage. With ToPage 2, the job
			' ends after page 2 even if text remains. If FromPage lies past the last page, the
			' loop skips every page and this call ends the job with a blank page.
			If z < InformacionImpresion.Length() And u < PrintDocumentoF.PrinterSettings.ToPage Then
				e.HasMorePages = True
			Else
				e.HasMorePages = False
				z = 0
				u = 0
				Me.Cursor = System.Windows.Forms.Cursors.Default
			End If
		End If
		FuenteC.Dispose()
		FuenteG.Dispose()
		sf.Dispose()
	End Sub


	''' <summary>
	''' Builds the employee listing into InformacionImpresion in the same way as
	''' BotonListadoF_Click, with no child query. Each employee gives a rule line and nine data
	''' lines, each ending in CR LF plus a tab. The preview or print dialog then drives
	''' PrintDocumentoE.
	''' </summary>
	Private Sub BotonListadoE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonListadoE.Click
		Dim RCierre As Boolean = True
		Dim Fila As System.Data.DataRow
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		On Error Resume Next
        SubAbrirTablaBD("SELECT * FROM SEmpleados")
		' As in the family listing, a failed query sets RCierre to False so no dialog opens.
		If FunErrorADONET() = False Then
            InformacionImpresion = ""
            For Ciclo = 0 To (TTabla.Rows.Count) - 1
                Fila = TTabla.Rows(Ciclo)
                InformacionImpresion += "_______________________________________________________________________________________________________________" & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Legajo : " & Fila("Legajo").ToString() & "  Apellido : " & Fila("Apellido").ToString() & "  Nombre : " & Fila("Nombre").ToString() & "  Orden : " & Fila("Orden").ToString() & "  Ingreso : " & Fila("Ingreso").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Egreso : " & Fila("Egreso").ToString() & "  Categoría : " & Fila("Categoria").ToString() & "  Cargo : " & Fila("Cargo").ToString() & "  Sector : " & Fila("Sector").ToString() & "  Turno : " & Fila("Turno").ToString() & Chr(13) & Chr(10) & Chr(9)
                ' The Documento column value is printed as the label in front of Numero, so the
                ' label varies by employee.
                InformacionImpresion += "Jornal/mensual : " & Fila("Jornal/Mensual").ToString() & "  Sindicato : " & Fila("Sindicato").ToString() & "  O. S. : " & Fila("ObraSocial").ToString() & "  Opción Jubilación : " & Fila("OpcionJubilacion").ToString() & "  Jubilación : " & Fila("AFJP").ToString() & "  " & Fila("Documento").ToString() & " : " & Fila("Numero").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Cod. Situación : " & Fila("SituacionSIJP").ToString() & "  Cod. Zona : " & Fila("ZonaSIJP").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Cod. Condición : " & Fila("CondicionSIJP").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Cod. Actividad : " & Fila("ActividadSIJP").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Cod. Contratación : " & Fila("ContratacionSIJP").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Cod. O. S. SIJP : " & Fila("OSocialSIJP").ToString() & Chr(13) & Chr(10) & Chr(9)
                InformacionImpresion += "Observación : " & Fila("Observacion").ToString() & Chr(13) & Chr(10) & Chr(9)
            Next Ciclo
		Else
			RCierre = False
		End If
		If RCierre = True Then
			Dim FPrevisualizar As System.Windows.Forms.PrintPreviewDialog
			Dim fImpresion As System.Windows.Forms.PrintDialog
			If CheckPrevisualizarE.Checked = True Then
				FPrevisualizar = New System.Windows.Forms.PrintPreviewDialog
				With FPrevisualizar
					.Document = PrintDocumentoE
					.Text = "TelteRix LanbeRen 2010"
					.Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\TelteRix.ico")
					.ShowDialog()
					.Document.PrintController = New System.Drawing.Printing.StandardPrintController
				End With
				FPrevisualizar = Nothing
				If Err.Number Then
					MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & Chr(13) & Chr(10) & "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If
			Else
				fImpresion = New System.Windows.Forms.PrintDialog
				With fImpresion
					.Document = PrintDocumentoE
					.AllowSomePages = True
					If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then PrintDocumentoE.Print()
				End With
				If Err.Number Then MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
				fImpresion = Nothing
			End If
		End If
		On Error GoTo 0
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	''' <summary>
	''' Pages the employee listing with aa and v exactly as PrintDocumentoF_PrintPage does with z
	''' and u: margins overwritten, landscape swap, skipped pages before FromPage, and reset after
	''' the last page. Its titles draw no column header line.
	''' </summary>
	Private Sub PrintDocumentoE_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentoE.PrintPage
		Dim FuenteC As New System.Drawing.Font("Courier New", 8)
		Dim FuenteG As New System.Drawing.Font("Times New Roman", 25, System.Drawing.FontStyle.Bold)
        Dim ch As Integer, clf As Integer, Car, Height As Integer, Width As Integer, leftmargin As Integer, topmargin As Integer
        Dim Output As System.Drawing.RectangleF
		Dim sf As System.Drawing.StringFormat
		Dim Fila3 As System.Data.DataRow
		' Only paper size, bottom margin and orientation from BotonConfigE_Click take effect.
		' Left, right and top are overwritten on every page.
		With PrintDocumentoE.DefaultPageSettings
			.Margins.Left = 35
			.Margins.Right = 5
			.Margins.Top = 170
			Height = .PaperSize.Height - .Margins.Top - .Margins.Bottom
			Width = .PaperSize.Width - .Margins.Left - .Margins.Right
			leftmargin = .Margins.Left
			topmargin = .Margins.Top
		End With
		If PrintDocumentoE.DefaultPageSettings.Landscape = True Then
			Car = Height
			Height = Width
			Width = Car
		End If
		clf = Height / Me.Font.Height
		Output = New System.Drawing.RectangleF(leftmargin, topmargin, Width, Height)
		sf = New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.LineLimit)
		Do While (aa < InformacionImpresion.Length())
			v += 1
			' ch is how many characters fit on this page, and it moves aa forward whether or not
			' the page is drawn.
			e.Graphics.MeasureString(Mid(InformacionImpresion, aa + 1), FuenteC, New System.Drawing.SizeF(Width, Height), sf, ch, Car)
			If v >= PrintDocumentoE.PrinterSettings.FromPage And v <= PrintDocumentoE.PrinterSettings.ToPage Or PrintDocumentoE.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
				'Imprimimos los titulos del listado
				On Error Resume Next
				' The employer name comes from the first SCategoria row and is fetched once per
				' drawn page.
				SubAbrirTablaBD3("SELECT * FROM SCategoria")
                Fila3 = TTabla3.Rows(0)
                If FunErrorADONET() = False Then
                    e.Graphics.DrawString("Listado de datos del empleado", FuenteG, System.Drawing.Brushes.Blue, 210, 60)
                    e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 104, 800, 104)
                    e.Graphics.DrawString(DateString & "  Empleador : " & Fila3("Empleador").ToString(), FuenteC, System.Drawing.Brushes.Black, 35, 112)
                    e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 130, 800, 130)
                End If
				On Error GoTo 0
				e.Graphics.DrawString(Mid(InformacionImpresion, aa + 1), FuenteC, System.Drawing.Brushes.Black, Output, sf)
				aa = aa + ch
				Exit Do
			End If
			aa = aa + ch
		Loop
		If PrintDocumentoE.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
			If aa < InformacionImpresion.Length() Then
				e.HasMorePages = True
			Else
				e.HasMorePages = False
				aa = 0
				v = 0
				Me.Cursor = System.Windows.Forms.Cursors.Default
			End If
		Else
			' This stops either at the end of the text or when v reaches ToPage, then resets aa
			' and v for the next run.
			If aa < InformacionImpresion.Length() And v < PrintDocumentoE.PrinterSettings.ToPage Then
				e.HasMorePages = True
			Else
				e.HasMorePages = False
				aa = 0
				v = 0
				Me.Cursor = System.Windows.Forms.Cursors.Default
			End If
		End If
	End Sub

	''' <summary>
	''' This edits PrintDocumento, whose settings the personal data listing reads for paper size and
	''' orientation.
	''' </summary>
	Private Sub BotonCImpresion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
		Try
			Dim DlgSetupImpresion As New System.Windows.Forms.PageSetupDialog
			With DlgSetupImpresion
				.Document = PrintDocumento
				' The dialog starts from the document's current settings, and the result is
				' written back only on OK.
				.PageSettings = PrintDocumento.DefaultPageSettings
			End With
			If DlgSetupImpresion.ShowDialog = System.Windows.Forms.DialogResult.OK Then
				PrintDocumento.DefaultPageSettings = DlgSetupImpresion.PageSettings
			End If
		Catch ex As System.Exception
			MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Chr(13) & Chr(10) & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' PrintDocumentoE and PrintDocumentoF settings set here are read by their own PrintPage handlers
	''' for paper size and orientation.
	''' </summary>
	Private Sub BotonConfigE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonConfigE.Click
		' Any exception raised while building or showing the dialog is shown in a message box
		' instead of leaving the handler.
		Try
			Dim DlgSetupImpresion As New System.Windows.Forms.PageSetupDialog
			With DlgSetupImpresion
				.Document = PrintDocumentoE
				.PageSettings = PrintDocumentoE.DefaultPageSettings
			End With
			If DlgSetupImpresion.ShowDialog = System.Windows.Forms.DialogResult.OK Then
				PrintDocumentoE.DefaultPageSettings = DlgSetupImpresion.PageSettings
			End If
		Catch ex As System.Exception
			MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Chr(13) & Chr(10) & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub BotonConfigF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonConfigF.Click
		Try
			Dim DlgSetupImpresion As New System.Windows.Forms.PageSetupDialog
			With DlgSetupImpresion
				.Document = PrintDocumentoF
				.PageSettings = PrintDocumentoF.DefaultPageSettings
			End With
			If DlgSetupImpresion.ShowDialog = System.Windows.Forms.DialogResult.OK Then
				' Only paper size, bottom margin and orientation chosen here affect
				' PrintDocumentoF_PrintPage.
				PrintDocumentoF.DefaultPageSettings = DlgSetupImpresion.PageSettings
			End If
		Catch ex As System.Exception
			MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Chr(13) & Chr(10) & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	''' <summary>
	''' Empties the TextBoxes that are direct children of three tab pages and of DisenoSIJP and
	''' DiseñoConyuge. For Each over Controls does not descend into nested containers, so the other
	''' boxes are cleared by name. Controls that are not TextBoxes keep their values.
	''' </summary>
	Private Sub SubLimpiarTexto()
		Dim X As System.Windows.Forms.Control
		For Each X In _OrejaEmpleado_TabPage0.Controls
			If TypeOf X Is TextBox Then X.Text = ""
		Next
		TextoTipo.Text = ""
		TextoNumero.Text = ""
		For Each X In _OrejaEmpleado_TabPage1.Controls
			If TypeOf X Is TextBox Then X.Text = ""
		Next
		TextoContratacion.Text = ""
		TextoJubilacion.Text = ""
		For Each X In _OrejaEmpleado_TabPage3.Controls
			If TypeOf X Is TextBox Then X.Text = ""
		Next
		For Each X In DisenoSIJP.Controls
			If TypeOf X Is TextBox Then X.Text = ""
		Next
		For Each X In DiseñoConyuge.Controls
			If TypeOf X Is TextBox Then X.Text = ""
		Next
		TextoTipoConyuge.Text = ""
		TextoNumeroConyuge.Text = ""
	End Sub

	Private Sub TablaHijos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaHijos.SelectedIndexChanged
		' The guard is needed because the event also fires when the selection is cleared, and
		' SelectedItems(0) would then fail.
		If TablaHijos.SelectedItems.Count > 0 Then
            ' The list columns map to the editors as follows: 0 name, 1 document type, 2 number, 3
            ' birth date, 4 observation.
            TextoNombreHijo.Text = TablaHijos.SelectedItems(0).SubItems.Item(0).Text
            TextoNacimientoHijo.Text = TablaHijos.SelectedItems(0).SubItems.Item(3).Text
            TextoNumeroHijo.Text = TablaHijos.SelectedItems(0).SubItems.Item(2).Text
            TextoTipoHijo.Text = TablaHijos.SelectedItems(0).SubItems.Item(1).Text
            TextoObservacionHijo.Text = TablaHijos.SelectedItems(0).SubItems.Item(4).Text
		End If
	End Sub

	''' <summary>
	''' Clicking the sorted column flips the order, and a new column starts ascending. Because
	''' lvwColumnSorter is also changed by TablaConceptoActual_ColumnClick, clicking column 2 here
	''' after column 2 there flips the order instead of starting ascending.
	''' </summary>
	Private Sub TablaHijos_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaHijos.ColumnClick
		If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Revertimos la dirección actual de ordenación
            If (lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending) Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
		Else
			' Establecemos el número de columnas a ordenar
			lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
		End If
        ' Realizamos la ordenación
        If e.Column = 2 Then
            lvwColumnSorter.DataType = "Numeric"
        ElseIf e.Column = 3 Then
            lvwColumnSorter.DataType = "Date"
        Else
            lvwColumnSorter.DataType = "String"
        End If
		TablaHijos.Sort()
	End Sub

	''' <summary>
	''' Uses the same toggle rule and the same sorter object as TablaHijos_ColumnClick. Here only
	''' column 0 compares as a number.
	''' </summary>
	Private Sub TablaConceptoActual_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConceptoActual.ColumnClick
		If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Revertimos la dirección actual de ordenación
            If (lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending) Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
		Else
			' Establecemos el número de columnas a ordenar
			lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
		End If
        ' Realizamos la ordenación
        If e.Column = 0 Then
            lvwColumnSorter.DataType = "Numeric"
        Else
            lvwColumnSorter.DataType = "String"
        End If
		TablaConceptoActual.Sort()
	End Sub

	''' <summary>
	''' Fills the value and multiplier boxes from the selected concept's columns 4 and 3. The
	''' multiplier box and its label are disabled first and re-enabled only when column 2 reads
	''' FMHorario. A row with FMHorario leaves them editable, and any other row leaves them greyed
	''' out.
	''' </summary>
	Private Sub TablaConceptoActual_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaConceptoActual.SelectedIndexChanged
		If TablaConceptoActual.SelectedItems.Count > 0 Then
			With TablaConceptoActual
				TextoMultiActual.Enabled = False
				EtiquetaMultiActual.Enabled = False
                TextoValorActual.Text = .SelectedItems(0).SubItems.Item(4).Text
                TextoMultiActual.Text = "" & .SelectedItems(0).SubItems.Item(3).Text
                If .SelectedItems(0).SubItems.Item(2).Text = "FMHorario" Then
					TextoMultiActual.Enabled = True
					EtiquetaMultiActual.Enabled = True
				End If
			End With
		End If
    End Sub
End Class
