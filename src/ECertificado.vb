''' <summary>
''' A Windows form that prints an employment certificate for one employee, based on one payroll run.
''' Each time the form is activated it reloads two lists from the database: employees, and payroll
''' names from Descripcion. The listing button reads the selected employee number and payroll name
''' and queries the employee, company and Resultado rows. It then writes two copies of the
''' certificate into InformacionImpresion and hands PrintDocumento to a preview or a print dialog.
''' PrintPage prints that text one copy per page, keeping its position in static counters and
''' following the chosen page range.
''' </summary>
Public Class ECertificado
#Region "Declaraciones generales"
    ''' <summary>
    ''' The certificate text, rebuilt on each listing click and read by PrintPage. Each of the two
    ''' copies ends in a line that closes with "_________________*", and PrintPage uses that line to
    ''' find where each page ends.
    ''' </summary>
    Dim InformacionImpresion As String
#End Region

#Region "Formulario"
    ''' <summary>
    ''' Sets the exit and listing button images and the window icon through shared helpers when the
    ''' form loads.
    ''' </summary>
    Private Sub ECertificado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Call SubIconSalir(Image2)
        Call SubIconListado(Image1)

        'Iconos de las ventanas
        Call SubIconVentana(Me, "15-33")
    End Sub
    ''' <summary>
    ''' Runs on every activation, not only the first, so both lists are rebuilt whenever the user
    ''' returns to this window.
    ''' </summary>
    Private Sub ECertificado_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Errors from the queries or the row reads are ignored here, and FunErrorADONET decides
        ' whether the lists get filled.
        On Error Resume Next

        'Basedatos, tabla;campo
        Call SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")
        Call SubAbrirTablaBDSueldo("SELECT NombreSueldo FROM Descripcion " & _
                                   "ORDER BY FechaPeriodoDerecho, NombreSueldo")

        ' The lists are cleared before filling, so reactivation does not duplicate entries. They
        ' are left untouched when the database reports an error.
        If Not FunErrorADONET() Then
            ListaEmpleado.Items.Clear()

            ListaSueldo.Items.Clear()

            Dim Variable, Prueba As Integer
            Dim FilaEmpleado, FilaSueldo As System.Data.DataRow

            For Variable = 0 To TTabla.Rows.Count - 1
                FilaEmpleado = TTabla.Rows(Variable)

                ' Item format is the employee number, exactly five spaces, then surname and name,
                ' e.g. "123     PEREZ JUAN". BotonListado_Click finds the number by that
                ' five-space gap.
                ListaEmpleado.Items.Add(FilaEmpleado("Legajo").ToString & _
                                        Space(5) & FilaEmpleado("Apellido").ToString & _
                                        Space(1) & FilaEmpleado("Nombre").ToString)
            Next

            For Prueba = 0 To TTablaSueldo.Rows.Count - 1
                FilaSueldo = TTablaSueldo.Rows(Prueba)
                ListaSueldo.Items.Add(FilaSueldo("NombreSueldo").ToString)
            Next
        End If
        On Error GoTo 0
    End Sub
    Private Sub BotonSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonSalir.Click

        'Cierra el formulario
        Call Me.Close()
    End Sub
    ''' <summary>
    ''' Status bar hints are shown on the main window's first panel; moving over the form itself
    ''' clears the hint again.
    ''' </summary>
    Private Sub BotonSalir_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove

        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub
    Private Sub ECertificado_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

#End Region

#Region "Botones"
    Private Sub BotonListado_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonListado.MouseMove

        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para previsualizar el listado de categorías"
    End Sub
    Private Sub BotonListado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonListado.Click

        ' True means the certificate text was built and printing may go ahead; any failure below
        ' sets it to False and skips the print step.
        Dim ErrorADONET As Boolean = True

        ' An empty Text means nothing is selected in that list, so no query is run.
        If ListaEmpleado.Text = "" Or _
            ListaSueldo.Text = "" Then

            MessageBox.Show("Faltan datos requeridos.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End If

        ' The wait cursor is set on the main window and put back at the end of this method. The
        ' early exit above returns before this line, so it needs no reset.
        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        ' From here on, errors do not stop the method. Err.Number is checked later, and it reports
        ' any error raised since this point, including errors in the query calls.
        On Error Resume Next

        ' InStr is 1-based and returns where the five-space gap starts. For "123     PEREZ JUAN"
        ' it returns 4, Substring(0, 4) gives "123 ", and Val gives 123. If there is no gap, the
        ' substring is empty and Val yields 0.
        Call SubAbrirTablaBD("SELECT * FROM SEmpleados WHERE Legajo = " & _
                             Val(ListaEmpleado.Text.Substring(0, InStr(2, ListaEmpleado.Text, "     "))))

        Call SubAbrirTablaBD2("SELECT * FROM Empresa")

        ' Single quotes in the payroll name are doubled so the name stays one SQL string literal.
        ' The same employee number as above restricts the row to that person.
        Call SubAbrirTablaBDSueldo("SELECT * FROM Resultado " & _
                        "WHERE NombreSueldo = '" & _
                        Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & _
                        Val(ListaEmpleado.Text.Substring(0, InStr(2, ListaEmpleado.Text, "     "))))

        ' This first company row is read before FunErrorADONET is checked. If the table is empty,
        ' the error is caught by the Err.Number test further down.
        Dim FilaEmpresa As System.Data.DataRow = TTabla2.Rows(0)

        If Not FunErrorADONET() Then
            ' The text is cleared first, so a previous certificate is not appended to the new one.
            InformacionImpresion = ""

            Dim FilaEmpleado As System.Data.DataRow = TTabla.Rows(0)
            Dim FilaSueldo As System.Data.DataRow = TTablaSueldo.Rows(0)

            ' If either query returned no rows, reading Rows(0) raised an error that was skipped
            ' over, and that case ends up here.
            If Err.Number <> Nothing Then
                MessageBox.Show("El empleado no existe, y/o la liquidación de sueldos " & _
                        "seleccionada no existe o no posee liquidación " & _
                        "del empleado seleccionado." & Chr(13) & Chr(10) & _
                        "Error : ", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ErrorADONET = False
            Else
                Dim EgresoEmpleado As String
                ' An empty exit date means the employee still works there. For example, an exit
                ' date gives "hasta el 31/03/2009 inclusive," and no exit date gives "hasta la
                ' actualidad,".
                If FilaEmpleado("Egreso").ToString <> "" Then
                    EgresoEmpleado = "el " & FormatDateTime(CStr(FilaEmpleado("Egreso").ToString), DateFormat.ShortDate) & " inclusive,"
                Else
                    EgresoEmpleado = "la actualidad,"
                End If
                Dim NombreMes As String
                ' The Spanish month name for the signing line comes from the system date, not from
                ' the payroll.
                Select Case Today.Month
                    Case 1
                        NombreMes = "enero"
                    Case 2
                        NombreMes = "febrero"
                    Case 3
                        NombreMes = "marzo"
                    Case 4
                        NombreMes = "abril"
                    Case 5
                        NombreMes = "mayo"
                    Case 6
                        NombreMes = "junio"
                    Case 7
                        NombreMes = "julio"
                    Case 8
                        NombreMes = "agosto"
                    Case 9
                        NombreMes = "septiembre"
                    Case 10
                        NombreMes = "octubre"
                    Case 11
                        NombreMes = "noviembre"
                    Case 12
                        NombreMes = "diciembre"
                    Case Else
                        NombreMes = ""
                End Select

                ' The loop runs twice, so the text holds two identical copies. With the page break
                ' at each marker line, the job normally prints two pages, one copy each.
                For Ciclo = 1 To 2

                    InformacionImpresion &= "Por medio del presente se certifica que " & _
                        FilaEmpleado("Apellido").ToString & _
                        Space(1) & FilaEmpleado("Nombre").ToString
                    InformacionImpresion &= " Domiciliado en " & _
                        FilaEmpleado("Domicilio").ToString & ", de la localidad de " & _
                        FilaEmpleado("Localidad").ToString
                    InformacionImpresion &= ", trabajó en relación de dependencia para nuestra firma, " & _
                        "desde el día " & FormatDateTime(CStr(FilaEmpleado("Ingreso").ToString), DateFormat.ShortDate) & " hasta " & EgresoEmpleado
                    InformacionImpresion &= " habiéndose desempeñado en  el cargo de " & _
                                            FilaEmpleado("Cargo").ToString & ", siendo su última"
                    ' The net amount from the Resultado row is printed with its default ToString
                    ' formatting.
                    InformacionImpresion &= " remuneración de $ " & _
                                            FilaSueldo("Neto").ToString & " mensual/jornal. Se deja constancia de que los aportes"
                    InformacionImpresion &= " y contribuciones con destino a los organismos de seguridad social fueron depositados oportunamente." & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Space(35) & "_____________________________" & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Space(40) & "Firma del Empleador" & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    ' The place comes from the company row; the day, month, year and time are
                    ' taken from the moment the button is pressed.
                    InformacionImpresion &= "En la ciudad de " & FilaEmpresa("LugarPago").ToString & _
                                            ", a los " & Today.Day & " días del mes de " & NombreMes
                    InformacionImpresion &= ", de " & Today.Year & " siendo las " & _
                        FormatDateTime(Now, DateFormat.ShortTime) & " horas, recibo un original"
                    InformacionImpresion &= " del presente certificado y el certificado de remuneración y servicios (PS 6.2) de la Anses." & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Space(35) & "_____________________________" & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Space(39) & "Firma del Trabajador" & Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    InformacionImpresion &= Chr(13) & Chr(10) & Chr(9)
                    ' This closing line ends in the marker "_________________*" that PrintPage
                    ' searches for, so it must keep that exact ending.
                    InformacionImpresion &= "*_______________________________________________________________________________________*"
                Next
            End If
        Else

            ErrorADONET = False
        End If

        If ErrorADONET Then

            ' The preview renders the document through PrintPage. Because PrintPage resets its
            ' counters when it finishes, a later print starts again from the first copy.
            If CheckPrevisualizar.Checked Then
                Dim PrintPreviewD As New PrintPreviewDialog

                With PrintPreviewD
                    .Document = PrintDocumento
                    .Text = "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión."
                    .Icon = New Icon(Application.StartupPath & "\TelteRix.ico")
                    .ShowDialog()
                    ' After the preview closes, later Print calls on this document use a
                    ' StandardPrintController.
                    .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                End With

                If Err.Number <> Nothing Then
                    MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & _
                        Chr(13) & Chr(10) & _
                        "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim PrintD As New PrintDialog

                With PrintD
                    .Document = PrintDocumento
                    ' Lets the user choose a From/To page range, which PrintPage reads back from
                    ' PrinterSettings to skip copies outside it.
                    .AllowSomePages = True

                    If .ShowDialog = Windows.Forms.DialogResult.OK Then

                        PrintDocumento.Print()
                    End If
                    If Err.Number <> Nothing Then
                        MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & _
                                Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End With
            End If
        End If

        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Paper size, orientation and bottom margin chosen here are kept. PrintPage overwrites the
    ''' left, right and top margins on every page.
    ''' </summary>
    Private Sub BotonCImpresion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
        Try
            Dim VentanaImpresora As New PageSetupDialog
            With VentanaImpresora
                .Document = Me.PrintDocumento
                .PageSettings = Me.PrintDocumento.DefaultPageSettings
            End With
            If VentanaImpresora.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                PrintDocumento.DefaultPageSettings = VentanaImpresora.PageSettings
            End If
        Catch ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & ControlChars.CrLf & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Impresión"
    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage

        Dim FontCuerpo As New Font("Courier New", 10)
        Dim FontTitulo As New Font("Times New Roman", 25, FontStyle.Bold)

        Dim NumColumnas As Integer
        Dim NumFilas As Integer
        Dim Paso As Integer
        Dim Alto As Integer
        Dim Ancho As Integer
        Dim MargenX As Integer
        Dim MargenY As Integer

        ' The margins are forced on each page. The printable height and width are the paper size
        ' minus those margins, and for landscape the two values are swapped below.
        With PrintDocumento.DefaultPageSettings
            'Margenes
            .Margins.Left = 35
            .Margins.Right = 5
            .Margins.Top = 170
            Alto = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            Ancho = .PaperSize.Width - .Margins.Left - .Margins.Right
            MargenX = .Margins.Left
            MargenY = .Margins.Top
        End With

        If PrintDocumento.DefaultPageSettings.Landscape Then
            Dim Temp As Integer = Alto
            Alto = Ancho
            Ancho = Temp
        End If

        NumFilas = CInt(Alto / Me.Font.Height)

        Dim RectanguloImprimir As New RectangleF(MargenX, MargenY, Ancho, Alto)

        'StringFormat es necesario para usar MeasureString, etc
        Dim MostrarTexto As New StringFormat(StringFormatFlags.LineLimit)
        ' Static, so the character position and page count carry over between PrintPage calls.
        ' Each call prints at most one page.
        Static ContadorCaracteres As Integer
        Static ContadorPagina As Integer

        ' The loop stops once three characters or fewer remain.
        While ContadorCaracteres + 3 < InformacionImpresion.Length

            ContadorPagina += 1

            ' Mid is 1-based and InStr returns where the marker starts. The length p − C + 17
            ' reaches the marker's final "*". For example, with C = 0 and p = 1000 it takes
            ' characters 1 to 1017. MeasureString stores in Paso how many of those characters fit
            ' in the page area.
            e.Graphics.MeasureString(Mid(InformacionImpresion, ContadorCaracteres + 1, _
                InStr(ContadorCaracteres + 2, InformacionImpresion, _
                "_________________*") - ContadorCaracteres + 17), FontCuerpo, New SizeF(Ancho, Alto), _
                MostrarTexto, Paso, _
                NumColumnas)

            ' And binds tighter than Or, so a page is drawn when it lies within FromPage–ToPage,
            ' or whenever all pages are requested.
            If ContadorPagina >= PrintDocumento.PrinterSettings.FromPage _
                And ContadorPagina <= PrintDocumento.PrinterSettings.ToPage _
                Or PrintDocumento.PrinterSettings.PrintRange = Printing.PrintRange.AllPages Then

                ' The title is drawn at fixed coordinates above the 170-unit top margin,
                ' separately from the body text.
                e.Graphics.DrawString("Certificado de trabajo", FontTitulo, System.Drawing.Brushes.Black, 245, 60)

                e.Graphics.DrawString(Mid(InformacionImpresion, ContadorCaracteres + 1, _
                    InStr(ContadorCaracteres + 2, InformacionImpresion, _
                    "_________________*") - ContadorCaracteres + 17), _
                    FontCuerpo, Brushes.Black, RectanguloImprimir, MostrarTexto)

                ' After drawing one page, the method returns so the print system can ask for the
                ' next one. Pages outside the range only advance the position below, without
                ' drawing.
                ContadorCaracteres += Paso
                Exit While
            End If

            ContadorCaracteres += Paso
        End While

        On Error GoTo 0

        ' When the job ends, the counters go back to zero so the next preview or print starts from
        ' the beginning. With a page range, the job also stops once ToPage has been reached.
        If PrintDocumento.PrinterSettings.PrintRange = Printing.PrintRange.AllPages Then
            If ContadorCaracteres + 3 < InformacionImpresion.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                ContadorCaracteres = Nothing
                ContadorPagina = Nothing
                Cursor = Cursors.Default
            End If
        Else
            If ContadorCaracteres + 3 < InformacionImpresion.Length And ContadorPagina < PrintDocumento.PrinterSettings.ToPage Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                ContadorCaracteres = Nothing
                ContadorPagina = Nothing
                Cursor = Cursors.Default
            End If
        End If
    End Sub

#End Region

#Region "Cerrado Formularios"
    Private Sub ECertificado_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        'Habilita el menu "Empleado / Consulta/Impresión de Sueldo"
        LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(3).Enabled = True
    End Sub

#End Region

#Region "ListaSueldos"
    ''' <summary>
    ''' The selected payroll name goes into GlbLiquidacionAbrir before ISueldos.Instance() is called
    ''' and shown, so the value is already set when that window opens.
    ''' </summary>
    Private Sub ListaSueldo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListaSueldo.DoubleClick

        GlbLiquidacionAbrir = ListaSueldo.Text

        ' This form must be an MDI child of LanbeRen, or the CType or the member access here
        ' raises an error.
        CType(Me.MdiParent, LanbeRen).MainMenu1.MenuItems(1).MenuItems(1).Enabled = False
        Dim consultasueldos As ISueldos = ISueldos.Instance()
        consultasueldos.MdiParent = CType(Me.MdiParent, LanbeRen)
        consultasueldos.Show()
    End Sub
#End Region

End Class
