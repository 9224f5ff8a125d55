''' <summary>
''' Builds a payroll book as fixed-width text and prints or previews it, and separately prints blank
''' sheets that carry only the company header. BotonLibro_Click runs the queries for the chosen
''' liquidation and concatenates one block per employee into InformacionImpresion.
''' PrintDocumento_PrintPage then cuts that string into pages by measuring how many characters fit,
''' using the Static offset Marcador, and draws a header above each page.
''' PrintDocumentoEncabezado_PrintPage draws only the header, repeating it for the number of sheets
''' in TextoHoja. NumeroHojaLibro carries the running sheet number across pages and is reset to the
''' start value in the text boxes when a job ends, so the text must be built before PrintDocumento
''' is printed or previewed.
''' </summary>
Public Class ILibro
    ''' <summary>
    ''' Used as the dialog title for preview and print failures, and also as the message prefix when
    ''' the print dialog fails.
    ''' </summary>
    Private Const LeyendaConfiguracionImpresionError As String = "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión."
    Private Const LeyendaTituloConfiguracionImpresionError As String = "Configuración de impresión"""
    ''' <summary>
    ''' Whole book text, rebuilt on each BotonLibro click and read by PrintDocumento_PrintPage from
    ''' the offset Marcador onward. Every line ends in vbNewLine plus a tab, so each printed line
    ''' after the first starts indented by one tab stop.
    ''' </summary>
    Dim InformacionImpresion As String
    ''' <summary>
    ''' NumeroHojaLibro is the next sheet number drawn in a header and rises by one per drawn page.
    ''' NumeroHojaImpresion counts the sheets produced in the current header-only job.
    ''' </summary>
    Dim NumeroHojaLibro, NumeroHojaImpresion As Long

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only sets the window icon and the button images. No data is read until a print button is
    ''' pressed.
    ''' </summary>
    Private Sub ILibro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SubIconVentana(Me, "15-27")
        Call SubIconListado(Imagen1)
        Call SubIconListado(Imagen2)
        Call SubIconSalir(Imagen3)
    End Sub

    ''' <summary>
    ''' The sheet number is drawn only inside the header block of PrintDocumento_PrintPage, so
    ''' numbering is allowed only with a header. Both branches clear CheckNumeracion, which through
    ''' CheckNumeracion_CheckedChanged also disables its label and text box, so numbering always has
    ''' to be chosen again.
    ''' </summary>
    Private Sub CheckEncabezado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEncabezado.CheckedChanged
        If CheckEncabezado.Checked = True Then
            CheckNumeracion.Enabled = True
            CheckNumeracion.Checked = False
        Else
            CheckNumeracion.Enabled = False
            CheckNumeracion.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' An empty box is immediately refilled with "1", so the later conversions of this text to a
    ''' number always get a value. Assigning Text raises TextChanged once more, but the text is no
    ''' longer empty, so the event stops there.
    ''' </summary>
    Private Sub TextoNumeracion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextoNumeracion.TextChanged
        If TextoNumeracion.Text = "" Then
            TextoNumeracion.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Same guard for the start number of the header-only sheets.
    ''' </summary>
    Private Sub TextoNumeracionEncabezado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextoNumeracionEncabezado.TextChanged
        If TextoNumeracionEncabezado.Text = "" Then
            TextoNumeracionEncabezado.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Same guard for the count of header-only sheets, which Val reads in
    ''' PrintDocumentoEncabezado_PrintPage.
    ''' </summary>
    Private Sub TextoHoja_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextoHoja.TextChanged
        If TextoHoja.Text = "" Then
            TextoHoja.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Page setup for the header-only document. The chosen settings are stored only on OK, so
    ''' Cancel keeps the previous ones.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            Dim PageSetup As New PageSetupDialog
            With PageSetup
                ' The document and its current settings are passed so that the dialog opens
                ' showing the values in force.
                .Document = PrintDocumentoEncabezado
                .PageSettings = PrintDocumentoEncabezado.DefaultPageSettings
            End With

            If PageSetup.ShowDialog = Windows.Forms.DialogResult.OK Then
                'Asigno las opciones elegidas por el usuario
                PrintDocumentoEncabezado.DefaultPageSettings = PageSetup.PageSettings
            End If
        Catch ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & vbNewLine & " Error : " & ex.Message, LeyendaTituloConfiguracionImpresionError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Page setup for the book document. PrintDocumento_PrintPage later overwrites the left, right
    ''' and top margins on every page, so only the paper, orientation and bottom margin chosen here
    ''' take effect.
    ''' </summary>
    Private Sub BotonCImpresion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
        Try

            Dim PageSetup As New PageSetupDialog
            With PageSetup
                .Document = PrintDocumento
                .PageSettings = PrintDocumento.DefaultPageSettings
            End With

            If PageSetup.ShowDialog = Windows.Forms.DialogResult.OK Then
                'Asigno las opciones elegidas por el usuario
                PrintDocumento.DefaultPageSettings = PageSetup.PageSettings
            End If
        Catch ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & vbNewLine & " Error : " & ex.Message, LeyendaTituloConfiguracionImpresionError, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the full book text for the selected liquidation, then either previews it or prints it
    ''' through the print dialog. The book gets one block per employee: identity lines, a column
    ''' heading, concept lines paired with child lines, and a totals line.
    ''' </summary>
    Private Sub BotonLibro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonLibro.Click
        Dim SeguirConImpresion As Boolean = True
        ' GlbListaSueldo holds the name of the selected liquidation. When it is empty, the method
        ' stops before any query runs.
        If GlbListaSueldo = "" Then
            MsgBox("Antes debe seleccionar una Liquidación de Sueldos.", 16)
            Exit Sub
        Else
            ' Clearing the text keeps a second click from appending a second copy of the book.
            InformacionImpresion = ""
            ' The wait cursor is restored on the error exits here, or when
            ' PrintDocumento_PrintPage produces its last page.
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' From here on, errors do not stop the method. Query failures are caught through
            ' Err.Number after the three opening queries and after each employee's queries. Any
            ' other failing statement, for example a bad date given to CDate, is skipped, and
            ' building continues.
            On Error Resume Next
            ' Demo mode always reads the fixed demo liquidation. Evaluation mode reads it when a
            ' date check fails, and otherwise every mode reads the liquidation in GlbListaSueldo.
            If EstadoPrograma = "Demo" Then
                MsgBox("Disculpe, en estado Demo no se actualizará el reporte. Se visualizará el Libro de Sueldos de la liquidación Demo.", 64)
                SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto FROM Resultado WHERE NombreSueldo = '1º ENERO 2006' ORDER BY Legajo")
                Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
                Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, EstadoCivil, IngresoDerecho, Cargo, Egreso, CUIL FROM Empleado WHERE NombreSueldo = '1º ENERO 2006' ORDER BY Legajo")
            ElseIf Evaluacion = True Then
                ' Both dates must give FnDiasPrueba results in range: 1 to 64 for the payment date
                ' and 1 to 32 for the period date. For example, a period result of 40 exceeds 32,
                ' so the demo liquidation is used.
                If (FnDiasPrueba(CDate(GlbTextoFecha)) <= 0) Or (FnDiasPrueba(CDate(GlbTextoFecha)) > 64) Or (FnDiasPrueba(CDate(GlbTextoFechaPeriodo)) <= 0) Or (FnDiasPrueba(CDate(GlbTextoFechaPeriodo)) > 32) Then
                    MsgBox("Disculpe, la fecha de pago y/o período de pago está fuera del rango permitido para el estado Profesional modo prueba. Se visualizará el libro de la liquidación Demo.", 64)
                    SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto FROM Resultado WHERE NombreSueldo = '1º ENERO 2006' ORDER BY Legajo")
                    Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
                    Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, EstadoCivil, IngresoDerecho, Cargo, Egreso, CUIL FROM Empleado WHERE NombreSueldo = '1º ENERO 2006' ORDER BY Legajo")
                Else
                    ' Single quotes in the name are doubled so it stays inside the SQL literal.
                    ' For example, O'X becomes 'O''X'.
                    Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto FROM Resultado WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "' ORDER BY Legajo")
                    Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "'")
                    Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, EstadoCivil, IngresoDerecho, Cargo, Egreso, CUIL FROM Empleado WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "' ORDER BY Legajo")
                End If
            Else
                Call SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto FROM Resultado WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "' ORDER BY Legajo")
                Call SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "'")
                Call SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, EstadoCivil, IngresoDerecho, Cargo, Egreso, CUIL FROM Empleado WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "' ORDER BY Legajo")
            End If
            ' A single check follows all three queries, because Resume Next lets each query run
            ' even after an earlier one fails.
            If Err.Number <> 0 Then
                MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, 16)
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                On Error GoTo 0
                Exit Sub
            Else
                ' In VB.NET all four names share the DataRow type. Tbl holds the Descripcion row,
                ' Tbl2 the Resultado totals, Tbl3 the employee row (later reused for concept
                ' rows), and Tbl4 a child row.
                Dim Tbl, Tbl2, Tbl3, Tbl4 As DataRow
                Dim i As Integer

                'PARA LA SEGUNDA TABLA
                Dim f As Integer

                ' Only the first Descripcion row is used. Its FechaDerecha is printed as the
                ' payment date for every employee.
                Tbl = TTablaSueldo2.Rows(0)
                ' Resultado and Empleado are both sorted by Legajo, and row Ciclo of one is paired
                ' with row Ciclo of the other by position. Resultado therefore needs at least as
                ' many rows as Empleado, in the same Legajo order.
                For Ciclo = 0 To TTablaSueldo3.Rows.Count - 1
                    Tbl3 = TTablaSueldo3.Rows.Item(Ciclo)
                    Tbl2 = TTablaSueldo.Rows.Item(Ciclo)
                    InformacionImpresion = InformacionImpresion + "====================================================================================================================" + vbNewLine + Chr(9)
                    Me.InformacionImpresion = InformacionImpresion + "Legajo : " + Tbl3.Item("Legajo").ToString + " " + Tbl3.Item("Nombre").ToString + "  Estado Civil : " + Tbl3.Item("EstadoCivil").ToString + "  Cargo : " + Tbl3.Item("Cargo").ToString + vbNewLine + Chr(9)
                    ' Both dates go through CDate and the short date format. Egreso is printed
                    ' exactly as stored.
                    Me.InformacionImpresion = InformacionImpresion + "Fecha de ingreso : " + FormatDateTime(CDate(Tbl3.Item("IngresoDerecho").ToString), DateFormat.ShortDate) + "  Fecha de egreso : " + Tbl3.Item("Egreso").ToString + "  Fecha de pago : " + FormatDateTime(CDate(Tbl.Item("FechaDerecha").ToString), DateFormat.ShortDate) + "  C.U.I.L. : " + Tbl3.Item("CUIL").ToString + vbNewLine + Chr(9)
                    InformacionImpresion = InformacionImpresion + "--------------------------------------------------------------------------------------------------------------------" + vbNewLine + Chr(9)
                    ' The Space() counts in the lines below align amounts and child data under
                    ' these headings, which works only with the fixed-width font used when
                    ' printing.
                    InformacionImpresion = InformacionImpresion + "    Concepto            Un.     R.Ret. R.Exe. Desc.      Familiar Nombre                  Fecha Nac.     Documento" + vbNewLine + Chr(9)
                    InformacionImpresion = InformacionImpresion + "--------------------------------------------------------------------------------------------------------------------" + vbNewLine + Chr(9)

                    ' Concepts of Tipo FI are left out and the rest come in Orden sequence. Legajo
                    ' is inserted without quotes, so it is compared as a number.
                    If EstadoPrograma = "Demo" Then
                        Call SubAbrirTablaBDSueldo4("SELECT NombreSueldo, Legajo, Concepto, Tipo, Multiplicador, Resultado FROM Parcial WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " + Tbl3.Item("Legajo").ToString + " AND Tipo <> 'FI' ORDER BY Orden")
                        Call SubAbrirTablaBDSueldo5("SELECT NombreSueldo, Legajo, ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM Hijos WHERE NombreSueldo = '1º ENERO 2006' AND Legajo = " + Tbl3.Item("Legajo").ToString)
                    Else
                        Call SubAbrirTablaBDSueldo4("SELECT NombreSueldo, Legajo, Concepto, Tipo, Multiplicador, Resultado FROM Parcial WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "' AND Legajo = " + Tbl3.Item("Legajo").ToString + " AND Tipo <> 'FI' ORDER BY Orden")
                        Call SubAbrirTablaBDSueldo5("SELECT NombreSueldo, Legajo, ApellidoNombreHijo, DocumentoHijo, NumeroHijo, NacimientoHijo FROM Hijos WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "' AND Legajo = " + Tbl3.Item("Legajo").ToString)
                    End If


                    ' A failure for any employee abandons the whole book, leaving the partly built
                    ' text in InformacionImpresion, and sets Cancelar.
                    If Err.Number <> 0 Then
                        MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, 16)
                        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                        Cancelar = True
                        Exit Sub
                    End If
                    ' Comienzo con la comparacion de ambas tablas
                    If TTablaSueldo4.Rows.Count > TTablaSueldo5.Rows.Count Then
                        i = TTablaSueldo4.Rows.Count - 1
                    Else
                        i = TTablaSueldo5.Rows.Count - 1
                    End If

                    For f = 0 To i
                        ' Three cases: only a child row is left, only a concept row is left, or
                        ' both exist and share one printed line.
                        If f > TTablaSueldo4.Rows.Count - 1 Then
                            If f > TTablaSueldo5.Rows.Count - 1 Then
                                Exit For
                            Else
                                Tbl4 = TTablaSueldo5.Rows.Item(f)
                                ' A child-only line starts 53 spaces in, and the name is padded to
                                ' 35 characters. A name longer than 35 characters makes Space get
                                ' a negative count, which raises an error, so Resume Next skips
                                ' the whole assignment and the line is not added.
                                Me.InformacionImpresion = InformacionImpresion + Space(53) + Tbl4.Item("ApellidoNombreHijo").ToString + Space(35 - Len(Tbl4.Item("ApellidoNombreHijo").ToString)) + FormatDateTime(CDate(Tbl4.Item("NacimientoHijo").ToString), DateFormat.ShortDate) + "  " + Tbl4.Item("DocumentoHijo").ToString + " " + Tbl4.Item("NumeroHijo").ToString + vbNewLine + Chr(9)
                            End If
                        ElseIf f > TTablaSueldo5.Rows.Count - 1 Then
                            Tbl3 = TTablaSueldo4.Rows.Item(f)
                            ' Tipo chooses where the amount ends. Resultado is right-aligned to
                            ' column 47 for FA, 37 for FF and 55 for FD. For FM and FH,
                            ' Multiplicador ends at 28 and Resultado fills the next 9 characters.
                            ' Example: concept "Basico" (6 characters) with an FA amount shown as
                            ' "1,234.50" (8 characters, grouping depends on regional settings)
                            ' gets 47 - 6 - 8 = 33 spaces. Any other Tipo prints nothing.
                            Select Case Tbl3.Item("Tipo").ToString
                                Case "FA"
                                    InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(47 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + vbNewLine + Chr(9)
                                Case "FF"
                                    InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(37 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + vbNewLine + Chr(9)
                                Case "FM", "FH"
                                    Me.InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(28 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Multiplicador").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Multiplicador").ToString, 2, -2, -2, -2) + Space(9 - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + vbNewLine + Chr(9)
                                Case "FD"
                                    InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(55 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + vbNewLine + Chr(9)
                                Case Else
                            End Select
                        Else
                            ' The concept part is built as above, then a fixed run of spaces moves
                            ' the child data toward the Familiar heading. If Tipo matches no case,
                            ' the child row at this index is also left unprinted.
                            Tbl4 = TTablaSueldo5.Rows.Item(f)
                            Tbl3 = TTablaSueldo4.Rows.Item(f)
                            Select Case Tbl3.Item("Tipo").ToString
                                Case "FA"
                                    Me.InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(47 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + Space(12) + Tbl4.Item("ApellidoNombreHijo").ToString + Space(35 - Len(Tbl4.Item("ApellidoNombreHijo").ToString)) + FormatDateTime(CDate(Tbl4.Item("NacimientoHijo").ToString), DateFormat.ShortDate) + " " + Tbl4.Item("DocumentoHijo").ToString + Tbl4.Item("NumeroHijo").ToString + vbNewLine + Chr(9)
                                Case "FF"
                                    Me.InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(37 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + Space(19) + Tbl4.Item("ApellidoNombreHijo").ToString + Space(35 - Len(Tbl4.Item("ApellidoNombreHijo").ToString)) + FormatDateTime(CDate(Tbl4.Item("NacimientoHijo").ToString), DateFormat.ShortDate) + " " + Tbl4.Item("DocumentoHijo").ToString + Tbl4.Item("NumeroHijo").ToString + vbNewLine + Chr(9)
                                Case "FM", "FH"
                                    Me.InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(28 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Multiplicador").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Multiplicador").ToString, 2, -2, -2, -2) + Space(9 - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + Space(19) + Tbl4.Item("ApellidoNombreHijo").ToString + Space(35 - Len(Tbl4.Item("ApellidoNombreHijo").ToString)) + FormatDateTime(CDate(Tbl4.Item("NacimientoHijo").ToString), DateFormat.ShortDate) + " " + Tbl4.Item("DocumentoHijo").ToString + Tbl4.Item("NumeroHijo").ToString + vbNewLine + Chr(9)
                                Case "FD"
                                    Me.InformacionImpresion = InformacionImpresion + Tbl3.Item("Concepto").ToString + Space(55 - Len(Tbl3.Item("Concepto").ToString) - Len(Trim(FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl3.Item("Resultado").ToString, 2, -2, -2, -2) + Space(1) + Tbl4.Item("ApellidoNombreHijo").ToString + Space(35 - Len(Tbl4.Item("ApellidoNombreHijo").ToString)) + FormatDateTime(CDate(Tbl4.Item("NacimientoHijo").ToString), DateFormat.ShortDate) + " " + Tbl4.Item("DocumentoHijo").ToString + Tbl4.Item("NumeroHijo").ToString + vbNewLine + Chr(9)
                                Case Else
                            End Select
                        End If
                    Next
                    ' Totals come from the paired Resultado row. Bruto is right-aligned in 23
                    ' characters after the label, then Adicional and Deduccion in 9 characters
                    ' each, and the net amount follows its label.
                    InformacionImpresion = InformacionImpresion + "--------------------------------------------------------------------------------------------------------------------" + vbNewLine + Chr(9)
                    Me.InformacionImpresion = InformacionImpresion + "    TOTALES   " + Space(23 - Len(Trim(FormatNumber(Tbl2.Item("Bruto").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl2.Item("Bruto").ToString, 2, -2, -2, -2) + Space(9 - Len(Trim(FormatNumber(Tbl2.Item("Adicional").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl2.Item("Adicional").ToString, 2, -2, -2, -2) + Space(9 - Len(Trim(FormatNumber(Tbl2.Item("Deduccion").ToString, 2, -2, -2, -2)))) + FormatNumber(Tbl2.Item("Deduccion").ToString, 2, -2, -2, -2) + "                      TOTAL NETO  " + FormatNumber(Tbl2.Item("Neto").ToString, 2, -2, -2, -2) + vbNewLine + Chr(9)
                    ' Two blank lines separate one employee's block from the next.
                    InformacionImpresion = InformacionImpresion + vbNewLine + Chr(9)
                    InformacionImpresion = InformacionImpresion + vbNewLine + Chr(9)
                Next Ciclo
            End If
            ' The start sheet number is copied from the box and converted implicitly to Long. The
            ' box is never empty, because its TextChanged handler restores "1".
            If CheckNumeracion.Checked = True Then
                NumeroHojaLibro = TextoNumeracion.Text
            End If

            If SeguirConImpresion = True Then
                If CheckPrevisualizarLibro.Checked = True Then
                    ' The preview runs PrintDocumento_PrintPage over all pages while it is shown.
                    Dim PrintView As New PrintPreviewDialog
                    With PrintView
                        .Document = PrintDocumento
                        .Text = "TelteRix LanbeRen 2010"
                        ' The icon is loaded from the program's start folder. If the file is
                        ' missing, Resume Next skips the assignment, the preview still opens, and
                        ' the error is reported after the preview closes.
                        .Icon = New Icon(Application.StartupPath & "\" & "TelteRix.ico")
                        .ShowDialog()
                        ' After the preview closes, the document switches to
                        ' StandardPrintController, so later Print calls run without the progress
                        ' window.
                        .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                    End With
                    If Err.Number <> 0 Then
                        MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & vbNewLine & "Error : " & Err.Description, LeyendaConfiguracionImpresionError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim PrintWindows As New PrintDialog
                    With PrintWindows
                        .Document = PrintDocumento
                        ' The user may choose a page range, and PrintDocumento_PrintPage draws
                        ' only FromPage to ToPage.
                        .AllowSomePages = True
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            PrintDocumento.Print()
                        End If
                        If Err.Number <> 0 Then
                            MessageBox.Show(LeyendaConfiguracionImpresionError & Err.Description, LeyendaConfiguracionImpresionError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End With
                End If
            End If
            ' Restores normal error handling, which stays off through the whole build and print.
            On Error GoTo 0
        End If
    End Sub

    ''' <summary>
    ''' The helper may change Cond, and a result of 0 rejects the key: marking it handled stops it
    ''' from reaching the box.
    ''' </summary>
    Private Sub TextoNumeracion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextoNumeracion.KeyPress
        Dim Cond As Integer
        Cond = Asc(e.KeyChar)
        Call SubCondicionNumeroEntero(TextoNumeracion, Cond)
        If Cond = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the header sheet start number.
    ''' </summary>
    Private Sub TextoNumeracionEncabezado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextoNumeracionEncabezado.KeyPress
        Dim Cond As Integer
        Cond = Asc(e.KeyChar)
        Call SubCondicionNumeroEntero(TextoNumeracionEncabezado, Cond)
        If Cond = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same key filter for the header sheet count.
    ''' </summary>
    Private Sub TextoHoja_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextoHoja.KeyPress
        Dim Cond As Integer
        Cond = Asc(e.KeyChar)
        Call SubCondicionNumeroEntero(TextoHoja, Cond)
        If Cond = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Produces one book page per call. It measures how much of InformacionImpresion fits from
    ''' Marcador onward, skips pages outside the chosen range, draws the header and one page of
    ''' text, and then decides whether more pages follow.
    ''' </summary>
    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        ' A monospaced font keeps the Space() padding lined up in columns.
        Dim FuenteFichas As New Font("Courier New", 7.5!)
        Dim Largo, Cuenta, Lineas As Integer
        ' Static so the character offset and the page count survive between PrintPage calls of one
        ' job. Both go back to 0, and the sheet number to its first value, when the last page is
        ' produced, otherwise the next print or preview would start in the middle of the text.
        Static Marcador, Hoja As Integer
        Dim Area As RectangleF
        Dim alto, ancho, mar_izq, mar_sup, AuxAncho As Integer
        Dim Tbl As DataRow
        Dim ConfiguracionDePagina As System.Drawing.Printing.PageSettings
        Dim FECHA1, FECHA2, FECHA3, FECHA4 As DateTime
        ConfiguracionDePagina = PrintDocumento.DefaultPageSettings
        ' Margins are set on the document's own settings on every page, in hundredths of an inch.
        ' The top margin of 100 leaves room for the header lines drawn at y 60, 73 and 86, while
        ' the bottom margin keeps whatever page setup chose.
        With ConfiguracionDePagina
            .Margins.Left = 30
            .Margins.Right = 5
            .Margins.Top = 100
            ' Example: paper 827 by 1169 with a bottom margin of 100 gives alto = 1169 - 100 - 100
            ' = 969 and ancho = 827 - 30 - 5 = 792.
            alto = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            ancho = .PaperSize.Width - .Margins.Left - .Margins.Right
            mar_izq = .Margins.Left
            mar_sup = .Margins.Top
        End With
        ' PaperSize gives portrait dimensions, so width and height are swapped for landscape.
        If PrintDocumento.DefaultPageSettings.Landscape Then
            AuxAncho = alto
            alto = ancho
            ancho = AuxAncho
        End If
        Cuenta = alto / FuenteFichas.Height
        Area = New RectangleF(mar_izq, mar_sup, ancho, alto)
        ' LineLimit makes measuring and drawing count only whole lines, so no line is cut at the
        ' bottom and Largo covers exactly what is drawn.
        Dim LineaFormat As New System.Drawing.StringFormat(Drawing.StringFormatFlags.LineLimit)
        ' Each pass is one page. A page outside the range only moves Marcador forward, and the
        ' first page in range is drawn and ends the loop.
        Do While Marcador < InformacionImpresion.Length
            Hoja += 1
            ' Mid is 1-based, hence Marcador + 1. Largo receives the characters that fit and
            ' Lineas the lines that fit.
            e.Graphics.MeasureString(Mid(InformacionImpresion, Marcador + 1), FuenteFichas, New SizeF(ancho, alto), LineaFormat, Largo, Lineas)
            ' And binds tighter than Or, so a page is drawn when its number lies in
            ' FromPage..ToPage or when the whole document was chosen (AllPages).
            ' Pages before FromPage are only measured and skipped.
            If Hoja >= PrintDocumento.PrinterSettings.FromPage And Hoja <= PrintDocumento.PrinterSettings.ToPage Or PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then

                ' The header data is queried again for every drawn page, with errors trapped until
                ' the check below.
                On Error Resume Next
                ' Chooses the header liquidation: the demo one in Demo mode, or in evaluation mode
                ' when any FnDiasPrueba result is outside 1 to 64, and otherwise the selected one.
                If EstadoPrograma = "Demo" Then
                    Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
                ElseIf Evaluacion = True Then
                    FECHA1 = CDate(GlbTextoFecha)
                    FECHA2 = CDate(GlbTextoFecha)
                    FECHA3 = CDate(GlbTextoFechaPeriodo)
                    FECHA4 = CDate(GlbTextoFechaPeriodo)
                    If (FnDiasPrueba(FECHA1) <= 0) Or (FnDiasPrueba(FECHA2) > 64) Or (FnDiasPrueba(FECHA3) <= 0) Or (FnDiasPrueba(FECHA4) > 64) Then
                        Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
                    Else
                        Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "'")
                    End If
                Else
                    Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "'")
                End If
                ' Reading row 0 stays inside the error trap, so an empty result is reported by the
                ' same check.
                Tbl = TTablaSueldo8.Rows.Item(0)
                If Err.Number <> 0 Then
                    MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, 16)
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                    ' Leaving here without setting HasMorePages ends the job after this page.
                    On Error GoTo 0
                    Exit Sub
                End If
                On Error GoTo 0

                If CheckEncabezado.Checked = True Then
                    e.Graphics.DrawString(Space(2) + "LIBRO DE SUELDOS Y JORNALES - LEY Nº 20.744 ART. 52 - EMPRESA: " + Tbl.Item("Empleador").ToString + "  C.U.I.T. Nº: " + Tbl.Item("CUIT").ToString, FuenteFichas, Brushes.Black, 15, 60)
                    e.Graphics.DrawString(Space(3) + "Domicilio : " + Tbl.Item("Domicilio").ToString + "       Actividad : " + Tbl.Item("Actividad").ToString, FuenteFichas, Brushes.Black, 15, 73)
                    If CheckNumeracion.Checked = True Then
                        ' The sheet number is zero-padded to 5 digits, so 42 prints as 00042. It
                        ' shares y = 86 with the period line and is pushed right by 55 spaces.
                        e.Graphics.DrawString(Space(55) + "Hoja número : " + New String("0", 5 - NumeroHojaLibro.ToString.Length) & NumeroHojaLibro, FuenteFichas, Brushes.Black, 15, 86)
                        NumeroHojaLibro = NumeroHojaLibro + 1
                    End If
                End If

                e.Graphics.DrawString(Space(3) + "Período : " + Tbl.Item("NombreSueldo").ToString, FuenteFichas, Brushes.Black, 15, 86)
                e.Graphics.DrawString(Mid(InformacionImpresion, Marcador + 1), FuenteFichas, Brushes.Black, Area, LineaFormat)
                ' The offset moves past exactly the characters drawn, so the next page continues
                ' where this one stopped.
                Marcador = Marcador + Largo
                Exit Do
            End If
            Marcador = Marcador + Largo
        Loop
        ' With all pages chosen, the job continues while text remains. With a range, it also stops
        ' once Hoja reaches ToPage: for example, with ToPage 3, drawing page 3 leaves Hoja = 3,
        ' which is not below 3. On the final page the offset, page count and sheet number return
        ' to their start values, so a print after a preview starts from the beginning.
        If PrintDocumento.PrinterSettings.PrintRange = Drawing.Printing.PrintRange.AllPages Then
            If Marcador < InformacionImpresion.Length Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                Marcador = 0
                Hoja = 0
                If CheckNumeracion.Checked = True Then NumeroHojaLibro = TextoNumeracion.Text
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
            End If
        Else
            If Marcador < InformacionImpresion.Length And Hoja < PrintDocumento.PrinterSettings.ToPage Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
                Marcador = 0
                Hoja = 0
                If CheckNumeracion.Checked = True Then NumeroHojaLibro = TextoNumeracion.Text
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws one header-only sheet per call and repeats until the count in TextoHoja is reached.
    ''' The sheet number advances on each sheet when CheckNumeracionEncabezado is set.
    ''' </summary>
    Private Sub PrintDocumentoEncabezado_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentoEncabezado.PrintPage
        Dim FuenteFichas As New Font("Courier New", 7.5!)
        Dim Tbl As DataRow

        On Error Resume Next
        If EstadoPrograma = "Demo" Then
            Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
        ElseIf Evaluacion = True Then
            If (FnDiasPrueba(CDate(GlbTextoFecha)) <= 0) Or (FnDiasPrueba(CDate(GlbTextoFecha)) > 64) Or (FnDiasPrueba(CDate(GlbTextoFechaPeriodo)) <= 0) Or (FnDiasPrueba(CDate(GlbTextoFechaPeriodo)) > 64) Then
                Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '1º ENERO 2006'")
            Else
                Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "'")
            End If
        Else
            Call SubAbrirTablaBDSueldo8("SELECT NombreSueldo, Empleador, Domicilio, Actividad, CUIT, GranTotalNeto, FechaDerecha FROM Descripcion WHERE NombreSueldo = '" & Replace(GlbListaSueldo, "'", "''") & "'")
        End If
        Tbl = TTablaSueldo8.Rows.Item(0)
        If Err.Number <> 0 Then
            MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, 16)
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
            On Error GoTo 0
            Exit Sub
        End If
        On Error GoTo 0
        e.Graphics.DrawString(Space(2) + "LIBRO DE SUELDOS Y JORNALES - LEY Nº 20.744 ART. 52 - EMPRESA: " + Tbl.Item("Empleador").ToString + "  C.U.I.T. Nº: " + Tbl.Item("CUIT").ToString, FuenteFichas, Brushes.Black, 15, 60)
        e.Graphics.DrawString(Space(3) + "Domicilio : " + Tbl.Item("Domicilio").ToString + "       Actividad : " + Tbl.Item("Actividad").ToString, FuenteFichas, Brushes.Black, 15, 73)
        If CheckNumeracionEncabezado.Checked = True Then
            e.Graphics.DrawString(Space(55) + "Hoja número : " + New String("0", 5 - NumeroHojaLibro.ToString.Length) & NumeroHojaLibro, FuenteFichas, Brushes.Black, 15, 86)
            NumeroHojaLibro = NumeroHojaLibro + 1
        End If

        ' The counter starts at 1 and is raised before the test. With TextoHoja = 3, the values
        ' are 2, 3 and 4, so 3 sheets print, and the counter returns to 1 for the next job.
        NumeroHojaImpresion = NumeroHojaImpresion + 1
        If NumeroHojaImpresion <= Val(TextoHoja.Text) Then
            e.HasMorePages = True
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        Else
            e.HasMorePages = False
            NumeroHojaImpresion = 1
            If CheckNumeracionEncabezado.Checked = True Then
                NumeroHojaLibro = TextoNumeracionEncabezado.Text
            End If
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Resets the sheet counter and the start number, then previews or prints the header-only
    ''' document.
    ''' </summary>
    Private Sub BotonEncabezado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonEncabezado.Click
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        On Error Resume Next
        If CheckNumeracionEncabezado.Checked = True Then
            NumeroHojaLibro = TextoNumeracionEncabezado.Text
        End If
        NumeroHojaImpresion = 1
        If CheckPrevisualizarEncabezado.Checked = True Then
            Dim PrintView As New PrintPreviewDialog
            With PrintView
                .Document = PrintDocumentoEncabezado
                .Text = "TelteRix LanbeRen 2010"
                .Icon = New Icon(Application.StartupPath & "\" & "TelteRix.ico")
                .ShowDialog()
                .Document.PrintController = New System.Drawing.Printing.StandardPrintController
            End With
            If Err.Number <> 0 Then
                MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & vbNewLine & "Error : " & Err.Description, LeyendaConfiguracionImpresionError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim PrintWindows As New PrintDialog
            With PrintWindows
                .Document = PrintDocumentoEncabezado
                ' Page ranges are turned off because the number of sheets comes from TextoHoja
                ' rather than from the dialog.
                .AllowSomePages = False
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    PrintDocumentoEncabezado.Print()
                End If
                If Err.Number <> 0 Then
                    MessageBox.Show(LeyendaConfiguracionImpresionError & Err.Description, LeyendaConfiguracionImpresionError, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' The start number can be edited only while header sheet numbering is on.
    ''' </summary>
    Private Sub CheckNumeracionEncabezado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckNumeracionEncabezado.CheckedChanged
        If CheckNumeracionEncabezado.Checked = True Then
            EtiquetaNumeracionEncabezado.Enabled = True
            TextoNumeracionEncabezado.Enabled = True
        Else
            EtiquetaNumeracionEncabezado.Enabled = False
            TextoNumeracionEncabezado.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The start number can be edited only while book sheet numbering is on, and that numbering
    ''' itself depends on CheckEncabezado.
    ''' </summary>
    Private Sub CheckNumeracion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckNumeracion.CheckedChanged
        If CheckNumeracion.Checked = True Then
            EtiquetaNumeracion.Enabled = True
            TextoNumeracion.Enabled = True
        Else
            EtiquetaNumeracion.Enabled = False
            TextoNumeracion.Enabled = False
        End If
    End Sub

End Class
