' Drives a payroll listing window: the user picks one or more payroll runs, and the form fills
' employee and concept lists from their stored rows, then prints a text report page by page.
' Activated loads the payroll names. Selecting payrolls, or changing the concept-type options,
' rebuilds the employee and concept lists. The layout option buttons turn the dependent checkboxes
' and lists on or off. Report text gathers in the shared InformacionImpresion string, partly
' through SubEncabezadoEmpleado. PrintPage then cuts that string into pages, using the Punto
' offset and Pagina counter, which persist between PrintPage calls.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Character offset into InformacionImpresion where the next page starts. It is kept across
	''' PrintPage calls and reset to 0 when a print job finishes or fails.
	''' </summary>
	Private Punto As Integer
	''' <summary>
	''' Number of the page most recently measured during a print job, compared against the printer's
	''' FromPage/ToPage range. It is reset to 0 together with Punto.
	''' </summary>
	Private Pagina As Integer
	
	
	''' <summary>
	''' Adds an employee heading to InformacionImpresion only when the row at index Ciclo belongs to
	''' a different employee than EmpleadoActual. EmpleadoActual is ByRef, so the caller's tracker
	''' is updated and consecutive rows of the same employee produce one heading. Every appended
	''' line ends in vbNewLine &amp; vbTab, so the next line starts indented.
	''' </summary>
	Private Sub SubEncabezadoEmpleado(ByRef EmpleadoActual As String, ByVal SueldoActual As String)
		' The row is chosen by the current value of Ciclo, so the caller must set Ciclo before
		' calling.
		Dim R As DataRow = TTablaSueldo.Rows(Ciclo)
		
		
		'Se ordena por Sueldo
		
		If OpcionSueldo.Checked = True Then
			
			' The employee key is "Legajo" + three spaces + "Apellido"; for example legajo 125 and
			' surname Perez give "125   Perez".
			If Not EmpleadoActual = R.Item("Legajo").ToString & Space(3) & R.Item("Apellido").ToString Then
				
				EmpleadoActual = R.Item("Legajo").ToString & Space(3) & R.Item("Apellido").ToString
				
				InformacionImpresion = InformacionImpresion _
													   & "    _____________________________________________________________________________________________" & vbNewLine & vbTab
				
				InformacionImpresion = InformacionImpresion _
													   & "  Empleado " _
													   & EmpleadoActual _
													   & "     Orden Tipo Concepto          Multiplicador   Resultado" & vbNewLine & vbTab
				InformacionImpresion = InformacionImpresion & vbNewLine & vbTab
				
			End If
			
			'Se ordena por : Empleado, Centro Costo , Total Empleado
		Else
			' In the other layouts the heading is unindented, and it can be followed by employee
			' details and a payroll subheading.
			If Not EmpleadoActual = R.Item("Legajo").ToString & Space(3) & R.Item("Apellido").ToString Then
				
				EmpleadoActual = R.Item("Legajo").ToString & Space(3) & R.Item("Apellido").ToString
				
				InformacionImpresion = InformacionImpresion _
													   & "_________________________________________________________________________________________________" & vbNewLine & vbTab
				
				InformacionImpresion = InformacionImpresion _
													   & "Empleado " _
													   & EmpleadoActual _
													   & "     Orden Tipo Concepto          Multiplicador   Resultado" & vbNewLine & vbTab
				
				' Extra employee data is fetched only when the checkbox is on;
				' OpcionSueldo_CheckedChanged clears and disables it, so the sort-by-payroll
				' layout never reaches here.
				If CheckDatoEmpleado.Checked = True Then
					' The legajo is recovered from the key by cutting at the first triple space:
					' for "125   Perez", InStr gives 4 and Left keeps "125 " (one trailing space
					' included), which ends the WHERE clause.
					Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, IngresoDerecho, Sector, Categoria, CUIL, Cargo FROM Empleado WHERE Legajo = " & Strings.Left(EmpleadoActual, InStr(EmpleadoActual, "   ")))
					' Only the first matching Empleado row is read.
					Dim R3 As DataRow = TTablaSueldo3.Rows(0)
					
					InformacionImpresion = InformacionImpresion _
														   & "           ____________________________________________________________________________" & vbNewLine & vbTab
					
					InformacionImpresion = InformacionImpresion _
														   & "Ingreso : " & R3.Item("IngresoDerecho").ToString & "     Sector : " & R3.Item("Sector").ToString & "    CUIL : " & R3.Item("CUIL").ToString & vbNewLine & vbTab
					
					InformacionImpresion = InformacionImpresion _
														   & "Categoría : " & R3.Item("Categoria").ToString & "         Cargo : " & R3.Item("Cargo").ToString & vbNewLine & vbTab
					
					InformacionImpresion = InformacionImpresion _
														   & "_________________________________________________________________________________________________" & vbNewLine & vbTab
				Else
					' Without employee details, a blank indented line separates the heading from
					' the detail lines.
					InformacionImpresion = InformacionImpresion & vbNewLine & vbTab
				End If
				
				' The payroll subheading is written only when the caller's SueldoActual equals
				' this row's NombreSueldo.
				If SueldoActual = R.Item("NombreSueldo").ToString Then
					InformacionImpresion = InformacionImpresion & vbNewLine & vbTab
					
					InformacionImpresion = InformacionImpresion _
														   & "    _____________________________________________________________________________________________" & vbNewLine & vbTab
					
					InformacionImpresion = InformacionImpresion _
														   & "  Liquidación de sueldo : " _
														   & R.Item("NombreSueldo").ToString & vbNewLine & vbTab
					InformacionImpresion = InformacionImpresion & vbNewLine & vbTab
					
				End If
			End If
		End If
	End Sub
	
	''' <summary>
	''' Shows a hint in the main window's status bar while the pointer is over the print button.
	''' </summary>
	Private Sub BotonImprimirLista_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonImprimirLista.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para imprimir el listado luego de configurarlo"
		
	End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub
	
	
	''' <summary>
	''' Shows a hint in the main window's status bar while the pointer is over the exit button.
	''' </summary>
	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"
		
	End Sub
	
	''' <summary>
	''' Runs every time the form gains focus, so the payroll list is reloaded from Descripcion and
	''' the dependent lists are emptied. Any earlier selection is lost on each activation.
	''' </summary>
	Private Sub LSueldos_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' Errors from the query are not raised here; FunErrorADONET decides whether to stop.
		On Error Resume Next
		
		Call SubAbrirTablaBDSueldo("SELECT * FROM Descripcion ORDER BY FechaPeriodoDerecho, NombreSueldo")
		
		If FunErrorADONET() = True Then Exit Sub
		
		
		' The employee and concept lists are cleared because they depend on a payroll selection
		' that no longer exists after the reload.
		ListaEmpleado.Items.Clear()
		ListaConcepto.Items.Clear()
		ListaSueldo.Items.Clear()
		Dim R As DataRow
		' ListaSueldo gets one entry per Descripcion row, in the query order (period, then name).
		' Duplicate names would appear twice.
		For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
			R = TTablaSueldo.Rows(Ciclo)
			ListaSueldo.Items.Add(R.Item("NombreSueldo").ToString)
		Next 
		
		On Error GoTo 0
	End Sub

	''' <summary>
	''' Sets the button icons and the window size, and builds the columns of the export table.
	''' </summary>
	Private Sub LSueldos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		SubIconSalir(Image2)
		SubIconListado(Image1)
		
		With Me
			' On a low resolution the window is maximized. Otherwise it uses a fixed size given in
			' twips and converted to pixels.
			If ResolucionMinima = True Then
				.WindowState = System.Windows.Forms.FormWindowState.Maximized
			Else
				.Height = VB6.TwipsToPixelsY(8265)
				.Width = VB6.TwipsToPixelsX(11670)
				.Top = VB6.TwipsToPixelsY(10)
			End If
		End With
		
		
		' Eight generic columns, each 150 pixels wide and left-aligned, are created once at load,
		' with full-row selection.
		With TablaExportacion
			.FullRowSelect = True
			With .Columns
				.Add("Columna 1", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Columna 2", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Columna 3", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Columna 4", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Columna 5", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Columna 6", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Columna 7", 150, System.Windows.Forms.HorizontalAlignment.Left)
				.Add("Columna 8", 150, System.Windows.Forms.HorizontalAlignment.Left)
			End With
		End With
		
		
	End Sub

	''' <summary>
	''' Moving over the form itself clears the status bar hint set by the button handlers.
	''' </summary>
	Private Sub LSueldos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
		
	End Sub
	
	''' <summary>
	''' On close, a menu item of the main window is re-enabled. The window that opened the form is
	''' brought back to the front when MaestroVentana is set.
	''' </summary>
	Private Sub LSueldos_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		LanbeRen.DefInstance.MainMenu1.MenuItems.Item(1).MenuItems.Item(2).Enabled = True
		
		If MaestroVentana = True Then
			Maestro.DefInstance.Activate()
		End If
	End Sub
	
	''' <summary>
	''' Rebuilds the employee and concept lists from every selected payroll. Each selected name runs
	''' two queries: Parcial rows (concept lines) into TTablaSueldo and Resultado rows (per-employee
	''' totals) into TTablaSueldo2. The lists are cleared once before the loop and not for each
	''' payroll, so entries found in several selected payrolls appear only once.
	''' </summary>
	Private Sub ListaSueldo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaSueldo.SelectedIndexChanged
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		Dim ConceptoRepetido As Boolean
		Dim Ka As Short
		
		Dim cjota As Short
		Dim cka As Short
		
		
		ListaEmpleado.Items.Clear()
		ListaConcepto.Items.Clear()
		Dim R2 As DataRow
		Dim R3 As DataRow
		
		' ListaSueldo may allow several selections, so every index is tested with GetSelected.
		For Ka = 0 To ListaSueldo.Items.Count - 1
			
			If ListaSueldo.GetSelected(Ka) = True Then
				On Error Resume Next
				
				' Single quotes in the payroll name are doubled so the name stays inside the SQL
				' string literal, e.g. O'Brien becomes O''Brien.
				Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Tipo, Resultado, Multiplicador FROM Parcial WHERE NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Ka), "'", "''") & "'")
				Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Apellido, Nombre, Bruto, Adicional, Deduccion, Neto, Invisible FROM Resultado WHERE NombreSueldo = '" & Replace(VB6.GetItemString(ListaSueldo, Ka), "'", "''") & "' ORDER BY Legajo")
				
				' If either query failed, the user is told, every control that depends on the
				' lists is disabled, and the wait cursor is restored before leaving.
				If Err.Number Then
					MessageBox.Show("No es posible abrir la base de datos.   Error : " & Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
					On Error GoTo 0
					
					ListaEmpleado.Enabled = False
					ListaConcepto.Enabled = False
					OpcionSeleccionConcepto.Enabled = False
					OpcionNoseleccionConcepto.Enabled = False
					BotonImprimirLista.Enabled = False
					BotonExportarExcel.Enabled = False
					BotonCImpresion.Enabled = False
					CheckPrevisualizar.Enabled = False
					OpcionRetencion.Enabled = False
					OpcionExenta.Enabled = False
					OpcionDeduccion.Enabled = False
					OpcionInvisible.Enabled = False
					LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				
				' cjota is the scan position in ListaEmpleado. It restarts at 0 for each Resultado
				' row.
				cjota = 0
				
				For Ciclo = 0 To TTablaSueldo2.Rows.Count - 1
					
					R2 = TTablaSueldo2.Rows(Ciclo)
					
					' Linear duplicate check: walk ListaEmpleado until the same "Legajo   Apellido
					' Nombre" text is found, or until an empty item marks the end of the list.
					' ConceptoRepetido is reused here as the employee-duplicate flag.
					Do 
						If R2.Item("Legajo").ToString & "   " & R2.Item("Apellido").ToString & "  " & R2.Item("Nombre").ToString = VB6.GetItemString(ListaEmpleado, cjota) Then
							ConceptoRepetido = True
							Exit Do
						ElseIf VB6.GetItemString(ListaEmpleado, cjota) = "" Then 
							ConceptoRepetido = False
							Exit Do
						End If
						cjota = cjota + 1
					Loop 
					
					If ConceptoRepetido = False Then
						' The text added must match the comparison format exactly (three spaces
						' after the legajo, two after the surname), or duplicates would not be
						' detected.
						ListaEmpleado.Items.Add(R2.Item("Legajo").ToString & "   " & R2.Item("Apellido").ToString & "  " & R2.Item("Nombre").ToString)
					End If
					
					cjota = 0
				Next 
				
				cka = 0
				
				For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
					
					R3 = TTablaSueldo.Rows(Ciclo)
					
					' A concept row qualifies only if its Tipo matches the option button currently
					' checked: three Tipo codes for OpcionRetencion and one code each for the
					' other three options. Rows of other types never reach ListaConcepto.
					If (OpcionRetencion.Checked = True And (R3.Item("Tipo").ToString = "FM" Or R3.Item("Tipo").ToString = "FF" Or R3.Item("Tipo").ToString = "FH")) Or (OpcionExenta.Checked = True And R3.Item("Tipo").ToString = "FA") Or (OpcionDeduccion.Checked = True And R3.Item("Tipo").ToString = "FD") Or (OpcionInvisible.Checked = True And R3.Item("Tipo").ToString = "FI") Then
						
						' Same end-of-list scan as for employees, applied to ListaConcepto with
						' index cka.
						Do 
							If R3.Item("Concepto").ToString = VB6.GetItemString(ListaConcepto, cka) Then
								ConceptoRepetido = True
								Exit Do
							ElseIf VB6.GetItemString(ListaConcepto, cka) = "" Then 
								ConceptoRepetido = False
								Exit Do
							End If
							cka = cka + 1
						Loop 
						
						If ConceptoRepetido = False Then
							ListaConcepto.Items.Add(R3.Item("Concepto").ToString)
						End If
					End If
					
					cka = 0
					
				Next 
				On Error GoTo 0
				
			End If
		Next 
		
		' The print, export and page-setup controls are enabled only after the lists were built
		' without a query error.
		BotonImprimirLista.Enabled = True
		BotonCImpresion.Enabled = True
		BotonExportarExcel.Enabled = True
		CheckPrevisualizar.Enabled = True
		ListaEmpleado.Enabled = True
		' The concept filters stay disabled in the totals layout, matching
		' OpcionTotal_CheckedChanged.
		If OpcionTotal.Checked = False Then
			ListaConcepto.Enabled = True
			OpcionSeleccionConcepto.Enabled = True
			OpcionNoseleccionConcepto.Enabled = True
			OpcionRetencion.Enabled = True
			OpcionExenta.Enabled = True
			OpcionDeduccion.Enabled = True
			OpcionInvisible.Enabled = True
		End If
		
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Choosing a different concept type rebuilds the concept list. The Checked test runs the
	''' rebuild only for the option being turned on, not for the one being turned off.
	''' </summary>
	Private Sub OpcionDeduccion_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionDeduccion.CheckedChanged
		If eventSender.Checked = True Then
			Call ListaSueldo_SelectedIndexChanged(ListaSueldo, New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' Same rebuild as for deductions, using the exempt-type filter.
	''' </summary>
	Private Sub OpcionExenta_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionExenta.CheckedChanged
		If eventSender.Checked = True Then
			Call ListaSueldo_SelectedIndexChanged(ListaSueldo, New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' Same rebuild as for deductions, using the invisible-type filter.
	''' </summary>
	Private Sub OpcionInvisible_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionInvisible.CheckedChanged
		If eventSender.Checked = True Then
			Call ListaSueldo_SelectedIndexChanged(ListaSueldo, New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' Same rebuild as for deductions, using the withholding-type filter.
	''' </summary>
	Private Sub OpcionRetencion_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionRetencion.CheckedChanged
		If eventSender.Checked = True Then
			Call ListaSueldo_SelectedIndexChanged(ListaSueldo, New System.EventArgs())
		End If
	End Sub
	
	''' <summary>
	''' Sort-by-payroll layout: descriptions and totals are allowed, employee details are unchecked
	''' and locked, and concept filtering is enabled.
	''' </summary>
	Private Sub OpcionSueldo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionSueldo.CheckedChanged
		If eventSender.Checked = True Then
			CheckDescripcion.Enabled = True
			CheckDatoEmpleado.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckDatoEmpleado.Enabled = False
			CheckTotal.Enabled = True
			ListaConcepto.Enabled = True
			OpcionNoseleccionConcepto.Enabled = True
			OpcionSeleccionConcepto.Enabled = True
			OpcionRetencion.Enabled = True
			OpcionExenta.Enabled = True
			OpcionDeduccion.Enabled = True
			OpcionInvisible.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Sort-by-employee layout: descriptions are unchecked and locked, employee details and totals
	''' are allowed, and concept filtering is enabled.
	''' </summary>
	Private Sub OpcionEmpleado_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionEmpleado.CheckedChanged
		If eventSender.Checked = True Then
			CheckDescripcion.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckDescripcion.Enabled = False
			CheckDatoEmpleado.Enabled = True
			CheckTotal.Enabled = True
			ListaConcepto.Enabled = True
			OpcionNoseleccionConcepto.Enabled = True
			OpcionSeleccionConcepto.Enabled = True
			OpcionRetencion.Enabled = True
			OpcionExenta.Enabled = True
			OpcionDeduccion.Enabled = True
			OpcionInvisible.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Totals layout: every optional checkbox is unchecked and locked, and the concept list and its
	''' filters are disabled, because this report has no concept lines.
	''' </summary>
	Private Sub OpcionTotal_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionTotal.CheckedChanged
		If eventSender.Checked = True Then
			CheckDescripcion.Enabled = False
			CheckDescripcion.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckDatoEmpleado.Enabled = False
			CheckDatoEmpleado.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckTotal.Enabled = False
			CheckTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
			ListaConcepto.Enabled = False
			OpcionNoseleccionConcepto.Enabled = False
			OpcionSeleccionConcepto.Enabled = False
			OpcionRetencion.Enabled = False
			OpcionExenta.Enabled = False
			OpcionDeduccion.Enabled = False
			OpcionInvisible.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Concept-table layout: the optional checkboxes are unchecked and locked, but the concept list
	''' and its filters remain usable.
	''' </summary>
	Private Sub OpcionTabla_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionTabla.CheckedChanged
		If eventSender.Checked = True Then
			CheckDescripcion.Enabled = False
			CheckDescripcion.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckDatoEmpleado.Enabled = False
			CheckDatoEmpleado.CheckState = System.Windows.Forms.CheckState.Unchecked
			CheckTotal.Enabled = False
			CheckTotal.CheckState = System.Windows.Forms.CheckState.Unchecked
			ListaConcepto.Enabled = True
			OpcionNoseleccionConcepto.Enabled = True
			OpcionSeleccionConcepto.Enabled = True
			OpcionRetencion.Enabled = True
			OpcionExenta.Enabled = True
			OpcionDeduccion.Enabled = True
			OpcionInvisible.Enabled = True
		End If
	End Sub
	
	
	
	''' <summary>
	''' Prints one page per call. The loop measures how many characters of InformacionImpresion,
	''' from offset Punto, fit in the printable area. Pages before the chosen range are skipped by
	''' advancing Punto without drawing. The first page inside the range is drawn with its headers,
	''' and the loop then exits.
	''' </summary>
	Private Sub PrintDocumento_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
		Dim FuenteDefault As New System.Drawing.Font("Courier New", 8)
		Dim FuenteTitulo As New System.Drawing.Font("Times New Roman", 25, System.Drawing.FontStyle.Bold)
		Dim chars, lines As Integer
		
		Dim printableArea As RectangleF
		Dim sf As New StringFormat(StringFormatFlags.LineLimit)
		
		' Fixed margins in hundredths of an inch. The large top margin leaves room for the title,
		' rules and employer line drawn at fixed positions above y = 170.
		Dim PP_HeightMarginTop As Integer = 170
		Dim PP_WidthMarginLeft As Integer = 35
		Dim PP_WidthMarginRight As Integer = 5
		
		Dim PP_PaperWidth As Integer = PrintDocumento.DefaultPageSettings.PaperSize.Width
		Dim PP_PaperHeight As Integer = PrintDocumento.DefaultPageSettings.PaperSize.Height
		
		Dim PP_PapperPrintableWidth As Integer
		Dim PP_PapperPrintableHeight As Integer
		
		Dim PP_PapperPrintableWidthponStartMarginLeft As Integer
		Dim PP_pagePrintableHeightponStartMargenTop As Integer
		
		' These margins replace any left, right or top margin chosen in the page setup dialog on
		' every page. Only the bottom margin is taken from the settings.
		With PrintDocumento.DefaultPageSettings
			.Margins.Left = PP_WidthMarginLeft
			.Margins.Right = PP_WidthMarginRight
			.Margins.Top = PP_HeightMarginTop

			' Example: a paper width of 827 with left 35 and right 5 gives a printable width of
			' 787.
			PP_PapperPrintableHeight = PP_PaperHeight - .Margins.Top - .Margins.Bottom
			PP_PapperPrintableWidth = PP_PaperWidth - .Margins.Left - .Margins.Right

			PP_PapperPrintableWidthponStartMarginLeft = .Margins.Left
			PP_pagePrintableHeightponStartMargenTop = .Margins.Top
		End With

		' PaperSize is given in portrait orientation, so in landscape the printable width and
		' height are swapped.
		If PrintDocumento.DefaultPageSettings.Landscape = True Then
			Dim StaticPageHigth As Integer = PP_PapperPrintableHeight
			PP_PapperPrintableHeight = PP_PapperPrintableWidth
			PP_PapperPrintableWidth = StaticPageHigth
		End If

		Dim PageHight As Integer
		PageHight = CInt(PP_PapperPrintableHeight / Me.Font.Height)

		printableArea = New RectangleF(PP_PapperPrintableWidthponStartMarginLeft, PP_pagePrintableHeightponStartMargenTop, PP_PapperPrintableWidth, PP_PapperPrintableHeight)
		
		' Each pass counts one page. chars, filled in by MeasureString with the LineLimit format,
		' is the number of characters that fit whole lines on that page.
		While Punto < InformacionImpresion.Length
			Pagina += 1
			Dim R As DataRow
			
			e.Graphics.MeasureString(Mid(InformacionImpresion, Punto + 1), FuenteDefault, New SizeF(PP_PapperPrintableWidth, PP_PapperPrintableHeight), sf, chars, lines)
			
			
			
			' And binds tighter than Or, so a page is drawn when it lies inside FromPage..ToPage,
			' or on any page when all pages are requested.
			If Pagina >= PrintDocumento.PrinterSettings.FromPage And Pagina <= PrintDocumento.PrinterSettings.ToPage Or PrintDocumento.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
				' The employer name comes from the first Descripcion row. A failure stops the job
				' and resets the paging state, so the next print starts from the top.
				On Error Resume Next
				Call SubAbrirTablaBDSueldo3("SELECT * FROM Descripcion")
				R = TTablaSueldo3.Rows(0)
				
				If FunErrorADONET() = True Then
					Punto = 0
					Pagina = 0
					FuenteDefault.Dispose()
					FuenteTitulo.Dispose()
					Exit Sub
				End If
				
				On Error GoTo 0
				
				
				' The title depends on the layout option. Totals layouts also print a fixed column
				' header line at y = 145.
				If OpcionTotal.Checked = True Then
					e.Graphics.DrawString("Listado de Totales", FuenteTitulo, System.Drawing.Brushes.Blue, 250, 60)
					e.Graphics.DrawString("    Empleado                       Bruto      Adicional     Deducción        Neto       Invisible  Histórico", FuenteDefault, System.Drawing.Brushes.Black, 35, 145)
				ElseIf OpcionSueldo.Checked = True Then 
					e.Graphics.DrawString("Listado de Sueldos ordenados por sueldo", FuenteTitulo, System.Drawing.Brushes.Blue, 100, 60)
				ElseIf OpcionCentro.Checked = True Then 
					If CheckTotal.Checked = True Then
						e.Graphics.DrawString("Listado de totales de empleados por Centro de costos", FuenteTitulo, System.Drawing.Brushes.Blue, 15, 60)
						e.Graphics.DrawString("    Empleado                       Bruto      Adicional     Deducción        Neto       Invisible  Histórico", FuenteDefault, System.Drawing.Brushes.Black, 35, 145)
					Else
						e.Graphics.DrawString("Listado de Sueldos ordenados por Centro de costos", FuenteTitulo, System.Drawing.Brushes.Blue, 35, 60)
					End If
				ElseIf OpcionEmpleado.Checked = True Then 
					e.Graphics.DrawString("Listado de Sueldos ordenados por empleado", FuenteTitulo, System.Drawing.Brushes.Blue, 100, 60)
				ElseIf OpcionTabla.Checked = True Then 
					e.Graphics.DrawString("Tabla de conceptos", FuenteTitulo, System.Drawing.Brushes.Blue, 235, 60)
				End If
				
				e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 104, 800, 104)
				e.Graphics.DrawString(DateString & "  Empleador : " & R.Item("Empleador").ToString, FuenteDefault, System.Drawing.Brushes.Black, 35, 112)
				e.Graphics.DrawLine(System.Drawing.Pens.Red, 35, 130, 800, 130)
				' Draws the body text from offset Punto in the printable rectangle. Punto then
				' moves by the same chars that were measured, so the next page starts where this
				' one stopped.
				e.Graphics.DrawString(Mid(InformacionImpresion, Punto + 1), FuenteDefault, System.Drawing.Brushes.Black, printableArea, sf)

				Punto += chars
				Exit While
			End If
			
			Punto += chars
		End While
		
		' With all pages requested, printing goes on while text remains. Otherwise it also stops
		' after ToPage. In both cases the final page resets Punto, Pagina and the cursor for the
		' next job.
		If PrintDocumento.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
			
			If Punto < InformacionImpresion.Length Then
				e.HasMorePages = True
			Else
				e.HasMorePages = False
				Punto = 0
				Pagina = 0
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			End If
		Else
			If Punto < InformacionImpresion.Length And Pagina < PrintDocumento.PrinterSettings.ToPage Then
				e.HasMorePages = True
			Else
				e.HasMorePages = False
				Punto = 0
				Pagina = 0
				LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			End If
		End If
		FuenteDefault.Dispose()
		FuenteTitulo.Dispose()
		
	End Sub
	
	''' <summary>
	''' Opens the page setup dialog on PrintDocumento's current settings and keeps the result only
	''' when the user confirms. Errors are shown in a message box instead of being raised.
	''' </summary>
	Private Sub BotonCImpresion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BotonCImpresion.Click
		Try
			Dim pSDialog As New PageSetupDialog
			With pSDialog
				.Document = PrintDocumento
				.PageSettings = PrintDocumento.DefaultPageSettings
			End With
			If pSDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
				PrintDocumento.DefaultPageSettings = pSDialog.PageSettings
			End If
		Catch ex As Exception
			MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & vbCrLf & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
	
	''' <summary>
	''' Clears the status bar hint when the pointer is over the employee panel.
	''' </summary>
	Private Sub disenoEmpleado_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles disenoEmpleado.MouseMove
		
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	''' <summary>
	''' Clears the status bar hint when the pointer is over the concept panel.
	''' </summary>
	Private Sub DisenoConcepto_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisenoConcepto.MouseMove
		
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
End Class
