' Builds a salary report as rows in the ListView TablaExportacion and then copies that grid into a
' new Excel workbook. The group routines share the table Variable.TTablaSueldo and the index
' Variable.Ciclo. The heading routine checks the current row. The footer routines look one row
' ahead: when the employee, salary or cost-center key changes there, they append total rows and
' zero the caller's ByRef accumulators so the next group starts from zero. FnExportarExcel walks
' the finished grid into a late-bound Excel sheet. The option handlers toggle the filter controls,
' and ListViewColumnSorter orders ListView rows by one column.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Closes an employee group. When the row after Variable.Ciclo belongs to another employee, it
    ''' appends a caption row and a row with the employee sums. If CheckTotal is checked it also
    ''' appends the stored totals from Resultado. It then zeroes SumaEmpleadoMultiplicador and
    ''' SumaEmpleadoResultado through ByRef. In employee order it may close the salary group first.
    ''' The caller must already have added the current row into the sums.
    ''' </summary>
    Private Sub SubUltimaLineaEmpleadoExcel(ByRef SumaEmpleadoMultiplicador As Decimal, ByRef SumaEmpleadoResultado As Decimal, ByVal SueldoActual As String, ByVal EmpleadoActual As String, ByRef SumaSueldoMultiplicador As Decimal, ByRef SumaSueldoResultado As Decimal)

        Dim ControlFila As Integer
        Dim TablaSueldo3 As DataRow

        ' Looks one row ahead; the keys of that next row decide whether the current group ends
        ' here, so a row at Variable.Ciclo + 1 must exist in TTablaSueldo.
        Dim TablaSueldo As DataRow = Variable.TTablaSueldo.Rows(Variable.Ciclo + 1)

        ' The footer is written only when Err.Number is zero at this point.
        If Err.Number = 0 Then
            With TablaExportacion
                '------------------------------------
                'ANALIZO SI ES EMPLEADO O SUELDO 
                '------------------------------------

                If OpcionSueldo.Checked Then
                    '========================
                    ' ORDEN POR SUELDO
                    '========================
                    'COMPARO EL EMPLEADO ACTUAL DE LA TABLA DE SUELDO 
                    're con el siguente ya abierto
                    If EmpleadoActual <> TablaSueldo("Legajo").ToString & "   " & TablaSueldo("Apellido").ToString Then
                        ' The employee key compared above is Legajo, three spaces, then Apellido,
                        ' so EmpleadoActual must be passed in exactly that shape or each row will
                        ' look like a new employee.
                        SubImpresionLineaExcel(TablaExportacion)
                        'TOTAL EMPLEADO 
                        ControlFila = TablaExportacion.Items.Count - 1
                        ' Count - 1 is taken before Add, so after the Add the new item sits at
                        ' ControlFila + 1; e.g. with 10 items ControlFila is 9 and the new row is
                        ' index 10.
                        .Items.Add("Total del Empleado", ControlFila)
                        ' Every row built here has its own text plus seven subitems, eight cells
                        ' in all; FnExportarExcel reads one subitem per ListView column, so rows
                        ' need at least as many cells as there are columns.
                        .Items(ControlFila + 1).SubItems.Add(EmpleadoActual)
                        .Items(ControlFila + 1).SubItems.Add("del sueldo")
                        .Items(ControlFila + 1).SubItems.Add(SueldoActual)
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")

                        'TOTAL DE CONCEPTO
                        ControlFila = TablaExportacion.Items.Count - 1
                        ' Sums row: the first three cells are blank, so the multiplier and result
                        ' totals land in the fourth and fifth columns, the same positions the
                        ' salary and cost-center total rows use.
                        .Items.Add("", ControlFila)
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        ' The three True arguments of FormatNumber request a leading digit,
                        ' parentheses for negatives and digit grouping, so -1234.5 shows as
                        ' "(1,234.50)" in a culture using those separators.
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaEmpleadoMultiplicador, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaEmpleadoResultado, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")

                        If CheckTotal.Checked Then

                            'IMPRIMO TOTALES POR EMPLEADOS
                            Operacion.SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, Apellido, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE Legajo = " & Microsoft.VisualBasic.Left(EmpleadoActual, InStr(EmpleadoActual, "   ")) & " AND NombreSueldo = '" & Replace(SueldoActual, "'", "''") & "'")
                            ' The query above filters Legajo by the Left of EmpleadoActual up to
                            ' the position InStr returns for the three-space gap, e.g. "123
                            ' Perez" gives 4 and the text "123 ". Single quotes in the salary name
                            ' are doubled for the SQL literal. Only the first returned row is
                            ' read, so the query must match at least one Resultado row.
                            TablaSueldo3 = Variable.TTablaSueldo3.Rows(0)
                            ' The stored totals are framed by a SubImpresionLineaExcel call before
                            ' and after.
                            SubImpresionLineaExcel(TablaExportacion)
                            ControlFila = TablaExportacion.Items.Count - 1
                            .Items.Add("Total Bruto :", ControlFila)
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Bruto").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("Total Adicional :")
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Adicional").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("Total Deducción :")
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Deduccion").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            ControlFila = TablaExportacion.Items.Count - 1
                            .Items.Add("Total Neto :", ControlFila)
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Neto").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("Total Invisible :")
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Invisible").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            SubImpresionLineaExcel(TablaExportacion)
                        End If
                        ' Zeroing through ByRef resets the caller's running sums; when the
                        ' employee does not change, nothing is written and the sums keep growing.
                        SumaEmpleadoMultiplicador = 0
                        SumaEmpleadoResultado = 0
                    End If
                Else

                    '========================
                    ' ORDEN POR EMPLEADO
                    '========================
                    'COMPARO EL EMPLEADO ACTUAL DE LA TABLA DE SUELDO 
                    're con el siguente ya abierto
                    If EmpleadoActual <> TablaSueldo("Legajo").ToString & "   " & TablaSueldo("Apellido").ToString Then

                        ' In employee order, the salary total is written here only when the next
                        ' row changes employee but keeps the same salary name; a changed salary
                        ' name is the case SubUltimaLineaSueldoExcel checks for.
                        If SueldoActual = TablaSueldo("NombreSueldo").ToString Then
                            SubImpresionEspacioExcel(TablaExportacion)
                            ControlFila = TablaExportacion.Items.Count - 1
                            .Items.Add("Total General sueldo", ControlFila)
                            .Items(ControlFila + 1).SubItems.Add(SueldoActual)
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaSueldoMultiplicador, 2, True, True, True))
                            .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaSueldoResultado, 2, True, True, True))
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            ' Resets the caller's salary sums so the next block of this salary
                            ' name counts from zero.
                            SumaSueldoMultiplicador = 0
                            SumaSueldoResultado = 0
                        End If

                        ' From here on the branch repeats the salary-order steps: separator,
                        ' employee caption, employee sums and optional Resultado totals.
                        SubImpresionLineaExcel(TablaExportacion)
                        'TOTAL EMPLEADO 
                        ControlFila = TablaExportacion.Items.Count - 1
                        .Items.Add("Total del Empleado", ControlFila)
                        .Items(ControlFila + 1).SubItems.Add(EmpleadoActual)
                        .Items(ControlFila + 1).SubItems.Add("del sueldo")
                        .Items(ControlFila + 1).SubItems.Add(SueldoActual)
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")

                        'TOTAL DE CONCEPTO
                        ControlFila = TablaExportacion.Items.Count - 1
                        .Items.Add("", ControlFila)
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaEmpleadoMultiplicador, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaEmpleadoResultado, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        If CheckTotal.Checked Then

                            'IMPRIMO TOTALES POR EMPLEADOS
                            Operacion.SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Nombre, Apellido, Bruto, Adicional, Deduccion, Neto, Invisible, Historico FROM Resultado WHERE Legajo = " & Microsoft.VisualBasic.Left(EmpleadoActual, InStr(EmpleadoActual, "   ")) & " AND NombreSueldo = '" & Replace(SueldoActual, "'", "''") & "'")
                            ' Same lookup as in the salary-order branch: the Legajo prefix of
                            ' EmpleadoActual plus the quoted salary name, reading only the first
                            ' row returned.
                            TablaSueldo3 = Variable.TTablaSueldo3.Rows(0)
                            SubImpresionLineaExcel(TablaExportacion)
                            ControlFila = TablaExportacion.Items.Count - 1
                            .Items.Add("Total Bruto :", ControlFila)
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Bruto").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("Total Adicional :")
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Adicional").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("Total Deducción :")
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Deduccion").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            ControlFila = TablaExportacion.Items.Count - 1
                            .Items.Add("Total Neto :", ControlFila)
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Neto").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("Total Invisible :")
                            .Items(ControlFila + 1).SubItems.Add(TablaSueldo3("Invisible").ToString.Trim)
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            .Items(ControlFila + 1).SubItems.Add("")
                            SubImpresionLineaExcel(TablaExportacion)
                        End If
                        ' Same reset as in the other branch, done only when the employee changes.
                        SumaEmpleadoMultiplicador = 0
                        SumaEmpleadoResultado = 0
                    End If

                End If

            End With
        End If
    End Sub

    ''' <summary>
    ''' Closes a salary group. When the next row's NombreSueldo differs from SueldoActual, it
    ''' appends a blank spacer and a "Total General sueldo" row with the salary sums, then zeroes
    ''' them through ByRef. Both order options run identical steps here.
    ''' </summary>
    Private Sub SubUltimaLineaSueldoExcel(ByRef SumaSueldoMultiplicador As Decimal, ByRef SumaSueldoResultado As Decimal, ByVal SueldoActual As String)

        Dim ControlFila As Integer
        ' Same one-row look-ahead as the employee footer, so this also needs a row after
        ' Variable.Ciclo.
        Dim TablaSueldo As DataRow = Variable.TTablaSueldo.Rows(Variable.Ciclo + 1)

        If Err.Number = 0 Then
            With TablaExportacion
                '------------------------------------
                'ANALIZO SI ES EMPLEADO O SUELDO 
                '------------------------------------

                If OpcionSueldo.Checked Then
                    '===========
                    ' SUELDO
                    '===========
                    'COMPARO EL SUELDO ACTUAL DE LA TABLA DE SUELDO 
                    're con el siguente ya abierto
                    If SueldoActual <> TablaSueldo("NombreSueldo").ToString Then
                        ' The spacer keeps the grand total apart from the last employee block
                        ' above it.
                        SubImpresionEspacioExcel(TablaExportacion)
                        'TOTAL SUELDO  
                        ControlFila = .Items.Count - 1
                        .Items.Add("Total General sueldo", ControlFila)
                        .Items(ControlFila + 1).SubItems.Add(SueldoActual)
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaSueldoMultiplicador, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaSueldoResultado, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        ' Resetting through ByRef makes the next salary name start its sums at
                        ' zero.
                        SumaSueldoMultiplicador = 0
                        SumaSueldoResultado = 0
                    End If
                Else
                    '===========
                    ' EMPLEADO
                    '===========
                    'COMPARO EL SUELDO ACTUAL DE LA TABLA DE SUELDO 
                    're con el siguente ya abierto
                    If SueldoActual <> TablaSueldo("NombreSueldo").ToString Then
                        SubImpresionEspacioExcel(TablaExportacion)
                        'TOTAL General del sueldo  
                        ControlFila = .Items.Count - 1
                        .Items.Add("Total General sueldo", ControlFila)
                        .Items(ControlFila + 1).SubItems.Add(SueldoActual)
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaSueldoMultiplicador, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaSueldoResultado, 2, True, True, True))
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        .Items(ControlFila + 1).SubItems.Add("")
                        SumaSueldoMultiplicador = 0
                        SumaSueldoResultado = 0
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Opens a cost-center group. Unlike the footers, it inspects the current row at
    ''' Variable.Ciclo. When that row's CentroCosto differs from CentroActual, it writes a spacer, a
    ''' line, the "Centro de costos :" heading and another spacer. It then stores the new center in
    ''' the caller's variable, so calling it once per row prints the heading only on the first row
    ''' of each center.
    ''' </summary>
    Private Sub SubEncabezadoCentroExcel(ByRef CentroActual As String)
        Dim ControlFila As Integer
        Dim TablaSueldo As DataRow = Variable.TTablaSueldo.Rows(Variable.Ciclo)

        If CentroActual <> TablaSueldo("CentroCosto").ToString Then
            'IMPRIMO CENTRO DE COSTOS
            With TablaExportacion
                SubImpresionEspacioExcel(TablaExportacion)
                ' Spacer, then line, then heading, then spacer: the heading is visually separated
                ' from both the previous group and the first detail row.
                SubImpresionLineaExcel(TablaExportacion)
                ControlFila = .Items.Count - 1
                .Items.Add("Centro de costos :", ControlFila)
                .Items(ControlFila + 1).SubItems.Add(TablaSueldo("CentroCosto").ToString.Trim)
                .Items(ControlFila + 1).SubItems.Add("")
                .Items(ControlFila + 1).SubItems.Add("")
                .Items(ControlFila + 1).SubItems.Add("")
                .Items(ControlFila + 1).SubItems.Add("")
                .Items(ControlFila + 1).SubItems.Add("")
                .Items(ControlFila + 1).SubItems.Add("")
                SubImpresionEspacioExcel(TablaExportacion)
                ' Stored untrimmed so the next comparison against the raw column value matches;
                ' the trimmed text is used only for display.
                CentroActual = TablaSueldo("CentroCosto").ToString
            End With
        End If
    End Sub

    ''' <summary>
    ''' Closes a cost-center group. It peeks at the next row, and when CentroCosto changes it
    ''' appends the center total with its two sums and zeroes the caller's accumulators.
    ''' </summary>
    Private Sub SubUltimaLineaCentroExcel(ByRef SumaCentroMultiplicador As Decimal, ByRef SumaCentroResultado As Decimal, ByVal CentroActual As String)
        Dim ControlFila As Integer
        Dim TablaSueldo As DataRow = Variable.TTablaSueldo.Rows(Variable.Ciclo + 1)
        If Not Err.Number Then
            If CentroActual <> TablaSueldo("CentroCosto").ToString Then
                With TablaExportacion
                    SubImpresionEspacioExcel(TablaExportacion)
                    ControlFila = .Items.Count - 1
                    ' Same column layout as the salary total: name in the second cell, sums in the
                    ' fourth and fifth.
                    .Items.Add("Total General Centro de costo", ControlFila)
                    .Items(ControlFila + 1).SubItems.Add(CentroActual)
                    .Items(ControlFila + 1).SubItems.Add("")
                    .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaCentroMultiplicador, 2, True, True, True))
                    .Items(ControlFila + 1).SubItems.Add(FormatNumber(SumaCentroResultado, 2, True, True, True))
                    .Items(ControlFila + 1).SubItems.Add("")
                    .Items(ControlFila + 1).SubItems.Add("")
                    .Items(ControlFila + 1).SubItems.Add("")
                    SumaCentroMultiplicador = 0
                    SumaCentroResultado = 0
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies every row of TablaExportacion into the sheet at SheetIndex of a new workbook. It
    ''' returns True on success, or False after showing the error. Excel is created late-bound
    ''' through COM, so Excel must be installed and each member call is resolved at run time under
    ''' Option Strict Off.
    ''' </summary>
    Public Function FnExportarExcel(ByVal ListView As System.Windows.Forms.ListView, ByVal Progressbar As System.Windows.Forms.ProgressBar, ByVal SheetIndex As Integer) As Boolean
        ' EXPORTAR A PLANILLA DE ECXEL 

        On Error GoTo CtrlError

        'Declaramos las variables que utilizará
        Dim Linea As Integer
        Dim Columna As Integer

        'Objeto propio de excel
        Dim exApp As Object = CreateObject("Excel.Application")
        Dim Libro As Object
        Dim ExcelSheets As Object
        Dim ExcelWorkBook As Object

        ' Workbooks.Add creates a workbook with Excel's default sheets; SheetIndex counts from 1
        ' and must exist among them, or the error handler runs.
        Libro = exApp.Workbooks.Add()
        ExcelWorkBook = Libro

        ' The bar is optional; its maximum equals the row count because the loop advances it once
        ' per row.
        If Progressbar IsNot Nothing Then
            Progressbar.Maximum = TablaExportacion.Items.Count
            If Progressbar.Visible = False Then Progressbar.Visible = True
        End If

        'el libro de trabajo
        ExcelSheets = ExcelWorkBook.Sheets(SheetIndex)
        'exportamos datos del ListView
        For Linea = 1 To TablaExportacion.Items.Count
            For Columna = 1 To TablaExportacion.Columns.Count
                ' Excel cells count from 1 while ListView items and subitems count from 0, hence
                ' the -1 on both; e.g. cell (1,1) takes item 0, subitem 0, which is the item's own
                ' text.
                ExcelSheets.Cells(Linea, Columna) = TablaExportacion.Items(Linea - 1).SubItems(Columna - 1).Text
            Next
            ' The value reaches Maximum on the last row only if the bar started at 0.
            If Progressbar IsNot Nothing Then Progressbar.Value = Progressbar.Value + 1
        Next

        ' On success, nothing is saved or closed; the references are dropped and the workbook
        ' stays open for the user.
        ExcelSheets = Nothing
        ExcelWorkBook = Nothing

        ' Excel stays hidden while the cells are written and appears only once all of them are
        ' filled.
        exApp.Visible = True
        Libro = Nothing
        exApp = Nothing
        ' Exit Function keeps the success path from falling into the error handler below.
        FnExportarExcel = True
        Exit Function

' Any error during the export lands here; after the message, On Error Resume Next lets each
' cleanup step run even if its object was never created.
CtrlError:
        FnExportarExcel = False
        MsgBox("No es posible exportar los datos.   " & "Error : " & Err.Description, MsgBoxStyle.Critical)
        On Error Resume Next
        'cerramos los objetos
        Libro.Close(False)
        exApp.Quit()
        Libro = Nothing
        exApp = Nothing
        ' Resets the bar for the next attempt; when no bar was passed, the failure is ignored by
        ' Resume Next.
        Progressbar.Value = 0
    End Function

#Region "CONTROLES DE LISTVIEW"

    'UPGRADE_WARNING: El evento OpcionCentro.CheckedChanged se puede desencadenar cuando se inicializa el formulario. Haga clic aquí para más información: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub OpcionCentro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpcionCentro.CheckedChanged
        ' The sender is read late-bound; the handler acts only when the option becomes checked, so
        ' leaving cost-center mode changes nothing here.
        If CBool(sender.Checked) Then

            ' OPCION CENTRO DE COSTOS
            CheckDescripcion.Enabled = False
            CheckDescripcion.CheckState = CheckState.Unchecked
            CheckDatoEmpleado.Enabled = False
            CheckDatoEmpleado.CheckState = CheckState.Unchecked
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

    'UPGRADE_WARNING: El evento CheckTotal.CheckedChanged se puede desencadenar cuando se inicializa el formulario. Haga clic aquí para más información: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub CheckTotal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckTotal.CheckedChanged
        ' CheckTotal drives the concept list only in cost-center mode: checked disables it,
        ' unchecked enables it again. In other modes the list is left as it is.
        If OpcionCentro.Checked Then 'FILTRO DE CENTRO DE COSTO
            '----------------------------------------------------
            '----------------------------------------------------
            'DESACTIVO CONCEPTO 
            '----------------------------------------------------
            '----------------------------------------------------

            If CBool(sender.Checked) Then
                ListaConcepto.Enabled = False
            Else
                ListaConcepto.Enabled = True
            End If
        End If
    End Sub

#End Region

End Class

#Region " ORDENAR COLUMNA EN LISTVIEW"

    ''' <summary>
    ''' An IComparer over ListViewItem objects. It orders items by the subitem at SortColumn, read
    ''' as text, number or date according to DataType, then keeps, negates or cancels the result
    ''' according to Order.
    ''' </summary>
    Public Class ListViewColumnSorter
        Implements System.Collections.IComparer

        ''' <summary>
        ''' La columna a examinar.
        ''' </summary>
        Private ColumnToSort As Integer
        ''' <summary>
        ''' La dirección de ordenación actual de la columna. (Es necesario utilizar
        ''' una constante numérica desde el espacio de nombres de Windows.Forms.SortOrder)
        ''' </summary>
        Private OrderOfSort As System.Windows.Forms.SortOrder
        ''' <summary>
        ''' El objeto de comparación que realmente hace el trabajo.
        ''' </summary>
        Private ObjectCompare As System.Collections.CaseInsensitiveComparer
        ''' <summary>
        ''' El tipo de dato de la columna.
        ''' </summary>
        Private TypeData As String

        ''' <summary>
        ''' Inicialice la clase de comparación de texto.
        ''' </summary>
        Public Sub New()
            ' Inicializar la variable de columna
            ColumnToSort = 0
            ' Inicializar el método ordenar en "no ordenar"
            OrderOfSort = SortOrder.None
            ' Inicializar el objeto CaseInsensitiveComparerobject
            ObjectCompare = New System.Collections.CaseInsensitiveComparer()
            ' Compare recognises only "String", "Numeric" and "Date"; any other DataType leaves
            ' CompareResult at 0, so every pair compares equal.
            TypeData = "String"
        End Sub

        ''' <summary>
        ''' Esta es la método necesario por la interfaz de IComparer.
        ''' Comparará dos elementos de la lista de vistas que se han pasado.
        ''' </summary>
        ''' <param name="x">La primera subitem a comparar.</param>
        ''' <param name="y">La segunda subitem a comparar.</param>
        ''' <returns>El resultado de la comparación. "0" si son iguales, negativos si 'x'
        ''' es menor que "y" y positivo si 'x' es mayor que 'y'</returns>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Both arguments must be ListViewItem objects, or CType throws. While Order is None,
            ' every pair returns 0 whatever the column holds.
            Dim CompareResult As Integer
            Dim ListviewX As System.Windows.Forms.ListViewItem
            Dim ListviewY As System.Windows.Forms.ListViewItem

            ' Conversión de los objetos para hacer la comparación ListViewItems
            ListviewX = CType(x, System.Windows.Forms.ListViewItem)
            ListviewY = CType(y, System.Windows.Forms.ListViewItem)

            ' ,Compare el contenido de las columnas con
            'la propiedad CaseInsensitiveComparer.Compare.
            If TypeData = "String" Then
                ' Text comparison ignores case and compares character by character, so "10" sorts
                ' before "9".
                CompareResult = ObjectCompare.Compare(ListviewX.SubItems(ColumnToSort).Text, ListviewY.SubItems(ColumnToSort).Text)
            ElseIf TypeData = "Numeric" Then
                ' Numeric mode passes each text through Operacion.FnFormulaNumeroComaPorPunto and
                ' then Val, so "9" sorts before "10". Val reads only a leading number and gives 0
                ' when there is none.
                CompareResult = ObjectCompare.Compare(Val(Operacion.FnFormulaNumeroComaPorPunto(ListviewX.SubItems(ColumnToSort).Text)), Val(Operacion.FnFormulaNumeroComaPorPunto(ListviewY.SubItems(ColumnToSort).Text)))
            ElseIf TypeData = "Date" Then
                ' CDate parses with the current culture; text that is not a valid date raises an
                ' exception in the middle of the sort.
                CompareResult = ObjectCompare.Compare(CDate(ListviewX.SubItems(ColumnToSort).Text), CDate(ListviewY.SubItems(ColumnToSort).Text))
            End If

            ' Calcular el método ordenar y los resultados
            'de la comparación basados.
            If OrderOfSort = SortOrder.Ascending Then
                ' El método ordenar actual es ascendente.
                Compare = CompareResult
            ElseIf OrderOfSort = SortOrder.Descending Then
                ' El método ordenar actual es descendente.
                Compare = (-CompareResult)
            Else
                ' No hubo ninguna comparación, quizás ordenación .
                Compare = 0
            End If
        End Function

        ''' <summary>
        ''' Obtiene o establece la columna a ordenar.
        ''' </summary>
        Public Property SortColumn() As Integer
            Set(ByVal Value As Integer)
                ' Setting the column does not re-sort anything; the index is used on later Compare
                ' calls and must be a valid subitem index for every item compared.
                ColumnToSort = Value
            End Set
            Get
                SortColumn = ColumnToSort
            End Get
        End Property

        ''' <summary>
        ''' Obtiene o establece el método dde ordenación.
        ''' (SortOrder.None, SortOrder.Ascending, SortOrder.Descending)
        ''' </summary>
        Public Property Order() As System.Windows.Forms.SortOrder
            Set(ByVal Value As System.Windows.Forms.SortOrder)
                ' Like SortColumn, a new order takes effect only on later Compare calls.
                OrderOfSort = Value
            End Set
            Get
                Order = OrderOfSort
            End Get
        End Property


        ''' <summary>
        ''' Obtiene o establece el tipo de datO a ordenar
        ''' </summary>
        Public Property DataType() As String
            Set(ByVal Value As String)
                ' The value set here decides how Compare parses the column text, so it should
                ' match what the sorted column holds.
                TypeData = Value
            End Set
            Get
                DataType = TypeData
            End Get
        End Property

    End Class

#End Region
