' Handlers for a payroll settlement window. They delete a whole settlement across eight tables,
' delete one concept from an employee and recompute the totals, and switch a settlement between
' confirmed and open. They also fill the settlement list on load and hand control back to other
' windows on close. The SubAbrirTablaBDSueldo helpers fill the numbered TTablaSueldo/BDTablaSueldo
' pairs that the code then reads and saves. Handlers reuse those slots for different tables, so
' each one reopens what it needs before touching rows. Errors are trapped with On Error Resume
' Next and then checked through FunErrorADONET or Err.Number.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class ISueldos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the selection and asks for confirmation. It then loads every row of the selected
    ''' settlement from eight tables, deletes them all, clears the screens that depended on the
    ''' settlement and rebuilds the settlement list.
    ''' </summary>
    Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
        'El procedimiento elimina una Liquidación de sueldos de la base de datos

        If ListaSueldo.Text = "" Then
            MsgBox("Antes debe seleccionar una liquidación de sueldos.", 16)
            Exit Sub
        End If
        ' The model settlement is matched by its exact displayed name, so in evaluation or Demo
        ' state only that one entry is protected.
        If (Evaluacion = True Or EstadoPrograma = "Demo") And (ListaSueldo.Text = "1º ENERO 2006") Then
            MsgBox("Disculpe, en estado Demo, o prueba, no es posible eliminar la Liquidación de sueldos modelo.", 48)
            Exit Sub
        End If
        ' Style 292 is 256 + 32 + 4: Yes/No buttons, question icon, with No as the default button;
        ' a return of 7 means No.
        If MsgBox("¿Desea eliminar la Liquidación de sueldos " & StrConv(ListaSueldo.Text, 1) & " en forma permanente?", 292) = 7 Then
            Exit Sub
        End If

        LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
        On Error Resume Next
        ' Single quotes in the name are doubled so that a name such as O'Brien still forms a valid
        ' SQL literal. Each helper fills its own numbered table and adapter, which
        ' SubEliminarSueldo receives below.
        SubAbrirTablaBDSueldo("SELECT * FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo2("SELECT * FROM Descripcion WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'") '-----SIJP-----
        SubAbrirTablaBDSueldo3("SELECT * FROM Empleado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo4("SELECT * FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo5("SELECT * FROM Valores WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo6("SELECT * FROM Hijos WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo7("SELECT * FROM CampoSIJP WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        SubAbrirTablaBDSueldo8("SELECT * FROM EmpleadoCampo WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'") '-----SIJP-----
        ' One check covers all eight opens, because Resume Next lets every open run even after an
        ' earlier one fails.
        If FunErrorADONET() = True Then Exit Sub
        On Error GoTo 0

        SubEliminarSueldo(TTablaSueldo8, BDTablaSueldo8) '-----SIJP-----
        SubEliminarSueldo(TTablaSueldo4, BDTablaSueldo4)
        SubEliminarSueldo(TTablaSueldo, BDTablaSueldo)
        SubEliminarSueldo(TTablaSueldo6, BDTablaSueldo6)
        SubEliminarSueldo(TTablaSueldo3, BDTablaSueldo3)
        SubEliminarSueldo(TTablaSueldo5, BDTablaSueldo5)
        SubEliminarSueldo(TTablaSueldo7, BDTablaSueldo7) '-----SIJP-----
        SubEliminarSueldo(TTablaSueldo2, BDTablaSueldo2) '-----SIJP-----


        ' No settlement is active after the deletion, so every button that works on one is
        ' disabled and the employee and concept views are emptied.
        BotonEliminar.Enabled = False
        BotonRecibos.Enabled = False
        CheckPrevisualizar.Enabled = False
        Check2Recibos.Enabled = False
        BotonLibro.Enabled = False
        BotonCImpresionR.Enabled = False
        BotonHijoSueldo.Enabled = False
        BotonExportacionSIJP.Enabled = False
        TablaConcepto.Items.Clear()
        ListaEmpleado.Items.Clear()
        SubLimpiarTexto()

        ListaSueldo.Items.Clear()
        On Error Resume Next
        ' Uses the same order as the list built on load, by period date and then by name, so the
        ' list looks the same after a deletion.
        SubAbrirTablaBDSueldo2("SELECT * FROM Descripcion ORDER BY FechaPeriodoDerecho, NombreSueldo") '-----SIJP-----
        If FunErrorADONET() = True Then Exit Sub
        Dim FilaSueldo As DataRow
        For Ciclo = 0 To TTablaSueldo2.Rows.Count - 1 '-----SIJP-----
            FilaSueldo = TTablaSueldo2.Rows(Ciclo) '-----SIJP-----
            ListaSueldo.Items.Add(FilaSueldo.Item("NombreSueldo").ToString) '-----SIJP-----
        Next Ciclo
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = Cursors.Default
    End Sub
    
    ''' <summary>
    ''' Shows a hint in the first panel of the main window's status bar while the pointer is over
    ''' the button.
    ''' </summary>
    Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para eliminar el archivo de liquidación de sueldos activo en forma permanente"
    End Sub
   
    ''' <summary>
    ''' Subtracts the concept's result from the matching total in the employee's Resultado row and
    ''' recomputes Neto and its text in words. It then deletes the Parcial row, and the Valores row
    ''' for FHorario concepts. Finally it re-adds the settlement totals over all employees and runs
    ''' the calculation handler.
    ''' </summary>
    Private Sub BotonEliminarConcepto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminarConcepto.Click
        'Este procedimiento elimina un concepto para el empleado seleccionado en la página de Concepto

        Dim LiquidoBruto, LiquidoNeto, LiquidoAdicional, LiquidoDeduccion, LiquidoInvisible As Double
        Dim FilaEmpleado, FilaResultado As DataRow
        ' Its Value is passed to ValorNetoLetras and then stored in the Letra column.
        Dim EtiquetaTotal As New VB6.FixedLengthString(200)

        If ListaEmpleado.Text = "" Then
            MsgBox("Antes debe seleccionar un Empleado.", 16)
            Exit Sub
        End If
        If TablaConcepto.SelectedItems.Count = 0 Then
            MsgBox("Antes debe seleccionar un concepto.", 16)
            Exit Sub
        End If

        ' Here 6 means Yes, so the deletion runs only on an explicit Yes.
        If MsgBox("¿Desea eliminar el concepto " & StrConv(TablaConcepto.SelectedItems.Item(0).SubItems(1).Text, 1) & " del empleado " & StrConv(ListaEmpleado.Text, 1) & " de la liquidación de sueldos " & StrConv(ListaSueldo.Text, 1) & " en forma permanente?", 292) = 6 Then
            LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
            On Error Resume Next
            With TablaConcepto
                If .SelectedItems.Item(0).SubItems(2).Text = "FHorario" Then
                    ' Legajo is the text before the first space of the employee entry. For
                    ' example, "15 PEREZ" gives InStr 3 and Left returns "15 ", which goes into
                    ' the query unquoted as a number.
                    SubAbrirTablaBDSueldo("SELECT NombreSueldo, Legajo, Concepto, Valor, Multiplicador FROM Valores WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")) & " And Concepto = '" & Replace(.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "'")
                End If
                SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Concepto, Tipo, Resultado, Multiplicador, FormulaMulti, FormulaValor FROM Parcial WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")) & " And Concepto = '" & Replace(.SelectedItems.Item(0).SubItems(1).Text, "'", "''") & "'")
                SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto, Letra, Invisible, Historico FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "' AND Legajo = " & Microsoft.VisualBasic.Left(ListaEmpleado.Text, InStr(ListaEmpleado.Text, " ")))
                ' Rows(0) assumes each query matched a row for this settlement, employee and
                ' concept.
                FilaEmpleado = TTablaSueldo3.Rows(0)
                FilaResultado = TTablaSueldo2.Rows(0)
                If FunErrorADONET() = True Then Exit Sub
                ' Tipo picks the total to reduce: FH, FF and FM reduce Bruto, FA reduces
                ' Adicional, FD reduces Deduccion and FI reduces Invisible. Any other type leaves
                ' every total unchanged.
                Select Case FilaResultado.Item("Tipo").ToString
                    Case "FH", "FF", "FM"
                        ' CInt(x * 100) / 100 rounds to cents. For example, 1000 − 250.126 =
                        ' 749.874, times 100 is 74987.4, CInt gives 74987, and the result is
                        ' 749.87. The amount times 100 must fit CInt's Integer range.
                        FilaEmpleado.Item("Bruto") = CInt((CDbl(FilaEmpleado.Item("Bruto").ToString) - CDbl(FilaResultado.Item("Resultado").ToString)) * 100) / 100
                    Case "FA"
                        FilaEmpleado.Item("Adicional") = CInt((CDbl(FilaEmpleado.Item("Adicional").ToString) - CDbl(FilaResultado.Item("Resultado").ToString)) * 100) / 100
                    Case "FD"
                        FilaEmpleado.Item("Deduccion") = CInt((CDbl(FilaEmpleado.Item("Deduccion").ToString) - CDbl(FilaResultado.Item("Resultado").ToString)) * 100) / 100
                    Case "FI"
                        FilaEmpleado.Item("Invisible") = CInt((CDbl(FilaEmpleado.Item("Invisible").ToString) - CDbl(FilaResultado.Item("Resultado").ToString)) * 100) / 100
                End Select
                ' Neto is Bruto − Deduccion + Adicional, and Invisible is left out. For example,
                ' 749.87 − 100 + 50 = 699.87.
                FilaEmpleado.Item("Neto") = CInt((CDbl(FilaEmpleado.Item("Bruto").ToString) - CDbl(FilaEmpleado.Item("Deduccion").ToString) + CDbl(FilaEmpleado.Item("Adicional").ToString)) * 100) / 100
                IAConcepto.DefInstance.ValorNetoLetras(CSng(FilaEmpleado.Item("Neto").ToString), EtiquetaTotal.Value)
                FilaEmpleado.Item("Letra") = EtiquetaTotal.Value
                ' Resultado is saved before the Parcial and Valores rows are deleted. If a later
                ' step fails, the message is shown and the handler exits, but the saves already
                ' made stay in the database.
                BDTablaSueldo3.Update(TTablaSueldo3)
                TTablaSueldo3.AcceptChanges()
                If Err.Number <> 0 Then
                    MsgBox("El concepto no pudo ser eliminado. Error : " & Err.Description, 16)
                    LanbeRen.DefInstance.Cursor = Cursors.Default
                    On Error GoTo 0
                    Exit Sub
                End If
                FilaResultado.Delete()
                BDTablaSueldo2.Update(TTablaSueldo2)
                TTablaSueldo2.AcceptChanges()
                If Err.Number <> 0 Then
                    MsgBox("El concepto no pudo ser eliminado. Error : " & Err.Description, 16)
                    LanbeRen.DefInstance.Cursor = Cursors.Default
                    On Error GoTo 0
                    Exit Sub
                End If
                If .SelectedItems.Item(0).SubItems(2).Text = "FHorario" Then
                    Dim FValores As DataRow
                    FValores = TTablaSueldo.Rows(0)
                    FValores.Delete()
                    BDTablaSueldo.Update(TTablaSueldo)
                    TTablaSueldo.AcceptChanges()
                    If Err.Number <> 0 Then
                        MsgBox("El concepto no pudo ser eliminado. Error : " & Err.Description, 16)
                        LanbeRen.DefInstance.Cursor = Cursors.Default
                        On Error GoTo 0
                        Exit Sub
                    End If
                End If
                ' Shows the employee's updated figures from the row that was just saved.
                TextoBruto.Text = FilaEmpleado.Item("Bruto").ToString
                TextoAdicional.Text = FilaEmpleado.Item("Adicional").ToString
                TextoDeduccion.Text = FilaEmpleado.Item("Deduccion").ToString
                TextoNeto.Text = FilaEmpleado.Item("Neto").ToString
                TextoInvisible.Text = FilaEmpleado.Item("Invisible").ToString
                .SelectedItems.Item(0).Remove()
                ' Slot 3 is reopened for every employee of the settlement, not just the selected
                ' one, so the settlement totals below can be summed.
                SubAbrirTablaBDSueldo3("SELECT NombreSueldo, Legajo, Bruto, Adicional, Deduccion, Neto, Letra, Invisible, Historico FROM Resultado WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
                For Ciclo = 0 To TTablaSueldo3.Rows.Count - 1
                    FilaResultado = TTablaSueldo3.Rows(Ciclo)
                    LiquidoBruto = LiquidoBruto + CDbl(FilaResultado.Item("Bruto").ToString)
                    LiquidoAdicional = LiquidoAdicional + CDbl(FilaResultado.Item("Adicional").ToString)
                    LiquidoDeduccion = LiquidoDeduccion + CDbl(FilaResultado.Item("Deduccion").ToString)
                    LiquidoNeto = LiquidoNeto + CDbl(FilaResultado.Item("Neto").ToString)
                    LiquidoInvisible = LiquidoInvisible + CDbl(FilaResultado.Item("Invisible").ToString)
                Next Ciclo
                ' CLng rounds the settlement totals to cents over a wider range than the CInt used
                ' for one employee.
                TextoLiqBruto.Text = CLng(LiquidoBruto * 100) / 100
                TextoLiqAdicional.Text = CLng(LiquidoAdicional * 100) / 100
                TextoLiqDeduccion.Text = CLng(LiquidoDeduccion * 100) / 100
                TextoLiqNeto.Text = CLng(LiquidoNeto * 100) / 100
                TextoLiqInvisible.Text = CLng(LiquidoInvisible * 100) / 100
                ' This check catches any error since the last one, including errors in the reload
                ' and the sums. The calculation handler runs only when no error was raised.
                If Err.Number <> 0 Then
                    MsgBox("El concepto no pudo ser eliminado. Error : " & Err.Description, 16)
                Else
                    BotonCalculo_Click(Me.BotonCalculo, New System.EventArgs())
                End If
            End With
            LanbeRen.DefInstance.Cursor = Cursors.Default
            On Error GoTo 0
        End If
    End Sub
   
    ''' <summary>
    ''' The edit dialog opens modally, and only when both an employee and a concept are selected.
    ''' </summary>
    Private Sub BotonModificar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonModificar.Click
        'El procedimiento abre la ventana para modificar un concepto, según el empleado y la liquidación de sueldos activa

        If ListaEmpleado.Text = "" Or TablaConcepto.SelectedItems.Count = 0 Then
            MsgBox("Antes debe seleccionar un Empleado y/o concepto.", 16)
        Else
            IMFConcepto.DefInstance.ShowDialog()
        End If
    End Sub
    

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub
   
    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub
   
    ''' <summary>
    ''' Unchecking means reopening a confirmed settlement and requires a password. Checking means
    ''' confirming it and locks the editing buttons. In both cases the Confirmado column of the
    ''' settlement's Descripcion row is saved.
    ''' </summary>
    Private Sub CheckConfirmada_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckConfirmada.CheckStateChanged
        'Marca la liquidación de sueldos activa como confirmada,
        'es decir ya liquidada y que no puede ser modificada

        If CambioInterno = True Then Exit Sub
        If ListaSueldo.Text = "" Then
            MsgBox("Para confirmar una liquidación de sueldos, antes debe ser seleccionada.", 16)
            ' The handler sets CheckState itself to undo the user's click, and CambioInterno makes
            ' that nested CheckStateChanged call return at once.
            CambioInterno = True
            If CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            CambioInterno = False
            Exit Sub
        End If
        On Error Resume Next
        ' Slot 1 now holds the settlement's Descripcion row, the row whose Confirmado value is
        ' changed below.
        SubAbrirTablaBDSueldo("SELECT * FROM Descripcion WHERE NombreSueldo = '" & Replace(ListaSueldo.Text, "'", "''") & "'")
        If FunErrorADONET() = True Then Exit Sub
        If CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            ' IClave reports its result through ClaveAcceso.
            IClave.DefInstance.ShowDialog()
            If ClaveAcceso = False Then
                ' After a rejected password ClaveAcceso is set back to True, because the Activated
                ' handler closes this window whenever it is False. The box is also checked again,
                ' so the settlement stays confirmed.
                ClaveAcceso = True
                CambioInterno = True
                CheckConfirmada.CheckState = System.Windows.Forms.CheckState.Checked
                CambioInterno = False
                Exit Sub
            End If
            ' A reopened settlement can be edited again, so the adding, editing, deleting and
            ' calculation buttons come back.
            BotonAdicion.Enabled = True
            BotonModificar.Enabled = True
            BotonEliminarConcepto.Enabled = True
            BotonEliminar.Enabled = True
            BotonCalculo.Enabled = True
            BotonHijoSueldo.Enabled = True
            Dim FilaSueldo As DataRow
            FilaSueldo = TTablaSueldo.Rows(0)
            FilaSueldo.Item("Confirmado") = False
            If Err.Number <> 0 Then
                MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
                On Error GoTo 0
                Exit Sub
            End If
            BDTablaSueldo.Update(TTablaSueldo)
            TTablaSueldo.AcceptChanges()
            If Err.Number <> 0 Then MsgBox("Los datos no pueden registrarse.   Error : " & Err.Description, 16)
            On Error GoTo 0
            LanbeRen.DefInstance.Cursor = Cursors.Default

        Else
            ' Confirming needs no password; it only disables the same buttons that reopening
            ' enables.
            BotonAdicion.Enabled = False
            BotonModificar.Enabled = False
            BotonEliminarConcepto.Enabled = False
            BotonEliminar.Enabled = False
            BotonCalculo.Enabled = False
            BotonHijoSueldo.Enabled = False
            Dim FilaSueldo As DataRow
            FilaSueldo = TTablaSueldo.Rows(0)
            FilaSueldo.Item("Confirmado") = True
            If Err.Number <> 0 Then
                MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
            Else
                BDTablaSueldo.Update(TTablaSueldo)
                TTablaSueldo.AcceptChanges()
                If Err.Number <> 0 Then MsgBox("Los datos no pueden registrarse.   Error : " & Err.Description, 16)
            End If
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Every activation closes the window unless ClaveAcceso is True. CancelarOperacion lets
    ''' exactly one activation through and is reset as it is used.
    ''' </summary>
    Private Sub ISueldos_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If CancelarOperacion = True Then
            CancelarOperacion = False
            Exit Sub
        End If
        If ClaveAcceso = True Then Exit Sub
        Me.Close()
    End Sub
    Private Sub ISueldos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If ResolucionMinima = True Then
            WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            ' At 96 dpi, where 15 twips make one pixel, 8265 by 11610 twips is 551 by 774 pixels.
            Me.Height = VB6.TwipsToPixelsY(8265)
            Me.Width = VB6.TwipsToPixelsX(11610)
            Me.Top = VB6.TwipsToPixelsY(10)
        End If

        SubIconVentana(Me, "_In Box")
        SubIconSalir(Me.Image2)
        SubIconListado(Me.Image1)
        SubIconListado(Me.Image4)
        SubIconEliminar(Me.Image7)

        ' The column order sets the SubItem indexes: 1 is the concept name, read by the delete
        ' confirmation, and 2 is the type tested for FHorario.
        With Me.TablaConcepto
            .FullRowSelect = True
            With .Columns
                .Add("Orden", 65, HorizontalAlignment.Right)
                .Add("Concepto", 120, HorizontalAlignment.Left)
                .Add("Tipo", 90, HorizontalAlignment.Left)
                .Add("Unidad", 65, HorizontalAlignment.Right)
                .Add("Bruto", 65, HorizontalAlignment.Right)
                .Add("Adicional", 65, HorizontalAlignment.Right)
                .Add("Deducción", 65, HorizontalAlignment.Right)
                .Add("Invisible", 65, HorizontalAlignment.Right)
            End With
        End With
        On Error Resume Next
        SubAbrirTablaBDSueldo("SELECT NombreSueldo FROM Descripcion ORDER BY FechaPeriodoDerecho, NombreSueldo")
        If FunErrorADONET() = True Then Exit Sub
        Dim FilaSueldo As DataRow
        For Ciclo = 0 To TTablaSueldo.Rows.Count - 1
            FilaSueldo = TTablaSueldo.Rows(Ciclo)
            ListaSueldo.Items.Add(FilaSueldo.Item("NombreSueldo").ToString)
        Next Ciclo
        On Error GoTo 0
        ' When another window has named a settlement to open, it is selected here and the
        ' selection handler is run directly, so it loads as if the user had picked it.
        If GlbLiquidacionAbrir <> "" Then
            ListaSueldo.Text = GlbLiquidacionAbrir
            ListaSueldo_SelectedIndexChanged(Me.ListaSueldo, New System.EventArgs())
        End If
    End Sub
    
    Private Sub ISueldos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub
   
    ''' <summary>
    ''' Re-enables the second item of the main menu's second menu. Control returns to Maestro only
    ''' when no settlement was preset; otherwise GlbLiquidacionAbrir is cleared so that the next
    ''' opening starts with no selection.
    ''' </summary>
    Private Sub ISueldos_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        LanbeRen.DefInstance.MainMenu1.MenuItems.Item(1).MenuItems.Item(1).Enabled = True
        If MaestroVentana = True Then
            If GlbLiquidacionAbrir = "" Then
                Maestro.DefInstance.Activate()
            Else
                GlbLiquidacionAbrir = ""
            End If
        End If
    End Sub
End Class
