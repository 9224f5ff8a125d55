' An MDI child form for entering one new concept: a name, an order number, a formula type chosen
' by option buttons, a category, a value expression and, for type FM only, a multiplier
' expression. Registering validates the fields, runs SubComputoFormula on the expressions and
' inserts one row into SConceptos, copying Empleador from the first Empresa row; a general concept
' of type FF, FA, FI or FD also goes through SubConceptoAutomatico. The DatosNoGuardados flag is
' set by the edit handlers, cleared after a successful save, and checked on closing to offer a
' save. Activated reloads the category combo from SCategoria each time the form gains focus, and
' shared state (TTabla, TTabla2, BDTabla, Cancelar) is reached through module-level routines.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Friend Class NConcepto

    ''' <summary>
    ''' Unsaved-edits flag: set True by the change and key handlers, reset in Load and after a
    ''' successful registration, and read by the Closing handler.
    ''' </summary>
    Dim DatosNoGuardados As Boolean

    ''' <summary>
    ''' When DefInstance is building the form, it records itself as the default instance, and the
    ''' start-up form's first instance does the same; then it becomes a child of LanbeRen's default
    ''' instance and shows both forms, so constructing it also displays it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the reflection lookup is swallowed, which just leaves the
                ' default instance unset.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'This form is an MDI child.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As NConcepto
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns the shared instance, creating a new form when there is none or the last one was
    ''' disposed; the m_InitializingDefInstance flag tells the constructor to store itself in
    ''' m_vb6FormDefInstance.
    ''' </summary>
    Public Shared Property DefInstance() As NConcepto
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New NConcepto()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As NConcepto)
            ' Replaces the shared instance directly; assigning Nothing makes the next Get build a
            ' new form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' On Yes, registration runs and the close is cancelled so the result message is seen; if the
    ''' save worked the flag is False and the next close goes through, but if it failed the flag
    ''' stays True and the prompt appears again.
    ''' </summary>
    Private Sub NConcepto_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DatosNoGuardados Then
            ' Hay datos que no han sido registrados
            If MsgBox("Realizó cambios que no han sido registrados. " & "¿Desea registrarlos?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Re-enables the main menu item at positions 2, 5, 1 of the parent form, then activates
        ' Maestro when MaestroVentana is set.
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(5).MenuItems(1).Enabled = True
        If MaestroVentana Then Maestro.DefInstance.Activate()
    End Sub

    ''' <summary>
    ''' Empty name or order is rejected before any table is opened, so the cursor is never changed
    ''' on that path.
    ''' </summary>
    Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click

        If TextoNombreFormula.Text = "" Or TextoOrden.Text = "" Then
            MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
        Else

            LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Errors while opening SConceptos and Empresa are not raised here; FunErrorADONET
            ' reports whether the opening failed.
            On Error Resume Next
            Call SubAbrirTablaBD("SELECT * FROM SConceptos")
            Call SubAbrirTablaBD2("SELECT * FROM Empresa")
            If FunErrorADONET() Then Exit Sub
            On Error GoTo 0

            ' Debe haber expresión valor y expresion multiplicador, de corresponder, para poder hacer
            ' el grabado.
            If TextoExpresionFormula.Text = "" Or (OpcionFMHorario.Checked And TextoMultiFormula.Text = "") Then
                MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' Genera las formulas
            Call SubComputoFormula(Me.TextoExpresionFormula.Text, ListaConcepto)
            ' The multiplier is computed only for FM, the same type for which Multiplicador is
            ' stored below.
            If OpcionFMHorario.Checked Then
                Call SubComputoFormula(Me.TextoMultiFormula.Text, ListaConcepto)
            End If

            '
            ' Si tipiló  cancelar cuando habia error en el computo se sale
            '
            If Cancelar Then
                ' Cancelar is shared and left set by the formula computation when the user
                ' cancels, so it is reset here or every later registration would stop at this
                ' point.
                Cancelar = False
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' Si el concepto es Ajuste redondeo, lo saca.
            If TextoNombreFormula.Text.ToLower() = "Ajuste redondeo".ToLower() Then
                ' The check ignores case, so "AJUSTE REDONDEO" is rejected too; it runs after the
                ' formulas were computed, so nothing has been written yet.
                MsgBox("El nombre de concepto ""Ajuste redondeo"" no puede ser usado, " & "ya que lo usa el sistema.", MsgBoxStyle.Critical)
                On Error GoTo 0
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' From here to the Err.Number test, any failure in building the row, Update or
            ' AcceptChanges falls through silently and is caught by that test.
            On Error Resume Next
            ' Crea un registro nuevo.
            Dim filaNueva As DataRow = TTabla.NewRow
            ' Empleador comes from the first Empresa row; an empty Empresa table raises an error
            ' here that surfaces through Err.Number.
            Dim filaOriginal As DataRow = TTabla2.Rows(0)

            filaNueva("Empleador") = filaOriginal("Empleador").ToString

            filaNueva("Concepto") = TextoNombreFormula.Text
            If TextoOrden.Text <> "" Then filaNueva("Orden") = TextoOrden.Text

            ' If no type option is checked, Tipo is left unassigned in the new row.
            If OpcionFMHorario.Checked Then
                filaNueva("Tipo") = "FM"
            ElseIf OpcionFHorario.Checked Then
                filaNueva("Tipo") = "FH"
            ElseIf OpcionFFijo.Checked Then
                filaNueva("Tipo") = "FF"
            ElseIf OpcionFAdicional.Checked Then
                filaNueva("Tipo") = "FA"
            ElseIf OpcionFInvisible.Checked Then
                filaNueva("Tipo") = "FI"
            ElseIf OpcionFDeduccion.Checked Then
                filaNueva("Tipo") = "FD"
            End If

            ' The category combo is enabled only for FM and FH, so every other type is stored as
            ' "Sin Categoría".
            If CombinadaCategoriaHorario.Enabled Then
                filaNueva("Categoria") = CombinadaCategoriaHorario.Text
            Else
                filaNueva("Categoria") = "Sin Categoría"
            End If

            filaNueva("Valor") = TextoExpresionFormula.Text
            filaNueva("Multiplicador") = ""
            ' Multiplicador stays an empty string for every type except FM.
            If filaNueva("Tipo") = "FM" Then filaNueva("Multiplicador") = TextoMultiFormula.Text

            ' CheckState is stored as its numeric value: 0 unchecked, 1 checked, 2 indeterminate.
            filaNueva("Alternativo") = CheckAlternativo.CheckState
            filaNueva("General") = CheckGeneralFormula.CheckState
            filaNueva("Observacion") = TextoFormulaObservacion.Text
            TTabla.Rows.Add(filaNueva)
            ' Update writes the added row to the database and AcceptChanges marks it unchanged in
            ' TTabla.
            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()

            ' Err.Number is nonzero after any failure since error trapping was resumed, including
            ' a rejected insert; DatosNoGuardados then stays True.
            If Err.Number <> 0 Then
                ' Verifica errores, por claves repetidas.
                MsgBox("Los datos no pueden ser registrados.   " & "Error : " & Err.Description, MsgBoxStyle.Critical)
            Else

                ' Si es automático, debe crear el FA, FD, FI, FF correspondiente
                If CheckGeneralFormula.CheckState Then

                    ' The general check box is enabled only for FF, FA, FI and FD, but it can stay
                    ' checked after switching to FM or FH, in which case no branch matches and
                    ' nothing is added. CShort fails for an order above 32767, such as 40000, and
                    ' that error is reported by the test below.
                    If OpcionFFijo.Checked Then
                        Call SubConceptoAutomatico("FF", TextoNombreFormula.Text, TextoExpresionFormula.Text, _
                            CheckAlternativo.CheckState, CShort(Me.TextoOrden.Text))
                    ElseIf OpcionFAdicional.Checked Then
                        Call SubConceptoAutomatico("FA", TextoNombreFormula.Text, TextoExpresionFormula.Text, _
                            CheckAlternativo.CheckState, CShort(Me.TextoOrden.Text))
                    ElseIf OpcionFInvisible.Checked Then
                        Call SubConceptoAutomatico("FI", TextoNombreFormula.Text, TextoExpresionFormula.Text, _
                            CheckAlternativo.CheckState, CShort(Me.TextoOrden.Text))
                    ElseIf OpcionFDeduccion.Checked Then
                        Call SubConceptoAutomatico("FD", TextoNombreFormula.Text, TextoExpresionFormula.Text, _
                            CheckAlternativo.CheckState, CShort(Me.TextoOrden.Text))
                    End If

                    ' Any error from the automatic concept stops here, before DatosNoGuardados is
                    ' cleared, leaving the main row already saved.
                    If Err.Number <> 0 Then
                        MsgBox("El concepto automático no pudo ser registrado.   " & "Error : " & Err.Description, MsgBoxStyle.Critical)
                        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    End If

                End If

                ' SubVariablesFormula is called on ListaConcepto again, as in Activated, now that
                ' the new row exists.
                Call SubVariablesFormula(ListaConcepto)
                MsgBox("El concepto fue registrado.", MsgBoxStyle.Information)

                ' Clearing the text boxes fires their TextChanged handlers, which set
                ' DatosNoGuardados back to True, so it has to be reset afterwards on the next
                ' line.
                If BorrarDatoNuevoRegistro Then
                    Call SubLimpiarTexto()
                    Call SubVariablesFormula(ListaConcepto)
                End If
                DatosNoGuardados = False
            End If
        End If
        ' Error trapping ends and the cursor is restored on both the success and the error path.
        On Error GoTo 0
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Callers pass (True, True, False) for FM, (True, False, False) for FH and (False, False,
    ''' True) for FF, FA, FI and FD, so category applies to the hourly types, the multiplier only to
    ''' FM and the general option only to the others.
    ''' </summary>
    Private Sub SubActivarDesactivarControl(ByRef Categoria As Boolean, ByRef Multi As Boolean, ByRef General As Boolean)

        ' Activa o desactiva según la opción de Tipo de formula.
        CombinadaCategoriaHorario.Enabled = Categoria
        EtiquetaCategoria.Enabled = Categoria
        EtiquetaMultiFormula.Enabled = Multi
        TextoMultiFormula.Enabled = Multi
        CheckGeneralFormula.Enabled = General

    End Sub

    Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Shows the save hint in the first panel of the main form's status bar.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Antes de salir presione aquí para salvar, " & "en caso necesario, los datos ingresados"

    End Sub

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click

        ' Closing raises the Closing event, so the unsaved-data prompt still applies.
        Me.Close()

    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir " & "de la ventana activa"

    End Sub

    Private Sub CheckAlternativo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckAlternativo.CheckStateChanged
        DatosNoGuardados = True
    End Sub

    Private Sub CheckGeneralFormula_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckGeneralFormula.CheckStateChanged
        DatosNoGuardados = True
    End Sub

    Private Sub CombinadaCategoriaHorario_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaCategoriaHorario.SelectedIndexChanged
        DatosNoGuardados = True
    End Sub

    Private Sub NConcepto_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Activated runs whenever the form regains focus, so the category list is rebuilt each
        ' time.
        Call SubVerEstadoVentana(Me)

        On Error Resume Next

        ' Carga la combinada de categorias
        Call SubAbrirTablaBD("SELECT * FROM SCategoria ORDER BY Categoria")

        If FunErrorADONET() Then
            Exit Sub
        End If

        ' The combo is emptied before refilling so repeated activations don't duplicate entries.
        CombinadaCategoriaHorario.Items.Clear()

        Dim filaActual As DataRow

        For Ciclo = 0 To TTabla.Rows.Count - 1
            filaActual = TTabla.Rows(Ciclo)
            ' "Sin Categoría" is left out because it is assigned automatically when the combo is
            ' disabled.
            If filaActual("Categoria").ToString <> "Sin Categoría" Then
                CombinadaCategoriaHorario.Items.Add(filaActual("Categoria").ToString)
            End If
        Next

        Call SubVariablesFormula(ListaConcepto)
    End Sub

    Private Sub NConcepto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Twips are converted to pixels; at 96 DPI, 15 twips make one pixel, so 10680 by 6060
        ' gives 712 by 404 pixels.
        Me.Width = VB6.TwipsToPixelsX(10680)
        Me.Height = VB6.TwipsToPixelsY(6060)

        Call SubIconVentana(Me, "15-33")

        Call SubIconSalir(Image2)

        Call SubIconRegistrar(Image1)

        Me.Top = VB6.TwipsToPixelsY(60)

        ' Clears the shared cancel flag so an earlier cancellation can't block this form's first
        ' registration.
        Cancelar = False

        ' Inicializa la variable
        DatosNoGuardados = False
    End Sub

    Private Sub NConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Empties the status hint when the pointer is over the form itself rather than a control.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    ''' <summary>
    ''' Inserts the selected concept at the caret of the value expression when OpcionValor is
    ''' checked, otherwise of the multiplier only when that box is enabled. The selection is not
    ''' replaced: with text 1+ and the caret at 2, choosing X gives 1+"X". The name is quoted unless
    ''' the whole text is exactly the quoted ProporcionalSAC placeholder.
    ''' </summary>
    Private Sub ListaConcepto_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaConcepto.DoubleClick

        If OpcionValor.Checked Then
            ' Si la expresión a reemplazar es ProporcionalSAC, la reemplaza sin "".
            ' si no lo es lo hace con las "".
            If TextoExpresionFormula.Text = """ProporcionalSAC[   ]""" Then
                TextoExpresionFormula.Text = Microsoft.VisualBasic.Left(TextoExpresionFormula.Text, TextoExpresionFormula.SelectionStart) & ListaConcepto.Text & Microsoft.VisualBasic.Right(TextoExpresionFormula.Text, Len(TextoExpresionFormula.Text) - TextoExpresionFormula.SelectionStart)
            Else
                TextoExpresionFormula.Text = Microsoft.VisualBasic.Left(TextoExpresionFormula.Text, TextoExpresionFormula.SelectionStart) & """" & ListaConcepto.Text & """" & Microsoft.VisualBasic.Right(TextoExpresionFormula.Text, Len(TextoExpresionFormula.Text) - TextoExpresionFormula.SelectionStart)
            End If
        Else

            If TextoMultiFormula.Enabled Then
                ' Si la expresión a reemplazar es ProporcionalSAC, la reemplaza sin "".
                ' si no lo es lo hace con las "".
                If TextoMultiFormula.Text = """ProporcionalSAC[   ]""" Then
                    TextoMultiFormula.Text = Microsoft.VisualBasic.Left(TextoMultiFormula.Text, TextoMultiFormula.SelectionStart) & ListaConcepto.Text & Microsoft.VisualBasic.Right(TextoMultiFormula.Text, Len(TextoMultiFormula.Text) - TextoMultiFormula.SelectionStart)
                Else
                    TextoMultiFormula.Text = Microsoft.VisualBasic.Left(TextoMultiFormula.Text, TextoMultiFormula.SelectionStart) & """" & ListaConcepto.Text & """" & Microsoft.VisualBasic.Right(TextoMultiFormula.Text, Len(TextoMultiFormula.Text) - TextoMultiFormula.SelectionStart)
                End If
            End If

        End If

    End Sub

    Private Sub ListaConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListaConcepto.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Shows the status hint for inserting the highlighted concept.
        Call SubInsertarEnEcuacion("el concepto seleccionado")

    End Sub

    ''' <summary>
    ''' Functions go into the value expression when OpcionValor is checked; the multiplier box
    ''' accepts them only for type FM, otherwise the user gets a message.
    ''' </summary>
    Private Sub ListaFuncion_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaFuncion.DoubleClick

        If OpcionValor.Checked Then
            Call SubSeleccionFuncion(ListaFuncion, TextoExpresionFormula)
        ElseIf OpcionFMHorario.Checked Then
            Call SubSeleccionFuncion(ListaFuncion, TextoMultiFormula)
        Else
            MsgBox("En casos de exp. multiplicador solo se puede insertar en conceptos FMHorario.", MsgBoxStyle.Critical)
            Exit Sub
        End If
    End Sub

    Private Sub ListaFuncion_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles ListaFuncion.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Shows the status hint for inserting the highlighted function.
        Call SubInsertarEnEcuacion("la función seleccionda")

    End Sub

    Private Sub OpcionFAdicional_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionFAdicional.CheckedChanged

        ' CheckedChanged fires both for the option losing and the option gaining the check, so
        ' work is done only for the newly checked one.
        If eventSender.Checked Then
            DatosNoGuardados = True
            Call SubActivarDesactivarControl(False, False, True)
        End If

    End Sub

    Private Sub OpcionFDeduccion_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionFDeduccion.CheckedChanged

        If eventSender.Checked Then
            DatosNoGuardados = True
            Call SubActivarDesactivarControl(False, False, True)
        End If

    End Sub

    Private Sub OpcionFFijo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionFFijo.CheckedChanged

        If eventSender.Checked Then
            DatosNoGuardados = True
            Call SubActivarDesactivarControl(False, False, True)
        End If

    End Sub

    Private Sub OpcionFMHorario_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionFMHorario.CheckedChanged

        If eventSender.Checked Then
            DatosNoGuardados = True
            ' FM is the only type that enables the multiplier expression.
            Call SubActivarDesactivarControl(True, True, False)
        End If

    End Sub

    Private Sub OpcionFHorario_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionFHorario.CheckedChanged

        If eventSender.Checked Then
            DatosNoGuardados = True
            ' FH enables the category but not the multiplier or the general option.
            Call SubActivarDesactivarControl(True, False, False)
        End If

    End Sub

    Private Sub OpcionFInvisible_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionFInvisible.CheckedChanged

        If eventSender.Checked Then
            DatosNoGuardados = True
            Call SubActivarDesactivarControl(False, False, True)
        End If

    End Sub

    Private Sub TextoExpresionFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoExpresionFormula.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' SubCondicionEcuacion gets the key code; if KeyAscii is 0 after the call, the key is
        ' marked handled and never reaches the box.
        Call SubCondicionEcuacion(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextoFormulaObservacion_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoFormulaObservacion.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Observation text has no key filter; KeyAscii is 0 here only for a NUL character.
        DatosNoGuardados = True
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextoExpresionFormula_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoExpresionFormula.TextChanged
        ' Also fires when text is inserted from the concept or function lists, so those inserts
        ' count as unsaved edits.
        DatosNoGuardados = True
    End Sub

    Private Sub TextoMultiFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMultiFormula.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' The multiplier box uses the same key filter as the value expression.
        Call SubCondicionEcuacion(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextoMultiFormula_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoMultiFormula.TextChanged
        DatosNoGuardados = True
    End Sub

    Private Sub TextoNombreFormula_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombreFormula.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        DatosNoGuardados = True

        ' Covalida la tecla precionada
        Call SubCondicionNombreConcepto(TextoNombreFormula, KeyAscii)

        If KeyAscii = 0 Then eventArgs.Handled = True

    End Sub

    Private Sub TextoOrden_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoOrden.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        DatosNoGuardados = True

        ' The order box keeps only keys accepted as an integer, which CShort later converts.
        Call SubCondicionNumeroEntero(TextoOrden, KeyAscii)

        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Empties every TextBox that is a direct child of the form; boxes nested in containers, the
    ''' combo, check boxes and option buttons keep their state.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        Dim DatoControl As Control

        For Each DatoControl In Me.Controls
            If TypeOf DatoControl Is TextBox Then
                DatoControl.Text = ""
            End If
        Next DatoControl
    End Sub

End Class
