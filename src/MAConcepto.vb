' Lets the user review and edit the concept rows that link each employee to a payroll concept in
' SEmpleadosConceptos, shown in the TablaConcepto list view inside the LanbeRen MDI window. Each
' activation reloads that list, matching every row by Legajo against SEmpleados, and refills the
' macro-modification combo from SConceptos. Selecting a row copies its columns into the edit
' boxes, and BotonRegistrar_Click writes them back to the one matching row and mirrors them into
' the list item. The macro modification applies the values in the *Cambiar controls to every row
' of one concept and category, while BotonEliminar removes the selected links and reloads.
' BotonListado builds one text in InformacionImpresion that PrintDocumento_PrintPage pages
' through, and DatosNoGuardados, set by edits, lets the closing handler offer a last save.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing

''' <summary>
''' MDI child form for the employee–concept links; a single default instance is kept in
''' m_vb6FormDefInstance so other forms can reach it through DefInstance.
''' </summary>
Friend Class MAConcepto
    Inherits System.Windows.Forms.Form

    'dimensiona variable para almacenar datos si fueron o no guardados
    Dim DatosNoGuardados As Boolean

    'indica que se están cargando los datos del concepto seleccionado
    Dim CargandoSeleccion As Boolean

    ''' <summary>
    ''' Built in full by BotonListado_Click before the preview opens, then read in slices by
    ''' PrintDocumento_PrintPage, which keeps its own static offset into this text.
    ''' </summary>
    Dim InformacionImpresion As String  'dimensiona variable que almacenará la información a imprimir

    ''' <summary>
    ''' Comparer for TablaConcepto; MAConcepto_Activated detaches it during a reload and attaches it
    ''' again, and TablaConcepto_ColumnClick changes its column, order and data type.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Creating an instance registers it as the default when none exists, builds the controls,
    ''' hooks the sorter and shows the form inside LanbeRen, so constructing it also displays it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' An instance becomes the default either when DefInstance itself is creating it (the flag
        ' is set) or when this form type declares the assembly's entry point; any other instance
        ' does not replace the default.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Failures while reading the entry point are swallowed, which leaves the default
                ' unset.
                Try
                    'Para el formulario de inicio, la primera instancia creada es la instancia predeterminada.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' The sorter must exist before the list is filled, because the column click handler and
        ' the reload in MAConcepto_Activated both use it.
        lvwColumnSorter = New ListViewColumnSorter
        TablaConcepto.ListViewItemSorter = lvwColumnSorter
        ' LanbeRen's default instance is shown as well, since a child form can only appear inside
        ' a visible MDI parent.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

#Region "Soporte de actualización "
    ''' <summary>
    ''' Default instance returned by DefInstance; recreated when missing or disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As MAConcepto
    ''' <summary>
    ''' True only while the DefInstance getter runs the constructor, telling New to register itself
    ''' as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As MAConcepto
        Get
            ' A closed form is disposed, so asking for DefInstance after closing builds and shows
            ' a fresh form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                ' The constructor stores itself in m_vb6FormDefInstance because the flag is set,
                ' so the assignment here stores the same object again.
                m_vb6FormDefInstance = New MAConcepto()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MAConcepto)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    'desenlaza del empleado el/los concepto/s seleccionados en la lista
    Private Sub BotonEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEliminar.Click
        ' An empty TextoValor means the edit boxes were never filled from a row, so it is treated
        ' the same as having no selection.
        If TextoValor.Text = "" Or TablaConcepto.SelectedItems.Count = 0 Then
            MsgBox("Antes debe seleccionar un concepto.", MsgBoxStyle.Critical)
        Else
            Dim CicloSeleccion As Integer
            Dim UnaTabla As System.Data.DataRow
            With TablaConcepto
                ' The confirmation names only the first selected item (Legajo and name), even when
                ' several rows are selected and all are deleted.
                If MsgBox("¿Desea desenlazar el/los concepto/s del empleado inicial " & StrConv(.SelectedItems(0).SubItems(0).Text & " " & .SelectedItems(0).SubItems(1).Text, VbStrConv.UpperCase) & " en forma permanente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    ' Errors do not stop the loop; each is read through Err after the step that
                    ' may fail.
                    On Error Resume Next
                    For CicloSeleccion = 0 To .SelectedItems.Count - 1
                        ' Clearing Err at the start of each pass keeps an error from an earlier
                        ' item from being reported against this one.
                        Err.Clear()
                        ' Quotes in the concept name are doubled so the SQL literal stays closed;
                        ' Legajo goes through Val, so a non-numeric cell becomes 0 and matches no
                        ' row.
                        SubAbrirTablaBD("SELECT Legajo, Concepto FROM SEmpleadosConceptos WHERE Concepto = '" & Replace(.SelectedItems(CicloSeleccion).SubItems(3).Text, "'", "''") & "' AND Legajo = " & Val(.SelectedItems(CicloSeleccion).SubItems(0).Text))
                        If Not FunErrorADONET() Then
                            ' When no row matches, Rows(0) raises; under On Error Resume Next this
                            ' only sets Err, which the next test reports as a concept that does
                            ' not exist.
                            UnaTabla = TTabla.Rows(0)
                            If Err.Number Then
                                MsgBox("No es posible desenlazar el concepto " & UCase(.SelectedItems(CicloSeleccion).SubItems(3).Text) & "   ya que no existe.", MsgBoxStyle.Critical)
                            Else
                                ' The row is marked deleted, the delete is written back through
                                ' BDTabla.Update, and AcceptChanges then clears the pending state
                                ' in TTabla.
                                UnaTabla.Delete()
                                BDTabla.Update(TTabla)
                                TTabla.AcceptChanges()
                                If Err.Number Then
                                    MsgBox("No es posible desenlazar el concepto " & UCase(.SelectedItems(CicloSeleccion).SubItems(3).Text) & "   Error : " & Err.Description, MsgBoxStyle.Critical)
                                End If
                            End If
                        End If
                    Next
                    ' The list is rebuilt through the activation handler so deleted links
                    ' disappear; if CancelarOperacion is set at this point, that handler only
                    ' clears it and the list is not reloaded.
                    MAConcepto_Activated(Nothing, Nothing)
                    On Error GoTo 0
                    LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                End If
            End With
        End If
    End Sub

    'informa cuando el puntero del mouse se sitúa sobre el botón
    Private Sub BotonEliminar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEliminar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Panel 0 of the parent's status bar is shared by all the MouseMove handlers;
        ' MAConcepto_MouseMove clears it again when the pointer is over the form.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para eliminar un Concepto de liquidación"
    End Sub

    'edita la ecuación correspondiente al botón presionado
    Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click
        ' Button index chooses the text box to edit: 0 TextoMultiCambiar, 1 TextoValorCambiar
        ' (macro modification), 2 TextoMulti, 3 TextoValor (selected row).
        Dim Index As Short = BotonFormula.GetIndex(eventSender)
        ' Cancelar is reset before the edit so a value left from an earlier edit cannot block the
        ' save below.
        Cancelar = False
        With EFormula.DefInstance
            Select Case Index
                Case 0
                    .TextoExpresionFormula.Text = TextoMultiCambiar.Text
                    SubLlamarEFormula(TextoMultiCambiar)
                Case 1
                    .TextoExpresionFormula.Text = TextoValorCambiar.Text
                    SubLlamarEFormula(TextoValorCambiar)
                Case 2, 3
                    If Index = 2 Then
                        .TextoExpresionFormula.Text = TextoMulti.Text
                        SubLlamarEFormula(TextoMulti)
                    Else
                        .TextoExpresionFormula.Text = TextoValor.Text
                        SubLlamarEFormula(TextoValor)
                    End If
                    ' Only edits of the selected row (buttons 2 and 3) are saved at once; the
                    ' macro fields wait for BotonMacroModificar.
                    If Not Cancelar Then BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
            End Select
        End With
    End Sub

    'informa cuando el puntero del mouse se sitúa sobre el botón
    Private Sub BotonFormula_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonFormula.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = BotonFormula.GetIndex(eventSender)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para editar la ecuación seleccionada"
    End Sub

    'arma el texto del listado de conceptos por empleado y lo previsualiza
    Private Sub BotonListado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonListado.Click
        ' The wait cursor is reset by PrintDocumento_PrintPage after the last page is printed.
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        On Error Resume Next
        ' Rows are read in Legajo order, which the grouping loops below rely on.
        SubAbrirTablaBD("SELECT * FROM SEmpleadosConceptos ORDER BY Legajo")
        If FunErrorADONET() Then Exit Sub
        InformacionImpresion = ""
        Dim LegajoActual As Integer
        Dim Registro As Integer = 0
        Dim Previsualizacion As System.Windows.Forms.PrintPreviewDialog
        Dim UnaTabla As System.Data.DataRow
        Dim OtraTabla As System.Data.DataRow
        Dim ConceptoTabla As System.Data.DataRow
        ' Registro is shared by both loops: the inner loop consumes every row of one Legajo and
        ' leaves Registro on the first row of the next one, so the outer loop never advances it
        ' itself.
        Do While Registro <= TTabla.Rows.Count - 1
            UnaTabla = TTabla.Rows(Registro)
            ' One SEmpleados lookup per employee group supplies the name and category for the
            ' group header.
            SubAbrirTablaBD2("SELECT Legajo, Apellido, Nombre, Categoria FROM SEmpleados WHERE Legajo = " & UnaTabla.Item("Legajo").ToString & " ORDER BY Legajo")
            OtraTabla = TTabla2.Rows(0)
            If FunErrorADONET() Then Exit Sub
            InformacionImpresion = InformacionImpresion & " ____________________________________________________________________________________________________________" & vbCrLf & vbTab
            InformacionImpresion = InformacionImpresion & "Legajo : " & UnaTabla.Item("Legajo").ToString & "  Nombre : " & Trim(OtraTabla.Item("Apellido").ToString) & " " & Trim(OtraTabla.Item("Nombre").ToString) & "  Categoría : " & OtraTabla.Item("Categoria").ToString & vbCrLf & vbTab
            InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
            ' LegajoActual marks the group; for rows with Legajo 5, 5, 8 the inner loop writes two
            ' concepts under the header for 5, stops at the third row, and the outer loop starts
            ' the group for 8.
            LegajoActual = CInt(UnaTabla.Item("Legajo").ToString)
            Do While Registro <= TTabla.Rows.Count - 1
                ConceptoTabla = TTabla.Rows(Registro)
                ' The first row of a group always matches, so each pass of the outer loop consumes
                ' at least one row and the loops always end.
                If CDbl(ConceptoTabla.Item("Legajo").ToString) <> LegajoActual Then Exit Do
                InformacionImpresion = InformacionImpresion & "Concepto : " & ConceptoTabla.Item("Concepto").ToString & "  Tipo : " & ConceptoTabla.Item("Tipo").ToString & "    Orden : " & ConceptoTabla.Item("Orden").ToString & "  Desactivado : " & ConceptoTabla.Item("Desactivado").ToString & "  Alternativo : " & ConceptoTabla.Item("Alternativo").ToString & vbCrLf & vbTab
                ' The multiplier line is written only for FM rows, the type shown as FMHorario in
                ' the list.
                If ConceptoTabla.Item("Tipo").ToString = "FM" Then
                    InformacionImpresion = InformacionImpresion & "Multiplicador : " & ConceptoTabla.Item("Multiplicador").ToString & vbCrLf & vbTab
                End If
                InformacionImpresion = InformacionImpresion & "Valor : " & ConceptoTabla.Item("Valor").ToString & vbCrLf & vbTab
                InformacionImpresion = InformacionImpresion & vbCrLf & vbTab
                ' Each concept row adds four lines: the main line, an optional multiplier line,
                ' the value line and a blank line.
                Registro = Registro + 1
            Loop
        Loop
        On Error GoTo 0
        ' The preview dialog drives PrintDocumento, which raises PrintPage once per page over
        ' InformacionImpresion.
        Previsualizacion = New System.Windows.Forms.PrintPreviewDialog
        Previsualizacion.Document = PrintDocumento
        Previsualizacion.ShowDialog()
        ' The StandardPrintController is set only after the preview dialog has closed, so it
        ' applies to later printing through PrintDocumento.
        Previsualizacion.Document.PrintController = New System.Drawing.Printing.StandardPrintController
    End Sub

    'informa cuando el puntero del mouse se sitúa sobre el botón
    Private Sub BotonListado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonListado.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para visualizar los listados definidos"
    End Sub

    'modifica en todos los empleados el concepto y la categoría seleccionados
    Private Sub BotonMacroModificar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonMacroModificar.Click
        ' Both a concept and a value are required; the category may be empty.
        If TextoValorCambiar.Text = "" Or CombinadaCambioConcepto.Text = "" Then
            MsgBox("Antes debe seleccionar un concepto.", MsgBoxStyle.Critical)
        Else
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
            On Error Resume Next
            Dim Fila As Integer
            Dim HuboError As Boolean
            Dim UnaTabla As System.Data.DataRow
            ' With no category chosen, the rows stored under the category 'Sin Categoría' are the
            ' ones changed.
            If CombinadaCambioCategoria.Text = "" Then
                ' Combo entries look like "Tipo:Concepto"; the Right/InStr pair keeps what follows
                ' the first colon, e.g. "FFijo:Prima" has length 11 and the colon at 6, so the
                ' last 5 characters give "Prima".
                SubAbrirTablaBD("SELECT Legajo, Concepto, Categoria, Multiplicador, Valor, Alternativo, Desactivado FROM SEmpleadosConceptos WHERE Concepto = '" & Replace(Strings.Right(CombinadaCambioConcepto.Text, Len(CombinadaCambioConcepto.Text) - InStr(CombinadaCambioConcepto.Text, ":")), "'", "''") & "' And Categoria = 'Sin Categoría'")
            Else
                SubAbrirTablaBD("SELECT Legajo, Concepto, Categoria, Multiplicador, Valor, Alternativo, Desactivado FROM SEmpleadosConceptos WHERE Concepto = '" & Replace(Strings.Right(CombinadaCambioConcepto.Text, Len(CombinadaCambioConcepto.Text) - InStr(CombinadaCambioConcepto.Text, ":")), "'", "''") & "' And Categoria = '" & Replace(CombinadaCambioCategoria.Text, "'", "''") & "'")
            End If
            If FunErrorADONET() Then Exit Sub
            If TTabla.Rows.Count <= 0 Then
                MsgBox("No existen registros para modificar.", MsgBoxStyle.Critical)
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                On Error GoTo 0
                Exit Sub
            End If
            ' Each row is assigned, checked and saved on its own, so one bad row is rolled back
            ' without losing the rows saved before it.
            For Ciclo = 0 To TTabla.Rows.Count - 1
                ' Err is cleared per row so a failed assignment on an earlier row is not reported
                ' again.
                Err.Clear()
                UnaTabla = TTabla.Rows(Ciclo)
                ' The multiplier is written only when it is both non-empty and ticked for change;
                ' the value only needs its check box.
                If TextoMultiCambiar.Text <> "" And CheckModificarMulti.CheckState = System.Windows.Forms.CheckState.Checked Then
                    UnaTabla.Item("Multiplicador") = TextoMultiCambiar.Text
                End If
                If CheckModificarValor.CheckState = System.Windows.Forms.CheckState.Checked Then
                    UnaTabla.Item("Valor") = TextoValorCambiar.Text
                End If
                ' Desactivado and Alternativo are always overwritten with the check box state
                ' (Checked is 1, Unchecked is 0), whether or not the other check boxes are ticked.
                UnaTabla.Item("Desactivado") = CheckDesactivadoCambiar.CheckState
                UnaTabla.Item("Alternativo") = CheckAlternativoCambiar.CheckState
                ' A failed assignment, such as a value the column cannot take, undoes this row's
                ' changes and flags HuboError, which suppresses the final success message.
                If Err.Number Then
                    MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
                    ' Rejecting this row's changes leaves TTabla with nothing pending, so the next
                    ' row's Update writes only that row.
                    UnaTabla.RejectChanges()
                    HuboError = True
                Else
                    ' Update writes every pending change in TTabla, but earlier rows were already
                    ' accepted or rejected, so only the current row is sent.
                    BDTabla.Update(TTabla)
                    TTabla.AcceptChanges()
                    If Err.Number Then
                        MsgBox("Los datos no pueden ser modificados.   Error : " & Err.Description, MsgBoxStyle.Critical)
                        ' A failed write ends the whole run; rows written before it stay changed
                        ' and the list items for them keep their updated text.
                        On Error GoTo 0
                        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                    ' The list is scanned from the top for the item with the same Legajo and
                    ' concept; the loop has no upper bound, so each updated row is expected to be
                    ' present in TablaConcepto, which was loaded from the same table.
                    Fila = 0
                    With TablaConcepto
                        Do
                            ' Legajo is compared through Val on both sides, so differences in text
                            ' format such as leading spaces do not matter, while the concept name
                            ' must match exactly.
                            If Val(.Items(Fila).SubItems(0).Text) = Val(UnaTabla.Item("Legajo").ToString) And .Items(Fila).SubItems(3).Text = UnaTabla.Item("Concepto").ToString Then
                                If TextoMultiCambiar.Text <> "" And CheckModificarMulti.CheckState = System.Windows.Forms.CheckState.Checked Then
                                    .Items(Fila).SubItems(5).Text = TextoMultiCambiar.Text
                                End If
                                If CheckModificarValor.CheckState = System.Windows.Forms.CheckState.Checked Then
                                    .Items(Fila).SubItems(6).Text = TextoValorCambiar.Text
                                End If
                                If CheckAlternativoCambiar.CheckState = System.Windows.Forms.CheckState.Checked Then
                                    .Items(Fila).SubItems(7).Text = "Sí"
                                Else
                                    .Items(Fila).SubItems(7).Text = "No"
                                End If
                                If CheckDesactivadoCambiar.CheckState = System.Windows.Forms.CheckState.Checked Then
                                    .Items(Fila).SubItems(8).Text = "Sí"
                                Else
                                    .Items(Fila).SubItems(8).Text = "No"
                                End If
                                Exit Do
                            End If
                            Fila = Fila + 1
                        Loop
                    End With
                End If
            Next
            ' Refreshing from the selected item copies any changed values into the edit boxes of
            ' the single-row editor.
            TablaConcepto_SelectedIndexChanged(TablaConcepto, New System.EventArgs())
            ' After a completed For loop Ciclo equals Rows.Count, so the success message needs
            ' every row to be processed and none to be rejected.
            If Ciclo > TTabla.Rows.Count - 1 And Not HuboError Then
                MsgBox("La Macro-Modificación ha sido finalizada con éxito.", MsgBoxStyle.Information)
            End If
            On Error GoTo 0
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    'informa cuando el puntero del mouse se sitúa sobre el botón
    Private Sub BotonMacroModificar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonMacroModificar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para ejecutar la macro modificación"
    End Sub

    'registra los cambios del concepto activo
    Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
        ' Called directly by the check boxes, the formula buttons, a right click on the list, the
        ' Insert key in TextoOrden and the closing handler, in addition to the button itself.
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        On Error Resume Next
        Dim UnaTabla As System.Data.DataRow
        ' Legajo is cut from TextoEmpleado, filled as "Legajo Name": the first space from position
        ' 2 on ends it, e.g. "123 Perez Juan" gives "123 " and Val gives 123.
        SubAbrirTablaBD("SELECT * FROM SEmpleadosConceptos WHERE Legajo = " & Val(Strings.Left(TextoEmpleado.Text, InStr(2, TextoEmpleado.Text, " "))) & " And Concepto = '" & Replace(TextoConcepto.Text, "'", "''") & "'")
        UnaTabla = TTabla.Rows(0)
        If FunErrorADONET() Then Exit Sub
        ' Assignments may fail on text the column cannot hold; Err is checked once after all of
        ' them, so any failure blocks the whole save.
        UnaTabla.Item("Orden") = TextoOrden.Text
        UnaTabla.Item("Valor") = TextoValor.Text
        ' EtiquetaMulti is enabled only for FMHorario rows, so the multiplier is written only for
        ' those.
        If EtiquetaMulti.Enabled Then
            UnaTabla.Item("Multiplicador") = TextoMulti.Text
        End If
        If CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked Then
            UnaTabla.Item("Alternativo") = True
        Else
            UnaTabla.Item("Alternativo") = False
        End If
        If CheckDesactivado.CheckState = System.Windows.Forms.CheckState.Checked Then
            UnaTabla.Item("Desactivado") = True
        Else
            UnaTabla.Item("Desactivado") = False
        End If
        ' On a bad value nothing is written, the list keeps its old text and DatosNoGuardados
        ' stays set.
        If Err.Number Then
            MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Critical)
        Else
            ' The row is written back through BDTabla.Update, then AcceptChanges clears its
            ' pending state.
            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()
            If Err.Number Then
                MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
            Else
                ' After a successful write the selected list item is updated to match, so the list
                ' stays in step without a reload.
                With TablaConcepto
                    .SelectedItems(0).SubItems(2).Text = "" & TextoOrden.Text
                    ' The multiplier text is copied even for rows whose multiplier box is
                    ' disabled, where it still holds the value loaded from the list.
                    .SelectedItems(0).SubItems(5).Text = "" & TextoMulti.Text
                    .SelectedItems(0).SubItems(6).Text = TextoValor.Text
                    If CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked Then
                        .SelectedItems(0).SubItems(7).Text = "Sí"
                    Else
                        .SelectedItems(0).SubItems(7).Text = "No"
                    End If
                    If CheckDesactivado.CheckState = System.Windows.Forms.CheckState.Checked Then
                        .SelectedItems(0).SubItems(8).Text = "Sí"
                    Else
                        .SelectedItems(0).SubItems(8).Text = "No"
                    End If
                    ' Only a successful write clears the unsaved flag; failures leave it set so
                    ' closing asks again.
                    DatosNoGuardados = False
                End With
            End If
        End If
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    'informa cuando el puntero del mouse se sitúa sobre el botón
    Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para registrar los cambios realizados"
    End Sub

    'cierra la ventana activa
    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    'informa cuando el puntero del mouse se sitúa sobre el botón
    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    'registra automáticamente el cambio de Alternativo
    Private Sub CheckAlternativo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckAlternativo.CheckStateChanged
        ' This also fires when TablaConcepto_SelectedIndexChanged sets the box from a newly
        ' selected row. In that case nothing is saved.
        If CargandoSeleccion Then Exit Sub
        ' The flag is set before saving so that, if the save fails, closing still offers to
        ' register the change.
        DatosNoGuardados = True
        BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
    End Sub

    'registra automáticamente el cambio de Desactivado
    Private Sub CheckDesactivado_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDesactivado.CheckStateChanged
        ' Same guard as CheckAlternativo: values loaded from a newly selected row are not saved
        ' back.
        If CargandoSeleccion Then Exit Sub
        DatosNoGuardados = True
        BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
    End Sub

    'carga los datos del concepto para la categoría elegida
    Private Sub CombinadaCambioCategoria_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCambioCategoria.SelectedIndexChanged
        ' Every macro control is disabled first, so if the lookup below fails they stay disabled.
        TextoMultiCambiar.Text = ""
        BotonFormula(0).Enabled = False
        BotonFormula(1).Enabled = False
        EtiquetaValorCambiar.Enabled = False
        TextoValorCambiar.Enabled = False
        EtiquetaMultiCambiar.Enabled = False
        TextoMultiCambiar.Enabled = False
        CheckDesactivadoCambiar.Enabled = False
        CheckAlternativoCambiar.Enabled = False
        CheckModificarMulti.Enabled = False
        CheckModificarValor.Enabled = False
        On Error Resume Next
        Dim UnaTabla As System.Data.DataRow
        ' Reads the SConceptos defaults for the chosen concept and category to prefill the macro
        ' fields.
        SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(Strings.Right(CombinadaCambioConcepto.Text, Len(CombinadaCambioConcepto.Text) - InStr(CombinadaCambioConcepto.Text, ":")), "'", "''") & "' And Categoria = '" & Replace(CombinadaCambioCategoria.Text, "'", "''") & "'")
        UnaTabla = TTabla.Rows(0)
        ' Rows(0) is read before this check; with no matching row Err is set and the handler ends
        ' with the controls disabled.
        If FunErrorADONET() Then Exit Sub
        TextoValorCambiar.Text = UnaTabla.Item("Valor").ToString
        TextoMultiCambiar.Text = "" & UnaTabla.Item("Multiplicador").ToString
        If CBool(UnaTabla.Item("Alternativo").ToString) Then
            CheckAlternativoCambiar.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            CheckAlternativoCambiar.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        ' The category list is filled only for FHorario and FMHorario concepts, so FMHorario gets
        ' the multiplier controls as well and the other branch covers FHorario.
        If FnTipoConcepto() = "FMHorario" Then
            BotonFormula(0).Enabled = True
            BotonFormula(1).Enabled = True
            EtiquetaValorCambiar.Enabled = True
            TextoValorCambiar.Enabled = True
            EtiquetaMultiCambiar.Enabled = True
            TextoMultiCambiar.Enabled = True
            CheckDesactivadoCambiar.Enabled = True
            CheckAlternativoCambiar.Enabled = True
            CheckModificarMulti.Enabled = True
            CheckModificarValor.Enabled = True
        Else
            BotonFormula(1).Enabled = True
            EtiquetaValorCambiar.Enabled = True
            TextoValorCambiar.Enabled = True
            CheckDesactivadoCambiar.Enabled = True
            CheckAlternativoCambiar.Enabled = True
            CheckModificarValor.Enabled = True
        End If
        On Error GoTo 0
    End Sub

    'prepara los controles de la macro modificación según el tipo de concepto elegido
    Private Sub CombinadaCambioConcepto_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCambioConcepto.SelectedIndexChanged
        ' Clearing or rebuilding the combo items can raise this event with no text; it then does
        ' nothing.
        If CombinadaCambioConcepto.Text = "" Then Exit Sub
        TextoMultiCambiar.Text = ""
        CheckAlternativoCambiar.Enabled = False
        Dim UnaTabla As System.Data.DataRow
        Dim OtraTabla As System.Data.DataRow
        ' Hourly types (FHorario, FMHorario) keep their values per category, so the user must pick
        ' a category before the value fields are enabled by the category handler.
        If FnTipoConcepto() = "FHorario" Or FnTipoConcepto() = "FMHorario" Then
            TextoValorCambiar.Text = ""
            TextoValorCambiar.Enabled = False
            EtiquetaValorCambiar.Enabled = False
            TextoMultiCambiar.Enabled = False
            EtiquetaMultiCambiar.Enabled = False
            CheckAlternativoCambiar.CheckState = System.Windows.Forms.CheckState.Unchecked
            CheckAlternativoCambiar.Enabled = False
            CheckDesactivadoCambiar.CheckState = System.Windows.Forms.CheckState.Unchecked
            CheckDesactivadoCambiar.Enabled = False
            CheckModificarMulti.Enabled = False
            BotonFormula(1).Enabled = False
            BotonFormula(0).Enabled = False
            CombinadaCambioCategoria.Enabled = True
            EtiquetaCambioCategoria.Enabled = True
            CheckModificarValor.Enabled = False
            On Error Resume Next
            ' Only FH and FM rows of this concept supply categories, one combo entry per matching
            ' row.
            SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(Strings.Right(CombinadaCambioConcepto.Text, Len(CombinadaCambioConcepto.Text) - InStr(CombinadaCambioConcepto.Text, ":")), "'", "''") & "' And (Tipo = 'FH' Or Tipo = 'FM')")
            If FunErrorADONET() Then Exit Sub
            ' The category list is cleared before refilling, so categories from the previous
            ' concept do not remain.
            CombinadaCambioCategoria.Items.Clear()
            For Ciclo = 0 To TTabla.Rows.Count - 1
                UnaTabla = TTabla.Rows(Ciclo)
                CombinadaCambioCategoria.Items.Add(UnaTabla.Item("Categoria").ToString)
            Next
        Else
            ' Other types have no categories: the category combo is emptied and disabled and the
            ' defaults come from the 'Sin Categoría' row.
            TextoMultiCambiar.Enabled = False
            EtiquetaMultiCambiar.Enabled = False
            BotonFormula(0).Enabled = False
            EtiquetaValorCambiar.Enabled = True
            TextoValorCambiar.Enabled = True
            BotonFormula(1).Enabled = False
            CheckDesactivadoCambiar.Enabled = True
            CombinadaCambioCategoria.Items.Clear()
            CombinadaCambioCategoria.Enabled = False
            EtiquetaCambioCategoria.Enabled = False
            CheckModificarMulti.Enabled = False
            CheckModificarValor.Enabled = True
            On Error Resume Next
            ' Fills the macro fields with the concept's stored defaults for 'Sin Categoría'.
            SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(Strings.Right(CombinadaCambioConcepto.Text, Len(CombinadaCambioConcepto.Text) - InStr(CombinadaCambioConcepto.Text, ":")), "'", "''") & "' And Categoria = 'Sin Categoría'")
            OtraTabla = TTabla.Rows(0)
            If FunErrorADONET() Then Exit Sub
            TextoValorCambiar.Text = OtraTabla.Item("Valor").ToString
            TextoMultiCambiar.Text = "" & OtraTabla.Item("Multiplicador").ToString
            If CBool(OtraTabla.Item("Alternativo").ToString) Then
                CheckAlternativoCambiar.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                CheckAlternativoCambiar.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' The formula button for the value and the value field are enabled only after the
            ' defaults have loaded.
            BotonFormula(1).Enabled = True
            TextoValorCambiar.Enabled = True
            EtiquetaValorCambiar.Enabled = True
            CheckAlternativoCambiar.Enabled = True
        End If
        On Error GoTo 0
    End Sub

    'devuelve el tipo del concepto elegido en la combinada
    Private Function FnTipoConcepto() As String
        ' Returns the text before the first colon, e.g. "FHorario:Horas" gives "FHorario"; the
        ' combo text must contain a colon, or the length passed to Left becomes -1.
        Return Strings.Left(CombinadaCambioConcepto.Text, InStr(CombinadaCambioConcepto.Text, ":") - 1)
    End Function

    'activación de la ventana al ejecutarse
    Private Sub MAConcepto_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' CancelarOperacion skips exactly one activation and is cleared, so the next activation
        ' reloads as usual.
        If CancelarOperacion Then 'si se cancela la carga de la ventana
            CancelarOperacion = False
        Else
            ' On larger screens the size from MAConcepto_Load is restored on every activation;
            ' with ResolucionMinima the form stays maximized.
            If ResolucionMinima = False Then
                CType(Me, System.Windows.Forms.Form).Height = VB6.TwipsToPixelsY((8310))
                CType(Me, System.Windows.Forms.Form).Width = VB6.TwipsToPixelsX((11835))
            End If
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
            On Error Resume Next
            ' The three tables are read together: concept links ordered by Legajo, employees
            ' ordered by Legajo, and concept definitions ordered by concept and category.
            SubAbrirTablaBD("SELECT * FROM SEmpleadosConceptos ORDER BY Legajo, Orden, Concepto")
            SubAbrirTablaBD2("SELECT * FROM SEmpleados ORDER BY Legajo")
            SubAbrirTablaBD3("SELECT * FROM SConceptos ORDER BY Concepto, Categoria")
            If FunErrorADONET() Then Exit Sub
            TablaConcepto.Items.Clear()
            Dim ConceptoAux As String
            Dim TipoAux As String
            Dim TipoC As String
            Dim TTablaRowsCount As Integer
            Dim TTabla2RowsCount As Integer
            Dim UnaTabla As System.Data.DataRow
            Dim OtraTabla As System.Data.DataRow
            Dim Tabla3 As System.Data.DataRow
            With TablaConcepto
                ' The sorter is detached while filling, so each new item stays at the end and its
                ' index is known.
                .ListViewItemSorter = Nothing
                For Ciclo = 0 To TTabla.Rows.Count - 1
                    UnaTabla = TTabla.Rows(Ciclo) 'compara la tala Empleados con la Concepto
                    If Err.Number Then
                        MsgBox("El registro no puede ser modificado ya que no existe." & Err.Description, MsgBoxStyle.Critical)
                        Exit Sub
                    Else
                        ' TTabla2RowsCount starts at 0 and is not reset between rows, so each
                        ' search continues from the last match; with both tables ordered by
                        ' Legajo, links 3, 3, 7 against employees 1, 3, 7 stop at index 1, again
                        ' at 1, then at 2.
                        Do While TTabla2RowsCount <= TTabla2.Rows.Count - 1
                            OtraTabla = TTabla2.Rows(TTabla2RowsCount)
                            If Err.Number Then
                                MsgBox("El registro no puede ser modificado ya que no existe." & Err.Description, MsgBoxStyle.Critical)
                                Exit Sub
                            Else
                                If UnaTabla.Item("Legajo").ToString = OtraTabla.Item("Legajo").ToString Then
                                    Exit Do
                                End If
                            End If
                            TTabla2RowsCount = TTabla2RowsCount + 1
                        Loop
                    End If
                    ' If no employee matched, the index equals Rows.Count and this access raises;
                    ' Err is set, the message is shown and the reload stops.
                    Tabla3 = TTabla2.Rows(TTabla2RowsCount)
                    If Err.Number Then
                        MsgBox("El registro no puede ser modificado ya que no existe." & Err.Description, MsgBoxStyle.Critical)
                        Exit Sub
                    Else
                        ' The index of the last item is taken before the add, so TTablaRowsCount +
                        ' 1 is the index of the new item.
                        TTablaRowsCount = .Items.Count - 1
                        ' The item's text is Legajo; the sub-items added below must keep the
                        ' column order from MAConcepto_Load (name, order, concept, type,
                        ' multiplier, value, alternative, disabled) because other handlers read
                        ' them by position.
                        .Items.Add(UnaTabla.Item("Legajo").ToString, TTablaRowsCount)
                        .Items.Item(TTablaRowsCount + 1).SubItems.Add(Tabla3.Item("Apellido").ToString & "  " & Tabla3.Item("Nombre").ToString)
                        .Items.Item(TTablaRowsCount + 1).SubItems.Add(UnaTabla.Item("Orden").ToString)
                        .Items.Item(TTablaRowsCount + 1).SubItems.Add(UnaTabla.Item("Concepto").ToString)

                        ' Stored two-letter types are shown by their long names; the macro
                        ' handlers and TablaConcepto_SelectedIndexChanged test these long names.
                        Select Case UnaTabla.Item("Tipo").ToString
                            Case "FH"
                                .Items.Item(TTablaRowsCount + 1).SubItems.Add("FHorario")
                            Case "FM"
                                .Items.Item(TTablaRowsCount + 1).SubItems.Add("FMHorario")
                            Case "FF"
                                .Items.Item(TTablaRowsCount + 1).SubItems.Add("FFijo")
                            Case "FA"
                                .Items.Item(TTablaRowsCount + 1).SubItems.Add("FAdicional")
                            Case "FD"
                                .Items.Item(TTablaRowsCount + 1).SubItems.Add("FDeducción")
                            Case "FI"
                                .Items.Item(TTablaRowsCount + 1).SubItems.Add("FInvisible")
                        End Select
                        ' Multiplier and value are shown as stored, so an expression stays
                        ' readable and editable in the text boxes.
                        .Items.Item(TTablaRowsCount + 1).SubItems.Add(UnaTabla.Item("Multiplicador").ToString)
                        .Items.Item(TTablaRowsCount + 1).SubItems.Add(UnaTabla.Item("Valor").ToString)

                        If CBool(UnaTabla.Item("Alternativo").ToString) Then
                            .Items.Item(TTablaRowsCount + 1).SubItems.Add("Sí")
                        Else
                            .Items.Item(TTablaRowsCount + 1).SubItems.Add("No")
                        End If

                        If CBool(UnaTabla.Item("Desactivado").ToString) Then
                            .Items.Item(TTablaRowsCount + 1).SubItems.Add("Sí")
                        Else
                            .Items.Item(TTablaRowsCount + 1).SubItems.Add("No")
                        End If
                    End If
                Next
                ' The sorter is reattached only after all items are in place, so the list is
                ' sorted by the last chosen column only from here on.
                .ListViewItemSorter = lvwColumnSorter
                ' Reloading the edit boxes from the current selection keeps them in step with the
                ' refreshed list.
                TablaConcepto_SelectedIndexChanged(TablaConcepto, New System.EventArgs())
            End With
            ' The combo is rebuilt from SConceptos as "Tipo:Concepto" entries, which
            ' FnTipoConcepto and the macro handlers split at the colon.
            CombinadaCambioConcepto.Items.Clear()
            For Ciclo = 0 To TTabla3.Rows.Count - 1
                Tabla3 = TTabla3.Rows(Ciclo)
                If Err.Number Then
                    MsgBox("El registro no puede ser modificado ya que no existe." & Err.Description, MsgBoxStyle.Critical)
                    Exit Sub
                Else
                    ' An entry is added whenever the concept or its type differs from the previous
                    ' row, so consecutive rows of one concept and type in several categories
                    ' produce a single entry: (Horas, A, FH), (Horas, B, FH), (Prima, Sin
                    ' Categoría, FF) give "FHorario:Horas" and "FFijo:Prima".
                    If ConceptoAux <> Tabla3.Item("Concepto").ToString Or (ConceptoAux = Tabla3.Item("Concepto").ToString And TipoAux <> Tabla3.Item("Tipo").ToString) Then
                        Select Case Tabla3.Item("Tipo").ToString
                            Case "FH"
                                TipoC = "FHorario"
                            Case "FF"
                                TipoC = "FFijo"
                            Case "FM"
                                TipoC = "FMHorario"
                            Case "FA"
                                TipoC = "FAdicional"
                            Case "FI"
                                TipoC = "FInvisible"
                            Case "FD"
                                TipoC = "FDeductivo"
                        End Select
                        CombinadaCambioConcepto.Items.Add(TipoC & ":" & Tabla3.Item("Concepto").ToString)
                    End If
                End If
                ' The previous concept and type are remembered after every row, whether or not an
                ' entry was added.
                ConceptoAux = Tabla3.Item("Concepto").ToString
                TipoAux = Tabla3.Item("Tipo").ToString
            Next
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    'activación inicial del formulario y carga de algunas propiedades OJO
    'queda afuera del region inicializar componentes
    Private Sub MAConcepto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Loads the button images before the form is shown.
        SubIconSalir(Image2)
        SubIconListado(Image4)
        SubIconRegistrar(Image3)
        SubIconRegistrar(Image1)
        SubIconEliminar(Image7)

        With Me
            ' With ResolucionMinima the form is maximized; otherwise it takes the fixed twip size
            ' also used in MAConcepto_Activated.
            If ResolucionMinima Then
                .WindowState = System.Windows.Forms.FormWindowState.Maximized
            Else
                .Height = VB6.TwipsToPixelsY((8310))
                .Width = VB6.TwipsToPixelsX((11835))
                .Top = VB6.TwipsToPixelsY((10))
            End If
        End With

        ' Column positions set here are the sub-item indexes used throughout the form, 0 Legajo
        ' through 8 Desactivado; widths are in pixels.
        With TablaConcepto 'crea las columnas en el control ListView
            .FullRowSelect = True
            .Columns.Add("Leg.", 35, System.Windows.Forms.HorizontalAlignment.Right)
            .Columns.Add("Nombre", 130, System.Windows.Forms.HorizontalAlignment.Left)
            .Columns.Add("Orden", 45, System.Windows.Forms.HorizontalAlignment.Right)
            .Columns.Add("Concepto", 130, System.Windows.Forms.HorizontalAlignment.Left)
            .Columns.Add("Tipo", 80, System.Windows.Forms.HorizontalAlignment.Left)
            .Columns.Add("Multiplicador", 120, System.Windows.Forms.HorizontalAlignment.Left)
            .Columns.Add("Valor", 130, System.Windows.Forms.HorizontalAlignment.Left)
            .Columns.Add("Alte.", 35, System.Windows.Forms.HorizontalAlignment.Left)
            .Columns.Add("Des.", 35, System.Windows.Forms.HorizontalAlignment.Left)
        End With
        ' Starts with nothing to save, so an untouched form closes without asking.
        DatosNoGuardados = False
    End Sub

    'limpia la barra de estado al posicionarse el puntero del ratón
    'por encima del lienzo del formulario
    Private Sub MAConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Clears the hint left by the button and list handlers once the pointer leaves them.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    'marca como no guardado si se registrá alguna modificación
    Private Sub TextoMulti_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoMulti.TextChanged
        ' Also fires when TablaConcepto_SelectedIndexChanged loads a row, which is why that
        ' handler clears the flag afterwards.
        DatosNoGuardados = True
    End Sub

    'ventana de formula de Multiplicador
    Private Sub TextoMulti_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMulti.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    'se activa con cualquier tecla (en la ventana MAConcepto)
    Private Sub TextoMultiCambiar_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMultiCambiar.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    'marca como no guardado si se registrá alguna modificación
    Private Sub TextoOrden_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoOrden.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Any key in TextoOrden, including the Insert key that saves through TextoOrden_KeyUp,
        ' marks the data as unsaved.
        DatosNoGuardados = True
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    'marca como no guardado si se registrá alguna modificación
    Private Sub TextoValor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoValor.TextChanged
        DatosNoGuardados = True
    End Sub

    'ventana de formula de Valor
    Private Sub TextoValor_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValor.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    'se activa con cualquier tecla
    Private Sub TextoValorCambiar_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorCambiar.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    'consulta la verificación para el cierre de la ventana activa
    'en caso de ser verdadera llama al evento BotonRegistrar_Click
    Private Sub MAConcepto_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Answering Yes saves and cancels the close, so the window stays open and a later close
        ' finds DatosNoGuardados cleared when the save worked.
        If DatosNoGuardados AndAlso MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
            e.Cancel = True
        Else
            ' On a real close the parent's menu entry is enabled again and CancelarOperacion is
            ' reset so the next opening loads normally.
            LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(0).MenuItems(4).Enabled = True
            CancelarOperacion = False
        End If
    End Sub

    'prepara la impresión de los listados
    Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        ' CharHecho is Static, so it keeps the character offset reached in InformacionImpresion
        ' from one page event to the next; it is reset to 0 after the last page so the next
        ' preview starts at the beginning.
        Static CharHecho As Integer
        Dim FuenteUsada As New Font("Courier New", 8)
        Dim FuenteUsada2 As New Font("Times New Roman", 25, FontStyle.Bold)
        Dim PaginaConfiguracion As Printing.PageSettings
        ' Margins are set in hundredths of an inch on the document's default settings before the
        ' printable area is derived.
        PaginaConfiguracion = PrintDocumento.DefaultPageSettings()
        PaginaConfiguracion.Margins.Left = 35
        PaginaConfiguracion.Margins.Right = 5
        PaginaConfiguracion.Margins.Top = 170
        ' For a Letter sheet of 850 x 1100 with the default bottom margin of 100, Height = 1100 -
        ' 170 - 100 = 830 and Width = 850 - 35 - 5 = 810.
        Dim Height As Integer = PaginaConfiguracion.PaperSize.Height - PaginaConfiguracion.Margins.Top - PaginaConfiguracion.Margins.Bottom 'Obtener el alto y ancho del área imprimible
        Dim Width As Integer = PaginaConfiguracion.PaperSize.Width - PaginaConfiguracion.Margins.Left - PaginaConfiguracion.Margins.Right
        Dim Left As Integer = PaginaConfiguracion.Margins.Left 'Obtener las corrdenadas para comenzar a imprimir dejando el margen
        Dim Top As Integer = PaginaConfiguracion.Margins.Top
        PaginaConfiguracion = Nothing
        Dim CharsFirstPage As Integer 'Caracteres de la primera página
        Dim TempValue As Integer
        Dim CharLinesFirstPage As Integer 'líneas de texto que caben en la primera página
        Dim CharLinesPage As Integer ' lineas de texto en cada hoja
        ' In landscape the printable height and width are swapped.
        If PrintDocumento.DefaultPageSettings.Landscape Then
            TempValue = Height
            Height = Width
            Width = TempValue
        End If
        CharLinesPage = Height / Me.Font.Height 'Calcular cuantas líneas de texto se pueden imprimir en cada página
        ' The text area starts at the top margin of 170, below the title and header lines drawn
        ' between y 60 and y 130.
        Dim rect As New RectangleF(Left, Top, Width, Height)
        ' LineLimit keeps only whole lines in the area, both when measuring and when drawing, so
        ' the count measured is exactly what gets printed.
        Dim fmt As New StringFormat(StringFormatFlags.LineLimit)  'Creamos el objeto de formato de impresión

        'Llamamos dos veces al método para que se realice la exploración de la información.
        'En la primera exploración se detectarán cuantos caracteres de imprimen en la página
        'En la segunda exploración se imprimirá la porción correspondiente del texto
        e.Graphics.MeasureString(Mid(InformacionImpresion, CharHecho + 1), FuenteUsada, New SizeF(Width, Height), fmt, CharsFirstPage, CharLinesFirstPage)

        '''''''''''''''''''''''''''''
        'Campos de variables externas
        Dim UnaTabla As System.Data.DataRow
        ' The employer name for the header is read from the first SEmpleadosConceptos row on every
        ' page.
        On Error Resume Next
        SubAbrirTablaBD("SELECT * FROM SEmpleadosConceptos")
        UnaTabla = TTabla.Rows(0)
        ' If the read fails the resources are freed and the page ends; HasMorePages stays False,
        ' so printing stops there.
        If FunErrorADONET() Then
            FuenteUsada.Dispose()
            FuenteUsada2.Dispose()
            fmt.Dispose()
            Exit Sub
        End If
        On Error GoTo 0
        '''''''''''''''''''''''''''''

        ''Imprimir el texto
        '''''''''''''''''''''''''
        e.Graphics.DrawString("Listado de Conceptos por empleado", FuenteUsada2, Brushes.Blue, 150, 60) ' titulo principal
        e.Graphics.DrawLine(Pens.Red, 35, 104, 800, 104) 'imprime una línea
        ' Today's date and the employer head every page.
        e.Graphics.DrawString(Today & "  Empleador : " & UnaTabla.Item("Empleador").ToString, FuenteUsada, Brushes.Black, 35, 112) ' imprime datos
        e.Graphics.DrawLine(Pens.Red, 35, 130, 800, 130) 'imprime una línea
        ' Draws the rest of the text from the current offset; what does not fit is clipped and
        ' printed on the next page.
        e.Graphics.DrawString(Mid(InformacionImpresion, CharHecho + 1), FuenteUsada, Brushes.Black, rect, fmt)
        ' The offset advances by the characters measured: 5000 characters with 3200 fitting on
        ' page one leave CharHecho at 3200, and page two starts at character 3201.
        CharHecho = CharHecho + CharsFirstPage
        '''''''''''''''''''
        If CharHecho < InformacionImpresion.Length Then
            ' Asks for another page while part of the text remains.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Reset here so the next preview or print starts from the first character.
            CharHecho = 0
            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        End If
        FuenteUsada.Dispose()
        FuenteUsada2.Dispose()
        fmt.Dispose()
    End Sub

    'configura la impresión del documento
    'controla cualquier error y lo informa
    Private Sub BotonCImpresion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click
        ' Errors raised while showing the page setup dialog are caught and reported in a message
        ' box.
        Try
            Dim Diálogo As New PageSetupDialog()
            With Diálogo
                .Document = PrintDocumento
                .PageSettings = PrintDocumento.DefaultPageSettings()
            End With
            ' Settings chosen in the dialog are kept only when the user confirms with OK; they are
            ' then used by PrintDocumento_PrintPage.
            If Diálogo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PrintDocumento.DefaultPageSettings = Diálogo.PageSettings
            End If
        Catch Ex As Exception 'Capturamos los posibles errores sobre el uso de las impresoras
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar" + _
            " la Configuración de impresión." & ControlChars.CrLf & _
            " Error : " & Ex.Message, "Configuración de impresión", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'ordena horizontalmente los datos de la lista en base al titulo
    'seleccionado en orden ascendente o descendente
    Private Sub TablaConcepto_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConcepto.ColumnClick
        'Si la columna clickeada es la ya ordenada, se invierte el orden; si no, se ordena en forma ascendente.
        If e.Column = lvwColumnSorter.SortColumn Then
            'Refrescamos cuál es el orden actual
            If lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If
        ' Leg. and Orden (columns 0 and 2) are given the Numeric data type; every other column is
        ' String.
        If (e.Column = 0 Or e.Column = 2) Then
            lvwColumnSorter.DataType = "Numeric"
        Else
            lvwColumnSorter.DataType = "String"
        End If
        ' Sort uses lvwColumnSorter with the column, order and data type just set.
        TablaConcepto.Sort()
    End Sub

    'muestra los datos del concepto activo en los botones y cajas de texto
    Private Sub TablaConcepto_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TablaConcepto.SelectedIndexChanged
        ' The multiplier controls are disabled first and enabled again below only for an FMHorario
        ' row; with no selection they stay disabled and the boxes keep their old text.
        BotonFormula.Item(2).Enabled = False
        EtiquetaMulti.Enabled = False
        TextoMulti.Enabled = False
        With TablaConcepto
            If .SelectedItems.Count > 0 Then
                ' The text boxes are filled before the check boxes. Setting a check box fires
                ' CheckStateChanged, which does not save while CargandoSeleccion is set.
                TextoEmpleado.Text = .SelectedItems(0).SubItems(0).Text & " " & .SelectedItems(0).SubItems(1).Text
                TextoOrden.Text = .SelectedItems(0).SubItems(2).Text
                TextoConcepto.Text = .SelectedItems(0).SubItems(3).Text
                TextoMulti.Text = .SelectedItems(0).SubItems(5).Text
                TextoValor.Text = .SelectedItems(0).SubItems(6).Text

                ' The guard is set only around the two check box assignments, so the check box
                ' handlers ignore exactly these changes.
                CargandoSeleccion = True
                If .SelectedItems(0).SubItems(7).Text = "Sí" Then
                    CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    CheckAlternativo.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If

                If .SelectedItems(0).SubItems(8).Text = "Sí" Then
                    CheckDesactivado.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    CheckDesactivado.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
                ' Cleared at once so that later changes by the user are saved through the check
                ' box handlers.
                CargandoSeleccion = False

                ' Only FMHorario rows carry a multiplier, so only they enable its formula button
                ' and box.
                If .SelectedItems(0).SubItems(4).Text = "FMHorario" Then
                    BotonFormula.Item(2).Enabled = True
                    EtiquetaMulti.Enabled = True
                    TextoMulti.Enabled = True
                End If
                ' Filling the boxes fired their TextChanged handlers, which set the flag; it is
                ' cleared last because the loaded values match the list.
                DatosNoGuardados = False
            End If
        End With
    End Sub

    'registra el concepto activo al presionar el botón secundario del mouse
    Private Sub TablaConcepto_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConcepto.MouseDown
        ' Only the right button saves the current row; the left button just selects.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
    End Sub

    'informa cuando el puntero del mouse se sita sobre el control
    Private Sub TablaConcepto_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConcepto.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Haciendo click derecho registra el concepto activo"
    End Sub

    'registra el concepto activo al presionar la tecla Insert
    Private Sub TextoOrden_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextoOrden.KeyUp
        ' Insert saves on key release; KeyPress has already marked the data as unsaved.
        If e.KeyCode = System.Windows.Forms.Keys.Insert Then BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
    End Sub
End Class
