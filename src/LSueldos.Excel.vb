Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class LSueldos
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' This builds the whole report as rows of eight cells in TablaExportacion, then hands the list
    ''' to FnExportarExcel.
    ''' </summary>
    Private Sub BotonExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonExportarExcel.Click
        ' VariableNombreBase is handed to the employee header and closing helpers in the concept
        ' detail modes. After those loops, its trimmed text labels the closing "Total del
        ' Empleado" row. With CheckTotal, the part before its first triple space becomes the
        ' Legajo of the Resultado lookup. SQL gets a value only from SubCondicionTabla or
        ' SubCondicionSueldoEmpleadoCentro. The matrix mode builds its own queries and never reads
        ' it.
        Dim VariableNombreBase, SQL As String
        ' ExportarBien turns False in only two places, both after FunErrorADONET reports a failed
        ' main query: in the totals mode and in the grouped detail mode. The matrix mode never
        ' changes it, so that mode reaches FnExportarExcel unless an error leaves the method
        ' first.
        Dim ExportarBien As Boolean = True

        ' A query can return no rows, and the closing rows after each detail loop still call
        ' VariableNombreBase.Trim. Starting from an empty string instead of Nothing lets that call
        ' work.
        VariableNombreBase = ""
        ' Centro and NombreSueldo keep the last cost centre and payroll seen while rows are
        ' walked, and a header is written when the current row's value differs. Because they start
        ' empty, the first row opens a header unless its own value is empty. A null column also
        ' gives an empty string from ToString, so it opens no header.
        Dim Centro As String
        ' In the detail modes, NombreSueldo's value after the loop is whatever the last row left.
        ' That value labels the closing payroll row and is quoted into the CheckTotal lookup.
        Dim NombreSueldo As String
        ' In the matrix mode Contador counts the selected employees. As an Integer it covers
        ' any number of them.
        Dim Contador As Integer
        ' Fila plays the same role as Columnas in the grouped detail mode. It is set to the index
        ' of the last row just before each Items.Add, so Fila + 1 addresses the row that Add has
        ' just appended.
        Dim Fila As Integer

        ' Columnas holds a row index, not a column count. The totals mode and the matrix mode use
        ' it for the same last-row-plus-one addressing as Fila.
        Dim Columnas As Integer
        ' VerificarExportacion first holds the result of FnVerificacionDatoCorrecto, which decides
        ' whether the method runs at all.
        Dim VerificarExportacion As Boolean

        Centro = ""
        NombreSueldo = ""

        ' Totals are Decimal, so large totals still hold exact cents.
        Dim TotalCantidadCentro, TotalBrutoCentro, TotalAdicionalCentro, TotalDeduccionCentro, TotalNetoCentro, TotalInvisibleCentro As Decimal
        ' The TotalSueldo tier is reset only on a change of cost centre, so in the OpcionCentro
        ' modes it holds per-centre sums. In the concept detail by centre, only
        ' TotalCantidadTotalSueldo is used, and it sums Resultado.
        Dim TotalCantidadTotalSueldo, TotalBrutoTotalSueldo, TotalAdicionalTotalSueldo, TotalDeduccionTotalSueldo, TotalNetoTotalSueldo, TotalInvisibleTotalSueldo As Decimal
        ' The General tier is never reset inside a loop, so it holds sums over every row of the
        ' query. The totals mode and the centre totals mode print it in the closing "Totales
        ' generales :" row.
        Dim TotalCantidadGeneral, TotalBrutoGeneral, TotalAdicionalGeneral, TotalDeduccionGeneral, TotalNetoGeneral, TotalInvisibleGeneral As Decimal
        ' In the matrix mode, Resultado1 to Resultado6 are the column totals of the six concepts.
        ' In the concept detail modes they are the accumulators handed to the concept and closing
        ' helpers and printed in the closing rows. Of the Cantidad variables, only Cantidad5 is
        ' passed anywhere, in the centre detail mode.
        Dim TotalConceptoCantidad1, TotalConceptoResultado1, TotalConceptoCantidad2, TotalConceptoResultado2, TotalConceptoCantidad3, TotalConceptoResultado3, TotalConceptoCantidad4, TotalConceptoResultado4, TotalConceptoCantidad5, TotalConceptoResultado5, TotalConceptoCantidad6, TotalConceptoResultado6 As Decimal

        ' Every accumulator begins each click at zero, so no sum carries over from an earlier
        ' export.
        TotalCantidadCentro = 0
        TotalBrutoCentro = 0
        TotalAdicionalCentro = 0
        TotalDeduccionCentro = 0
        TotalNetoCentro = 0
        TotalInvisibleCentro = 0
        TotalCantidadTotalSueldo = 0
        TotalBrutoTotalSueldo = 0
        TotalAdicionalTotalSueldo = 0
        TotalDeduccionTotalSueldo = 0
        TotalNetoTotalSueldo = 0
        TotalInvisibleTotalSueldo = 0

        TotalCantidadGeneral = 0
        TotalBrutoGeneral = 0
        TotalAdicionalGeneral = 0
        TotalDeduccionGeneral = 0
        TotalNetoGeneral = 0
        TotalInvisibleGeneral = 0

        ' The concept accumulators are zeroed the same way. In the matrix mode, a concept whose
        ' query finds no row for any selected employee therefore totals 0.
        TotalConceptoResultado1 = 0
        TotalConceptoCantidad1 = 0
        TotalConceptoResultado2 = 0
        TotalConceptoCantidad2 = 0
        TotalConceptoResultado3 = 0
        TotalConceptoCantidad3 = 0
        TotalConceptoResultado4 = 0
        TotalConceptoCantidad4 = 0
        TotalConceptoResultado5 = 0
        TotalConceptoCantidad5 = 0
        TotalConceptoResultado6 = 0
        TotalConceptoCantidad6 = 0

        ' This check runs before the list is cleared or the cursor changed, so an early exit
        ' leaves both untouched.
        VerificarExportacion = FnVerificacionDatoCorrecto
        ' On a False result the progress bar also keeps its previous value, because it is reset
        ' only after this point.
        If VerificarExportacion = False Then
            Exit Sub
        End If

        ' The bar is reset here and later passed to FnExportarExcel, so each export starts its bar
        ' from zero.
        ProgressBar.Value = 0

        ' Rows from a previous export are dropped, since every branch only appends.
        TablaExportacion.Items.Clear()

        ' The wait cursor is set on the main form's instance, and is set back at the end of the
        ' method.
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' All these rows come from TTablaSueldo, and their names do not match their roles. In the
        ' totals mode, FilaEmpleado is the current row and FilaSueldo the look-ahead row. In the
        ' payroll detail mode, FilaSueldo is the current row. In the centre totals mode,
        ' FilaTotalCentro is current and FilaTotalSueldo is the look-ahead. FilaTotalSueldo also
        ' holds the single Resultado row read for CheckTotal.
        Dim FilaCentro As DataRow
        Dim FilaSueldo As DataRow
        Dim FilaEmpleado As DataRow
        Dim FilaTotalCentro As DataRow
        Dim FilaTotalSueldo As DataRow
        Dim FilaTotalGeneral As DataRow

        'Guardamos los resultados
        Dim NivelCantidadEmpleado As ArrayList
        ' These lists are created only in the matrix mode. The other modes leave them as Nothing
        ' and never touch them.
        Dim NivelBrutoEmpleado As ArrayList
        Dim NivelAdicionalEmpleado As ArrayList
        Dim NivelDeduccionEmpleado As ArrayList
        Dim NivelNetoEmpleado As ArrayList
        Dim NivelInvisibleEmpleado As ArrayList
        Dim NivelListaConcepto As ArrayList 'Todos los conceptos
        Dim NivelListaEmpleado As ArrayList

        ' Each FilaTablaConcepto holds Rows(0) of the query for one concept column. It is read
        ' again for every selected employee in that column's pass.
        Dim FilaTablaConcepto1 As DataRow
        Dim FilaTablaConcepto2 As DataRow
        Dim FilaTablaConcepto3 As DataRow
        Dim FilaTablaConcepto4 As DataRow
        Dim FilaTablaConcepto5 As DataRow
        Dim FilaTablaConcepto6 As DataRow

        Dim I As Short

        ' Every .Items call inside this block acts on TablaExportacion, the list whose rows
        ' FnExportarExcel receives at the end.
        With TablaExportacion
            ' There are three modes. OpcionTotal gives per-employee totals from Resultado. With
            ' OpcionTabla unchecked, concept detail from Parcial is grouped by payroll, cost
            ' centre or employee. Otherwise a matrix shows up to six concepts for the selected
            ' employees.
            If OpcionTotal.Checked = True Then
                '*************************************************************
                '*** Sentencia SQL
                '*************************************************************
                SubCondicionTabla(SQL)
                '*** Preparamos las sentencia que hay que ejecutar
                '*** Preparamos la tabla que mostrará las consultas
                On Error Resume Next
                ' SQL holds the fragment filled by SubCondicionTabla and is spliced directly after
                ' WHERE.
                Call SubAbrirTablaBDSueldo("SELECT * FROM Resultado WHERE " & SQL & " ORDER BY NombreSueldo, Legajo")

                ' When FunErrorADONET returns True, no rows are added and ExportarBien is set
                ' False. The export call at the end still runs.
                If FunErrorADONET() = False Then
                    '*************************************************************
                    .Items.Clear()
                    ' The grouping depends on the ORDER BY NombreSueldo above. NombreSueldo holds
                    ' the last payroll seen, and a header row opens whenever the current row
                    ' differs from it. The comparison uses the untrimmed value, while the header
                    ' shows it trimmed.
                    For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
                        ' Under the On Error Resume Next set above, any statement in this loop
                        ' that raises is skipped and the next one runs. A null amount, for
                        ' instance, makes FormatNumber raise. That cell is then not added, so the
                        ' later cells of the row shift one place left.
                        FilaEmpleado = TTablaSueldo.Rows(Ciclo)


                        If NombreSueldo <> FilaEmpleado.Item("NombreSueldo").ToString Then
                            NombreSueldo = FilaEmpleado.Item("NombreSueldo").ToString
                            ' SubImpresionLineaExcel is called on both sides of the header, so the
                            ' header row is framed by whatever that helper appends.
                            SubImpresionLineaExcel(TablaExportacion)
                            ' Items.Add appends at the end, so the new row's index is the old
                            ' Count, Columnas + 1. The second argument of Add is the image index.
                            ' Every row gets the item text plus seven sub-items, so all rows span
                            ' eight cells.
                            Columnas = .Items.Count - 1
                            ' The second argument is used only as the image index. The position of
                            ' the new row is always the end of the list.
                            .Items.Add("Liquidación de sueldo : ", Columnas)
                            .Items.Item(Columnas + 1).SubItems.Add(FilaEmpleado.Item("NombreSueldo").ToString.Trim)
                            .Items.Item(Columnas + 1).SubItems.Add("Total Bruto")
                            .Items.Item(Columnas + 1).SubItems.Add("Total Adicional")
                            .Items.Item(Columnas + 1).SubItems.Add("Total Deduccion")
                            .Items.Item(Columnas + 1).SubItems.Add("Total Neto")
                            .Items.Item(Columnas + 1).SubItems.Add("Total Invisible")
                            ' The eighth header cell is left empty, above the Historico cell of
                            ' the employee rows.
                            .Items.Item(Columnas + 1).SubItems.Add("")
                            SubImpresionLineaExcel(TablaExportacion)
                        End If
                        ' Example: with ten rows already in the list, Columnas becomes 9, and the
                        ' employee row is appended at index 10, which .Items.Item(Columnas + 1)
                        ' then fills.
                        Columnas = .Items.Count - 1
                        .Items.Add(FilaEmpleado.Item("Legajo").ToString, Columnas)
                        .Items.Item(Columnas + 1).SubItems.Add(FilaEmpleado.Item("Apellido").ToString.Trim)
                        ' Each amount is turned to text and back into a number by FormatNumber
                        ' with two decimals and the machine's regional separators, so 1234.5 shows
                        ' as 1234.50 plus any grouping.
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(FilaEmpleado.Item("Bruto").ToString, 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(FilaEmpleado.Item("Adicional").ToString, 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(FilaEmpleado.Item("Deduccion").ToString, 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(FilaEmpleado.Item("Neto").ToString, 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(FilaEmpleado.Item("Invisible").ToString, 2))
                        ' Historico is copied as raw text, not formatted, into the eighth cell.
                        .Items.Item(Columnas + 1).SubItems.Add(FilaEmpleado.Item("Historico").ToString)

                        'Totales por los empleados
                        '*********************************************************************
                        TotalCantidadCentro = TotalCantidadCentro + FilaEmpleado.Item("Bruto").ToString
                        ' Each accumulator sums the column that its totals row prints under.
                        ' TotalCantidad* sums Bruto, TotalBruto* sums Adicional, TotalAdicional*
                        ' sums Deduccion, TotalDeduccion* sums Neto and TotalNeto* sums Invisible.
                        ' Together they fill cells 2 to 6, under the "Total Bruto" to "Total
                        ' Invisible" headers.
                        TotalBrutoCentro = TotalBrutoCentro + FilaEmpleado.Item("Adicional").ToString
                        ' Example: a payroll has two employees whose Adicional values are 100 and
                        ' 50.25. TotalBrutoCentro reaches 150.25 and prints in the fourth cell of
                        ' the payroll totals row, under "Total Adicional".
                        TotalAdicionalCentro = TotalAdicionalCentro + FilaEmpleado.Item("Deduccion").ToString
                        TotalDeduccionCentro = TotalDeduccionCentro + FilaEmpleado.Item("Neto").ToString
                        TotalNetoCentro = TotalNetoCentro + FilaEmpleado.Item("Invisible").ToString

                        ' The General accumulators take the same values but are never reset in the
                        ' loop, so they add up every employee of every payroll in the export.
                        TotalCantidadGeneral = TotalCantidadGeneral + FilaEmpleado.Item("Bruto").ToString
                        TotalBrutoGeneral = TotalBrutoGeneral + FilaEmpleado.Item("Adicional").ToString
                        TotalAdicionalGeneral = TotalAdicionalGeneral + FilaEmpleado.Item("Deduccion").ToString
                        TotalDeduccionGeneral = TotalDeduccionGeneral + FilaEmpleado.Item("Neto").ToString
                        TotalNetoGeneral = TotalNetoGeneral + FilaEmpleado.Item("Invisible").ToString
                        '*********************************************************************


                        If (Ciclo + 1) > TTablaSueldo.Rows.Count - 1 Then
                            ' Example with three rows: at Ciclo = 2 the test 3 > 2 is true, so the
                            ' loop exits before Rows(3), which does not exist, is read.
                            Exit For
                        End If

                        ' The next row is read only to compare its payroll with the current one.
                        ' Its amounts are added on the next iteration, not here.
                        FilaSueldo = TTablaSueldo.Rows(Ciclo + 1)


                        ' A subtotal is written only when the next row starts another payroll, so
                        ' the rows of one payroll are closed together.
                        If NombreSueldo <> FilaSueldo.Item("NombreSueldo").ToString Then
                            ' The spacer goes before the totals row. The next payroll's header
                            ' then follows with its own SubImpresionLineaExcel.
                            SubImpresionEspacioExcel(TablaExportacion)
                            Columnas = .Items.Count - 1
                            .Items.Add("Totales del Sueldo :", Columnas)
                            ' The second cell is left empty so the five totals fall in the third
                            ' to seventh cells, under the headers written for the payroll.
                            .Items.Item(Columnas + 1).SubItems.Add("")
                            .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalCantidadCentro, 2))
                            .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalBrutoCentro, 2))
                            .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalAdicionalCentro, 2))
                            .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalDeduccionCentro, 2))
                            .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalNetoCentro, 2))
                            .Items.Item(Columnas + 1).SubItems.Add("")
                            'Iniciamos los acumuladores
                            TotalCantidadCentro = 0
                            ' Only the per-payroll tier is reset; the General tier keeps
                            ' accumulating across payrolls.
                            TotalBrutoCentro = 0
                            TotalAdicionalCentro = 0
                            TotalDeduccionCentro = 0
                            TotalNetoCentro = 0
                        End If
                    Next
                    ' This closes the last payroll, which the look-ahead never closes. With zero
                    ' rows the loop body never runs, yet this subtotal and the general total are
                    ' still written, with zero totals and no header.
                    SubImpresionEspacioExcel(TablaExportacion)
                    Columnas = .Items.Count - 1
                    .Items.Add("Totales del Sueldo :", Columnas)
                    .Items.Item(Columnas + 1).SubItems.Add("")
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalCantidadCentro, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalBrutoCentro, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalAdicionalCentro, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalDeduccionCentro, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalNetoCentro, 2))
                    .Items.Item(Columnas + 1).SubItems.Add("")
                    ' A spacer and then a line separate the last payroll's subtotal from the
                    ' general totals.
                    SubImpresionEspacioExcel(TablaExportacion)

                    SubImpresionLineaExcel(TablaExportacion)
                    Columnas = .Items.Count - 1
                    ' Example: payrolls whose Bruto sums are 3000 and 1500 give 4500 in the third
                    ' cell of this row.
                    .Items.Add("Totales generales :", Columnas)
                    .Items.Item(Columnas + 1).SubItems.Add("")
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalCantidadGeneral, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalBrutoGeneral, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalAdicionalGeneral, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalDeduccionGeneral, 2))
                    .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalNetoGeneral, 2))
                    .Items.Item(Columnas + 1).SubItems.Add("")
                Else
                    ' With ExportarBien False, the FnExportarExcel call at the end is skipped. The
                    ' list stays empty from the Clear at the top, and the cursor is still set
                    ' back.
                    ExportarBien = False
                End If
            ElseIf OpcionTabla.Checked = False Then
                '*************************************************************
                '*** Sentencia SQL
                '*************************************************************
                SubCondicionSueldoEmpleadoCentro(SQL)
                '*** Preparamos las sentencia que hay que ejecutar

                On Error Resume Next
                ' Only the query changes between the three groupings. After the query check, the
                ' same option buttons choose again which loop reads the rows.
                If OpcionSueldo.Checked Then
                    ' The same WHERE fragment is spliced into all four queries, so it may only use
                    ' column names that resolve in each of them. Each ORDER BY leads with the
                    ' level its option groups by.
                    Call SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE " & SQL & " ORDER BY NombreSueldo, Legajo, Orden")
                ElseIf OpcionCentro.Checked Then
                    ' CheckTotal selects Resultado, one row of totals per employee and payroll,
                    ' instead of the concept rows of Parcial. The CheckTotal branch further down
                    ' walks these rows.
                    If CheckTotal.Checked Then
                        ' INNER JOIN keeps only employees that have a Resultado row for that
                        ' payroll.
                        Call SubAbrirTablaBDSueldoB("SELECT  Resultado.NombreSueldo, Resultado.Legajo, Resultado.Nombre, Resultado.Apellido, Resultado.Bruto, Resultado.Adicional, Resultado.Deduccion, Resultado.Neto, Resultado.Invisible, Resultado.Historico, Empleado.CentroCosto FROM Empleado INNER JOIN Resultado ON (Empleado.Legajo = Resultado.Legajo) AND (Empleado.NombreSueldo = Resultado.NombreSueldo) WHERE " & SQL & " ORDER BY Empleado.CentroCosto, Resultado.NombreSueldo, Resultado.Legajo")
                    Else
                        ' LEFT JOIN keeps Empleado rows with no matching Parcial row. Their
                        ' Parcial columns come back null.
                        Call SubAbrirTablaBDSueldoB("SELECT Parcial.NombreSueldo, Parcial.Legajo, Parcial.Nombre, Parcial.Apellido, Parcial.Tipo, Parcial.Orden, Parcial.Concepto, Parcial.Multiplicador, Parcial.Resultado, Empleado.CentroCosto FROM Empleado LEFT JOIN Parcial ON (Empleado.Legajo = Parcial.Legajo) AND (Empleado.NombreSueldo = Parcial.NombreSueldo) WHERE " & SQL & " ORDER BY Empleado.CentroCosto, Parcial.Legajo, Parcial.NombreSueldo, Parcial.Orden")
                    End If
                Else
                    ' When neither OpcionSueldo nor OpcionCentro is checked, the export groups by
                    ' employee, so Legajo leads the ORDER BY.
                    Call SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE " & SQL & " ORDER BY Legajo, NombreSueldo, Orden")
                End If

                ' If the query check fails, no loop runs and ExportarBien is set False below,
                ' which skips the export.
                If FunErrorADONET() = False Then
                    '*************************************************************


                    If OpcionSueldo.Checked Then
                        ' Every row in this loop passes through all the header and closing
                        ' helpers, given the current keys and accumulators.
                        For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
                            FilaSueldo = TTablaSueldo.Rows(Ciclo)

                            ' Header calls go from outer to inner level, matching this query's
                            ' ORDER BY NombreSueldo, Legajo.
                            SubEncabezadoSueldoExcel(NombreSueldo)
                            SubEncabezadoEmpleadoExcel(VariableNombreBase, NombreSueldo)
                            ' The concept line is written after both headers, so each Parcial row
                            ' appears under its employee and payroll.
                            SubImpresionConceptoExcel(TotalConceptoResultado5, TotalConceptoResultado4, TotalConceptoResultado1, 0)

                            ' All three receive the same Resultado but close at different levels.
                            ' Resultado3 is printed in "Total del Empleado", Resultado2 in "Total
                            ' General sueldo" and Resultado6 in "Gran Total General". They pair
                            ' with 5, 4 and 1, which SubImpresionConceptoExcel receives.
                            TotalConceptoResultado3 = TotalConceptoResultado3 + FilaSueldo.Item("Resultado").ToString
                            TotalConceptoResultado2 = TotalConceptoResultado2 + FilaSueldo.Item("Resultado").ToString
                            TotalConceptoResultado6 = TotalConceptoResultado6 + FilaSueldo.Item("Resultado").ToString

                            ' Closing calls run in the reverse order, employee before payroll, so
                            ' an inner block is closed before its outer one.
                            SubUltimaLineaEmpleadoExcel(TotalConceptoResultado5, TotalConceptoResultado3, NombreSueldo, VariableNombreBase, TotalConceptoResultado4, TotalConceptoResultado2)
                            SubUltimaLineaSueldoExcel(TotalConceptoResultado4, TotalConceptoResultado2, NombreSueldo)
                        Next
                        ' After the loop the last employee, payroll and grand totals are written.
                        ' They use whatever the accumulators, VariableNombreBase and NombreSueldo
                        ' hold after the last row.
                        SubImpresionLineaExcel(TablaExportacion)
                        ' The last employee is closed with two rows. The first is a label row
                        ' naming the employee and the payroll. The second carries
                        ' TotalConceptoResultado5 and TotalConceptoResultado3 in the fourth and
                        ' fifth cells.
                        Fila = .Items.Count - 1
                        .Items.Add("Total del Empleado", Fila)
                        .Items.Item(Fila + 1).SubItems.Add(VariableNombreBase.Trim)
                        .Items.Item(Fila + 1).SubItems.Add("del sueldo")
                        .Items.Item(Fila + 1).SubItems.Add(NombreSueldo.Trim)
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        Fila = .Items.Count - 1
                        .Items.Add("", Fila)
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado5, 2))
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado3, 2))
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        ' With CheckTotal, the last employee's Resultado totals are looked up and
                        ' written below its closing rows.
                        If CheckTotal.Checked Then
                            'Datos del sueldo del empleado
                            SubAbrirTablaBDSueldo2("SELECT * FROM Resultado WHERE Legajo = " & VariableNombreBase.Substring(0, InStr(VariableNombreBase, "   ")) & " AND NombreSueldo = '" & Replace(NombreSueldo, "'", "''") & "'")
                            ' If the lookup returns no row, Rows(0) raises and Resume Next skips
                            ' this line. Every later FilaTotalSueldo.Item call then raises too and
                            ' is skipped, so the two rows keep only their labels, shifted left.
                            FilaTotalSueldo = TTablaSueldo2.Rows(0)
                            SubImpresionLineaExcel(TablaExportacion)
                            Fila = .Items.Count - 1
                            ' These amounts are the trimmed database text. They are not passed
                            ' through FormatNumber, so they lack the two-decimal format of the
                            ' other rows.
                            .Items.Add("Total Bruto :", Fila)
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Bruto").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("Total Adicional :")
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Adicional").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("Total Deducción :")
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Deduccion").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            Fila = .Items.Count - 1
                            ' The second row carries Neto and Invisible, so the five Resultado
                            ' totals take two rows of label and value pairs.
                            .Items.Add("Total Neto :", Fila)
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Neto").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("Total Invisible :")
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Invisible").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            SubImpresionLineaExcel(TablaExportacion)
                        End If
                        ' The payroll closing row prints TotalConceptoResultado4 and
                        ' TotalConceptoResultado2, the pair handed to SubUltimaLineaSueldoExcel in
                        ' the loop.
                        SubImpresionEspacioExcel(TablaExportacion)
                        Fila = .Items.Count - 1
                        .Items.Add("Total General sueldo", Fila)
                        .Items.Item(Fila + 1).SubItems.Add(NombreSueldo.Trim)
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado4, 2))
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado2, 2))
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        ' Two statements share this line: a spacer, then a separator line before
                        ' the grand total.
                        SubImpresionEspacioExcel(TablaExportacion) : SubImpresionLineaExcel(TablaExportacion)
                        Fila = .Items.Count - 1
                        ' The grand total pairs TotalConceptoResultado1, which
                        ' SubImpresionConceptoExcel receives, with TotalConceptoResultado6, which
                        ' every row adds to and which this method never resets after the start.
                        .Items.Add("Gran Total General", Fila)
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado1, 2))
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado6, 2))
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                    ElseIf OpcionCentro.Checked Then
                        ' There are three levels of totals. Total*Centro feeds each "Totales del
                        ' Sueldo" row, Total*TotalSueldo feeds each "Totales del C. de costos"
                        ' row, and Total*General runs over the whole export.
                        If CheckTotal.Checked Then
                            ' The loop expects rows sorted by centre, then payroll, then legajo,
                            ' the ORDER BY of the CheckTotal query above. It checks both keys
                            ' against the look-ahead row.
                            For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
                                FilaTotalCentro = TTablaSueldo.Rows(Ciclo)

                                ' A cost centre header is written before the payroll header, so
                                ' the sheet nests payrolls inside centres, as the ORDER BY
                                ' CentroCosto, NombreSueldo requires.
                                If Centro <> FilaTotalCentro.Item("CentroCosto").ToString Then
                                    Centro = FilaTotalCentro.Item("CentroCosto").ToString
                                    ' Clearing NombreSueldo on a centre change makes the next
                                    ' check open a payroll header for any non-empty payroll name.
                                    ' This happens even when the new centre's first payroll has
                                    ' the same name as the previous centre's last one.
                                    NombreSueldo = ""

                                    ' The line goes before the centre header, so each centre block
                                    ' starts with a separator.
                                    SubImpresionLineaExcel(TablaExportacion)
                                    'Titulo del centro de costo
                                    Fila = .Items.Count - 1
                                    .Items.Add("Centro de costos :", Fila)
                                    ' Centre and payroll names are written untrimmed here, unlike
                                    ' the payroll header of the totals mode.
                                    .Items.Item(Fila + 1).SubItems.Add(FilaTotalCentro.Item("CentroCosto").ToString)
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    SubImpresionEspacioExcel(TablaExportacion)
                                End If
                                If NombreSueldo <> FilaTotalCentro.Item("NombreSueldo").ToString Then
                                    NombreSueldo = FilaTotalCentro.Item("NombreSueldo").ToString
                                    SubImpresionLineaExcel(TablaExportacion)

                                    'Titulo de sueldo
                                    Fila = .Items.Count - 1
                                    .Items.Add("Liquidación de sueldo :", Fila)
                                    .Items.Item(Fila + 1).SubItems.Add(FilaTotalCentro.Item("NombreSueldo").ToString)
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    SubImpresionEspacioExcel(TablaExportacion)
                                End If
                                ' Each employee row has the same eight cells as in the totals
                                ' mode: legajo, surname, the five formatted amounts and Historico.
                                Fila = .Items.Count - 1
                                .Items.Add(FilaTotalCentro.Item("Legajo").ToString, Fila)

                                .Items.Item(Fila + 1).SubItems.Add(FilaTotalCentro.Item("Apellido").ToString)
                                .Items.Item(Fila + 1).SubItems.Add(FormatNumber(FilaTotalCentro.Item("Bruto").ToString, 2))
                                .Items.Item(Fila + 1).SubItems.Add(FormatNumber(FilaTotalCentro.Item("Adicional").ToString, 2))
                                .Items.Item(Fila + 1).SubItems.Add(FormatNumber(FilaTotalCentro.Item("Deduccion").ToString, 2))
                                .Items.Item(Fila + 1).SubItems.Add(FormatNumber(FilaTotalCentro.Item("Neto").ToString, 2))
                                .Items.Item(Fila + 1).SubItems.Add(FormatNumber(FilaTotalCentro.Item("Invisible").ToString, 2))
                                .Items.Item(Fila + 1).SubItems.Add(FilaTotalCentro.Item("Historico").ToString)

                                'Totales por los empleados
                                '*********************************************************************
                                TotalCantidadCentro = TotalCantidadCentro + FilaTotalCentro.Item("Bruto").ToString
                                TotalBrutoCentro = TotalBrutoCentro + FilaTotalCentro.Item("Adicional").ToString
                                TotalAdicionalCentro = TotalAdicionalCentro + FilaTotalCentro.Item("Deduccion").ToString
                                TotalDeduccionCentro = TotalDeduccionCentro + FilaTotalCentro.Item("Neto").ToString
                                TotalNetoCentro = TotalNetoCentro + FilaTotalCentro.Item("Invisible").ToString

                                ' The same five values feed three tiers at once: per payroll, per
                                ' centre and over the whole export.
                                TotalCantidadTotalSueldo = TotalCantidadTotalSueldo + FilaTotalCentro.Item("Bruto").ToString
                                TotalBrutoTotalSueldo = TotalBrutoTotalSueldo + FilaTotalCentro.Item("Adicional").ToString
                                TotalAdicionalTotalSueldo = TotalAdicionalTotalSueldo + FilaTotalCentro.Item("Deduccion").ToString
                                TotalDeduccionTotalSueldo = TotalDeduccionTotalSueldo + FilaTotalCentro.Item("Neto").ToString
                                TotalNetoTotalSueldo = TotalNetoTotalSueldo + FilaTotalCentro.Item("Invisible").ToString

                                TotalCantidadGeneral = TotalCantidadGeneral + FilaTotalCentro.Item("Bruto").ToString
                                TotalBrutoGeneral = TotalBrutoGeneral + FilaTotalCentro.Item("Adicional").ToString
                                TotalAdicionalGeneral = TotalAdicionalGeneral + FilaTotalCentro.Item("Deduccion").ToString
                                TotalDeduccionGeneral = TotalDeduccionGeneral + FilaTotalCentro.Item("Neto").ToString
                                TotalNetoGeneral = TotalNetoGeneral + FilaTotalCentro.Item("Invisible").ToString
                                '*********************************************************************


                                If (Ciclo + 1) > TTablaSueldo.Rows.Count - 1 Then
                                    ' The last row exits before the look-ahead, so the last
                                    ' payroll and the last centre are closed after the loop.
                                    Exit For
                                End If
                                ' FilaTotalSueldo is the next row here. Its two keys decide which
                                ' subtotals close after the current row.
                                FilaTotalSueldo = TTablaSueldo.Rows(Ciclo + 1)


                                ' The payroll subtotal is checked before the centre subtotal. A
                                ' change of centre therefore shows the inner total first.
                                If NombreSueldo <> FilaTotalSueldo.Item("NombreSueldo").ToString Or Centro <> FilaTotalSueldo.Item("CentroCosto").ToString Then
                                    ' Example: the current row is in centre A, payroll Enero, and
                                    ' the next row is in centre B, payroll Enero. The names match
                                    ' but the centres differ, so the Or still closes the payroll
                                    ' subtotal, and the centre subtotal follows below.
                                    SubImpresionEspacioExcel(TablaExportacion)

                                    Fila = .Items.Count - 1
                                    .Items.Add("Totales del Sueldo :", Fila)
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalCantidadCentro, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalBrutoCentro, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalAdicionalCentro, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalDeduccionCentro, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalNetoCentro, 2))
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    'Iniciamos los acumuladores
                                    TotalCantidadCentro = 0
                                    TotalBrutoCentro = 0
                                    TotalAdicionalCentro = 0
                                    TotalDeduccionCentro = 0
                                    TotalNetoCentro = 0
                                End If
                                ' Whenever this centre subtotal is written, a payroll subtotal is
                                ' written just above it, because the same centre change also
                                ' satisfies the Or before it.
                                If Centro <> FilaTotalSueldo.Item("CentroCosto").ToString Then
                                    SubImpresionEspacioExcel(TablaExportacion)
                                    Fila = .Items.Count - 1
                                    .Items.Add("Totales del C. de costos :", Fila)
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalCantidadTotalSueldo, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalBrutoTotalSueldo, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalAdicionalTotalSueldo, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalDeduccionTotalSueldo, 2))
                                    .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalNetoTotalSueldo, 2))
                                    .Items.Item(Fila + 1).SubItems.Add("")
                                    'Iniciamos los acumuladores
                                    TotalCantidadTotalSueldo = 0
                                    ' The centre tier is reset, so the next centre's subtotal
                                    ' starts at zero while the General tier keeps running.
                                    TotalBrutoTotalSueldo = 0
                                    TotalAdicionalTotalSueldo = 0
                                    TotalDeduccionTotalSueldo = 0
                                    TotalNetoTotalSueldo = 0
                                End If
                            Next
                            ' The last payroll and last centre are closed here, in the same
                            ' inner-to-outer order, followed by the general totals.
                            SubImpresionEspacioExcel(TablaExportacion)
                            Fila = .Items.Count - 1
                            .Items.Add("Totales del Sueldo :", Fila)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalCantidadCentro, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalBrutoCentro, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalAdicionalCentro, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalDeduccionCentro, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalNetoCentro, 2))
                            .Items.Item(Fila + 1).SubItems.Add("")
                            SubImpresionEspacioExcel(TablaExportacion)
                            ' After its last reset, the TotalSueldo tier holds only the last
                            ' centre's rows, which is what this closing centre row shows.
                            Fila = .Items.Count - 1
                            .Items.Add("Totales del C. de costos :", Fila)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalCantidadTotalSueldo, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalBrutoTotalSueldo, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalAdicionalTotalSueldo, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalDeduccionTotalSueldo, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalNetoTotalSueldo, 2))
                            .Items.Item(Fila + 1).SubItems.Add("")
                            SubImpresionEspacioExcel(TablaExportacion)
                            SubImpresionLineaExcel(TablaExportacion)
                            ' The general totals cover every row of the query, whatever its centre
                            ' or payroll.
                            Fila = .Items.Count - 1
                            .Items.Add("Totales generales :", Fila)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalCantidadGeneral, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalBrutoGeneral, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalAdicionalGeneral, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalDeduccionGeneral, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalNetoGeneral, 2))
                            .Items.Item(Fila + 1).SubItems.Add("")
                        Else
                            ' A row with a null Resultado makes each addition below raise. Resume
                            ' Next skips the addition, so that row adds nothing to any total.
                            For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
                                FilaTotalCentro = TTablaSueldo.Rows(Ciclo)

                                ' Headers here go centre, employee, payroll, matching ORDER BY
                                ' CentroCosto, Legajo, NombreSueldo. The closing calls below go
                                ' payroll, employee, centre.
                                SubEncabezadoCentroExcel(Centro)
                                SubEncabezadoEmpleadoExcel(VariableNombreBase, NombreSueldo)
                                SubEncabezadoSueldoExcel(NombreSueldo)
                                ' The concept line comes after the three headers, so each concept
                                ' sits under its centre, employee and payroll.
                                SubImpresionConceptoExcel(TotalConceptoResultado5, TotalConceptoResultado4, TotalConceptoResultado1, TotalConceptoCantidad5)

                                ' In this mode TotalCantidadTotalSueldo sums Resultado per cost
                                ' centre. It is printed next to TotalConceptoCantidad5 in "Total
                                ' General Centro de costo". Only this mode passes
                                ' TotalConceptoCantidad5 to SubImpresionConceptoExcel; the others
                                ' pass 0.
                                TotalCantidadTotalSueldo = TotalCantidadTotalSueldo + FilaTotalCentro.Item("Resultado").ToString

                                ' The same Resultado goes into three concept accumulators, each
                                ' printed by a different closing row after the loop: 3 for the
                                ' employee, 2 for the payroll and 6 for the grand total.
                                TotalConceptoResultado3 = TotalConceptoResultado3 + FilaTotalCentro.Item("Resultado").ToString
                                TotalConceptoResultado2 = TotalConceptoResultado2 + FilaTotalCentro.Item("Resultado").ToString
                                TotalConceptoResultado6 = TotalConceptoResultado6 + FilaTotalCentro.Item("Resultado").ToString

                                SubUltimaLineaSueldoExcel(TotalConceptoResultado4, TotalConceptoResultado2, NombreSueldo)
                                SubUltimaLineaEmpleadoExcel(TotalConceptoResultado5, TotalConceptoResultado3, NombreSueldo, VariableNombreBase, TotalConceptoResultado4, TotalConceptoResultado2)

                                ' The centre closing helper gets Cantidad5 and the per-centre
                                ' Resultado sum. That is the same pair printed in the final "Total
                                ' General Centro de costo" row.
                                SubUltimaLineaCentroExcel(TotalConceptoCantidad5, TotalCantidadTotalSueldo, Centro)
                            Next

                            ' After the loop, the last payroll, employee and centre are closed in
                            ' that order, inner to outer, and then the grand total follows.
                            SubImpresionEspacioExcel(TablaExportacion)
                            Fila = .Items.Count - 1
                            .Items.Add("Total General sueldo", Fila)
                            .Items.Item(Fila + 1).SubItems.Add(NombreSueldo.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado4, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado2, 2))
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            SubImpresionLineaExcel(TablaExportacion)
                            Fila = .Items.Count - 1
                            .Items.Add("Total del Empleado", Fila)
                            .Items.Item(Fila + 1).SubItems.Add(VariableNombreBase.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado5, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado3, 2))
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            SubImpresionEspacioExcel(TablaExportacion)
                            Fila = .Items.Count - 1
                            .Items.Add("Total General Centro de costo", Fila)
                            ' Centro is written untrimmed, while the payroll and employee names in
                            ' the rows above are trimmed.
                            .Items.Item(Fila + 1).SubItems.Add(Centro)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoCantidad5, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalCantidadTotalSueldo, 2))
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            SubImpresionEspacioExcel(TablaExportacion) : SubImpresionLineaExcel(TablaExportacion)
                            Fila = .Items.Count - 1
                            .Items.Add("Gran Total General", Fila)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado1, 2))
                            .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado6, 2))
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                        End If
                    Else
                        ' The employee grouping loop has the same steps as the payroll one. The
                        ' employee header comes first, and the payroll is closed before the
                        ' employee.
                        For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
                            FilaTotalGeneral = TTablaSueldo.Rows(Ciclo)

                            ' Here the employee comes before the payroll, matching ORDER BY
                            ' Legajo, NombreSueldo.
                            SubEncabezadoEmpleadoExcel(VariableNombreBase, NombreSueldo)
                            SubEncabezadoSueldoExcel(NombreSueldo)
                            SubImpresionConceptoExcel(TotalConceptoResultado5, TotalConceptoResultado4, TotalConceptoResultado1, 0)
                            TotalConceptoResultado3 = TotalConceptoResultado3 + FilaTotalGeneral.Item("Resultado").ToString
                            TotalConceptoResultado2 = TotalConceptoResultado2 + FilaTotalGeneral.Item("Resultado").ToString
                            TotalConceptoResultado6 = TotalConceptoResultado6 + FilaTotalGeneral.Item("Resultado").ToString
                            SubUltimaLineaSueldoExcel(TotalConceptoResultado4, TotalConceptoResultado2, NombreSueldo)
                            SubUltimaLineaEmpleadoExcel(TotalConceptoResultado5, TotalConceptoResultado3, NombreSueldo, VariableNombreBase, TotalConceptoResultado4, TotalConceptoResultado2)
                        Next

                        ' The closing rows after the loop keep the inner-to-outer order: the last
                        ' payroll, then the last employee.
                        SubImpresionEspacioExcel(TablaExportacion)
                        Fila = .Items.Count - 1
                        .Items.Add("Total General sueldo", Fila)
                        .Items.Item(Fila + 1).SubItems.Add(NombreSueldo.Trim)
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado4, 2))
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado2, 2))
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        SubImpresionLineaExcel(TablaExportacion)
                        Fila = .Items.Count - 1
                        .Items.Add("Total del Empleado", Fila)
                        .Items.Item(Fila + 1).SubItems.Add(VariableNombreBase.Trim)
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado5, 2))
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado3, 2))
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        ' With CheckTotal, the last employee's Resultado row is looked up the same
                        ' way as in the payroll grouping.
                        If CheckTotal.Checked Then
                            'Datos del sueldo del empleado
                            SubAbrirTablaBDSueldo2("SELECT * FROM Resultado WHERE Legajo = " & VariableNombreBase.Substring(0, InStr(VariableNombreBase, "   ")) & " AND NombreSueldo = '" & Replace(NombreSueldo, "'", "''") & "'")
                            ' If no Resultado row matches, this line and each FilaTotalSueldo read
                            ' below are skipped, leaving rows that hold only their labels.
                            FilaTotalSueldo = TTablaSueldo2.Rows(0)
                            SubImpresionLineaExcel(TablaExportacion)
                            Fila = .Items.Count - 1
                            .Items.Add("Total Bruto :", Fila)
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Bruto").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("Total Adicional :")
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Adicional").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("Total Deducción :")
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Deduccion").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            Fila = .Items.Count - 1
                            .Items.Add("Total Neto :", Fila)
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Neto").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("Total Invisible :")
                            .Items.Item(Fila + 1).SubItems.Add(FilaTotalSueldo.Item("Invisible").ToString.Trim)
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            .Items.Item(Fila + 1).SubItems.Add("")
                            SubImpresionLineaExcel(TablaExportacion)
                        End If
                        SubImpresionEspacioExcel(TablaExportacion) : SubImpresionLineaExcel(TablaExportacion)
                        Fila = .Items.Count - 1
                        .Items.Add("Gran Total General", Fila)
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado1, 2))
                        .Items.Item(Fila + 1).SubItems.Add(FormatNumber(TotalConceptoResultado6, 2))
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                        .Items.Item(Fila + 1).SubItems.Add("")
                    End If

                Else
                    ' As in the totals mode, a failed query skips FnExportarExcel and leaves the
                    ' list empty.
                    ExportarBien = False
                End If
            Else
                ' In the matrix mode there is one list per concept column. Concept 0 goes into
                ' NivelCantidadEmpleado, 1 into NivelBrutoEmpleado, 2 into NivelAdicionalEmpleado,
                ' 3 into NivelDeduccionEmpleado, 4 into NivelNetoEmpleado and 5 into
                ' NivelInvisibleEmpleado. Each list has one entry per selected employee, in
                ' ListaEmpleado order.
                NivelCantidadEmpleado = New ArrayList(ListaEmpleado.Items.Count)
                ' The capacity argument only presizes these lists; Add still grows them past it.
                NivelBrutoEmpleado = New ArrayList(ListaEmpleado.Items.Count)
                NivelAdicionalEmpleado = New ArrayList(ListaEmpleado.Items.Count)
                NivelDeduccionEmpleado = New ArrayList(ListaEmpleado.Items.Count)
                NivelNetoEmpleado = New ArrayList(ListaEmpleado.Items.Count)
                NivelInvisibleEmpleado = New ArrayList(ListaEmpleado.Items.Count)
                ' The padding loop below reads this capacity of 6, and the sheet shows six concept
                ' columns.
                NivelListaConcepto = New ArrayList(6)
                ' NivelListaEmpleado keeps the full item text of each selected employee. Only the
                ' row labels read it; the queries read ListaEmpleado directly.
                NivelListaEmpleado = New ArrayList(ListaEmpleado.Items.Count)


                ' Example: concepts A, B and C with only B selected. With OpcionSeleccionConcepto
                ' checked the list gets B; unchecked it gets A and C, in that order.
                For I = 0 To ListaConcepto.Items.Count - 1
                    ' With OpcionSeleccionConcepto checked the selected concepts are taken,
                    ' otherwise the unselected ones. Either way they follow ListaConcepto's order.
                    If (ListaConcepto.GetSelected(I) = True And OpcionSeleccionConcepto.Checked = True) Or (ListaConcepto.GetSelected(I) = False And OpcionSeleccionConcepto.Checked = False) Then
                        NivelListaConcepto.Add(VB6.GetItemString(ListaConcepto, I))
                    End If
                Next

                'Insertamos valores vacios para que tenga siempre 6
                For I = CShort(NivelListaConcepto.Count.ToString) To NivelListaConcepto.Capacity.ToString
                    NivelListaConcepto.Add("")
                Next

                ' Only selected employees are kept, in ListaEmpleado order. The six query passes
                ' and the output loop apply the same filter.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        NivelListaEmpleado.Add(VB6.GetItemString(ListaEmpleado, I))
                    End If
                Next

                ' From here each failing statement is skipped. The six passes below rely on this
                ' to turn a missing row into a "0".
                On Error Resume Next

                ' Six passes follow, one per concept column, each querying every selected employee
                ' and then reading TTablaSueldo's first row. With three employees selected, that
                ' is eighteen queries.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        ' The legajo is the item text before the first triple space, inserted
                        ' unquoted. For "123   Perez", InStr gives 4 and the text is "123 ".
                        ' Quotes in the payroll and concept names are doubled to stay inside their
                        ' SQL literals.
                        SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") _
                            & "' AND Legajo = " & VB6.GetItemString(ListaEmpleado, I).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, I), "   ")) _
                            & " AND Concepto = '" & Replace(NivelListaConcepto.Item(0), "'", "''") & "'")

                        FilaTablaConcepto1 = TTablaSueldo.Rows(0)
                        ' Rows(0) raises when the query returned no row, and Resume Next carries
                        ' execution on to this check. The employee then gets "0" and the column
                        ' total is left alone. Each selected employee adds exactly one entry to
                        ' each of the six lists, whichever branch runs. That keeps index Contador
                        ' aligned across all of them.
                        If Err.Number <> 0 Then
                            NivelCantidadEmpleado.Add("0")
                        Else
                            ' Resultado is kept as text in the list. FormatNumber turns it into a
                            ' two-decimal cell when the matrix rows are written.
                            NivelCantidadEmpleado.Add(FilaTablaConcepto1.Item("Resultado").ToString)
                            ' The text is converted to Decimal for the addition, so column 1's
                            ' total sums Resultado over the employees that had a row.
                            TotalConceptoResultado1 = TotalConceptoResultado1 + FilaTablaConcepto1.Item("Resultado").ToString
                        End If
                        ' Err keeps its number under Resume Next until cleared. Without this, one
                        ' missing row would make every later employee in the pass take the "0"
                        ' branch.
                        Err.Clear()

                    End If
                Next

                ' Each pass starts with Err cleared, so an error left from the previous pass
                ' cannot put its first employee into the "0" branch.
                Err.Clear()
                ' The second pass sends concept 1 into NivelBrutoEmpleado and
                ' TotalConceptoResultado2. The remaining passes follow the same pattern for
                ' concepts 2 to 5.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") _
                            & "' AND Legajo = " & VB6.GetItemString(ListaEmpleado, I).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, I), "   ")) _
                            & " AND Concepto = '" & Replace(NivelListaConcepto.Item(1), "'", "''") & "'")
                        FilaTablaConcepto2 = TTablaSueldo.Rows(0)
                        If Err.Number <> 0 Then
                            NivelBrutoEmpleado.Add("0")
                        Else
                            NivelBrutoEmpleado.Add(FilaTablaConcepto2.Item("Resultado").ToString)
                            TotalConceptoResultado2 = TotalConceptoResultado2 + FilaTablaConcepto2.Item("Resultado").ToString
                        End If
                        Err.Clear()

                    End If
                Next

                Err.Clear()
                ' Third pass: concept 2, NivelAdicionalEmpleado, TotalConceptoResultado3.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") _
                            & "' AND Legajo = " & VB6.GetItemString(ListaEmpleado, I).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, I), "   ")) _
                            & " AND Concepto = '" & Replace(NivelListaConcepto.Item(2), "'", "''") & "'")
                        FilaTablaConcepto3 = TTablaSueldo.Rows(0)
                        If Err.Number <> 0 Then
                            NivelAdicionalEmpleado.Add("0")
                        Else
                            NivelAdicionalEmpleado.Add(FilaTablaConcepto3.Item("Resultado").ToString)
                            TotalConceptoResultado3 = TotalConceptoResultado3 + FilaTablaConcepto3.Item("Resultado").ToString
                        End If
                        Err.Clear()

                    End If
                Next

                Err.Clear()
                ' Fourth pass: concept 3, NivelDeduccionEmpleado, TotalConceptoResultado4.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") _
                            & "' AND Legajo = " & VB6.GetItemString(ListaEmpleado, I).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, I), "   ")) _
                            & " AND Concepto = '" & Replace(NivelListaConcepto.Item(3), "'", "''") & "'")
                        FilaTablaConcepto4 = TTablaSueldo.Rows(0)
                        If Err.Number <> 0 Then
                            NivelDeduccionEmpleado.Add("0")
                        Else
                            NivelDeduccionEmpleado.Add(FilaTablaConcepto4.Item("Resultado").ToString)
                            TotalConceptoResultado4 = TotalConceptoResultado4 + FilaTablaConcepto4.Item("Resultado").ToString
                        End If
                        Err.Clear()

                    End If
                Next

                Err.Clear()
                ' Fifth pass: concept 4, NivelNetoEmpleado, TotalConceptoResultado5.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") _
                            & "' AND Legajo = " & VB6.GetItemString(ListaEmpleado, I).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, I), "   ")) _
                            & " AND Concepto = '" & Replace(NivelListaConcepto.Item(4), "'", "''") & "'")
                        FilaTablaConcepto5 = TTablaSueldo.Rows(0)
                        If Err.Number <> 0 Then
                            NivelNetoEmpleado.Add("0")
                        Else
                            NivelNetoEmpleado.Add(FilaTablaConcepto5.Item("Resultado").ToString)
                            TotalConceptoResultado5 = TotalConceptoResultado5 + FilaTablaConcepto5.Item("Resultado").ToString
                        End If
                        Err.Clear()

                    End If
                Next

                Err.Clear()
                ' Sixth pass: concept 5, NivelInvisibleEmpleado, TotalConceptoResultado6.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        SubAbrirTablaBDSueldo("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") _
                            & "' AND Legajo = " & VB6.GetItemString(ListaEmpleado, I).Substring(0, InStr(VB6.GetItemString(ListaEmpleado, I), "   ")) _
                            & " AND Concepto = '" & Replace(NivelListaConcepto.Item(5), "'", "''") & "'")
                        FilaTablaConcepto6 = TTablaSueldo.Rows(0)
                        If Err.Number <> 0 Then
                            NivelInvisibleEmpleado.Add("0")
                        Else
                            NivelInvisibleEmpleado.Add(FilaTablaConcepto6.Item("Resultado").ToString)
                            TotalConceptoResultado6 = TotalConceptoResultado6 + FilaTablaConcepto6.Item("Resultado").ToString
                        End If
                        Err.Clear()

                    End If
                Next

                ' From here runtime errors propagate again, so the matrix rows and labels below
                ' are not silently skipped.
                On Error GoTo 0

                '*************************************************************
                Columnas = .Items.Count - 1
                ' The matrix sheet opens with the payroll taken from ListaSueldo's text, the same
                ' text used in every concept query above.
                .Items.Add("Período de pago :", Columnas)
                .Items.Item(Columnas + 1).SubItems.Add(ListaSueldo.Text.Trim)
                .Items.Item(Columnas + 1).SubItems.Add("")
                .Items.Item(Columnas + 1).SubItems.Add("")
                .Items.Item(Columnas + 1).SubItems.Add("")
                .Items.Item(Columnas + 1).SubItems.Add("")
                .Items.Item(Columnas + 1).SubItems.Add("")
                .Items.Item(Columnas + 1).SubItems.Add("")
                SubImpresionEspacioExcel(TablaExportacion)
                SubImpresionLineaExcel(TablaExportacion)

                Columnas = .Items.Count - 1
                ' The concept names fill the second to seventh cells in NivelListaConcepto order,
                ' so each name sits above the values its pass collected. Padded slots show as
                ' empty headers.
                .Items.Add("Conceptos :", Columnas)
                .Items.Item(Columnas + 1).SubItems.Add(NivelListaConcepto.Item(0))
                .Items.Item(Columnas + 1).SubItems.Add(NivelListaConcepto.Item(1))
                .Items.Item(Columnas + 1).SubItems.Add(NivelListaConcepto.Item(2))
                .Items.Item(Columnas + 1).SubItems.Add(NivelListaConcepto.Item(3))
                .Items.Item(Columnas + 1).SubItems.Add(NivelListaConcepto.Item(4))
                .Items.Item(Columnas + 1).SubItems.Add(NivelListaConcepto.Item(5))
                .Items.Item(Columnas + 1).SubItems.Add("")

                SubImpresionLineaExcel(TablaExportacion)

                ' Contador walks NivelListaEmpleado and the six value lists in step. It advances
                ' only on selected items, the same filter and order used to fill them.
                Contador = 0

                ' Each selected employee gives one row: a label cut from its text, its six values
                ' in concept order, and an empty eighth cell.
                For I = 0 To ListaEmpleado.Items.Count - 1
                    If ListaEmpleado.GetSelected(I) Then
                        Columnas = .Items.Count - 1
                        ' For an item like "123   Perez  Juan", the inner InStr finds the triple
                        ' space at 4. The search for a double space starts at 6, past that triple
                        ' space, and finds 12. The label is therefore the first 12 characters,
                        ' "123   Perez ", with one trailing space. If no double space follows,
                        ' InStr returns 0 and the label is empty. Errors here propagate, because
                        ' On Error GoTo 0 ran above.
                        .Items.Add(NivelListaEmpleado.Item(Contador).ToString.Substring(0, InStr(InStr(NivelListaEmpleado.Item(Contador), "   ") + 2, NivelListaEmpleado.Item(Contador), "  ")), Columnas)
                        ' Each list has one entry per selected employee, so index Contador reads
                        ' the same employee in all six. A "0" entry prints as zero with two
                        ' decimals.
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(NivelCantidadEmpleado(Contador), 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(NivelBrutoEmpleado(Contador), 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(NivelAdicionalEmpleado(Contador), 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(NivelDeduccionEmpleado(Contador), 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(NivelNetoEmpleado(Contador), 2))
                        .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(NivelInvisibleEmpleado(Contador), 2))
                        .Items.Item(Columnas + 1).SubItems.Add("")
                        Contador = Contador + 1
                    End If
                Next

                SubImpresionLineaExcel(TablaExportacion)

                Columnas = .Items.Count - 1
                ' The totals row places each TotalConceptoResultado under the concept column whose
                ' pass summed it, from the second cell to the seventh.
                .Items.Add("Total de conceptos :", Columnas)
                .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalConceptoResultado1, 2))
                .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalConceptoResultado2, 2))
                .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalConceptoResultado3, 2))
                .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalConceptoResultado4, 2))
                .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalConceptoResultado5, 2))
                .Items.Item(Columnas + 1).SubItems.Add(FormatNumber(TotalConceptoResultado6, 2))
                .Items.Item(Columnas + 1).SubItems.Add("")

            End If
        End With

        ' FnExportarExcel runs in every mode, unless a query check failed. VerificarExportacion is
        ' reused to hold its result.
        If ExportarBien Then VerificarExportacion = FnExportarExcel(TablaExportacion, ProgressBar, 1)
        ' In the first two modes Resume Next is still active until here, so errors inside
        ' FnExportarExcel are skipped there.
        On Error GoTo 0
        ' In the matrix mode, On Error GoTo 0 is in force, so an error raised after it leaves the
        ' method before this line and the wait cursor stays. In the other two modes, Resume Next
        ' lets execution reach this line.
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
