' A data-entry form that registers a new variable field (Tipo "V") in SCampoSIJP with either an
' alphanumeric or a numeric value, then adds a matching row to SEmpleadosCampoSIJP for each row of
' Variable.TTabla4. The option buttons decide which value box and the formula button are enabled,
' and which value is saved. Editing sets DatosNoGuardados, and the Closing handler reads it to
' offer registration before the form closes. Registration runs under On Error Resume Next and
' checks Err.Number at fixed points. The shared DefInstance property keeps one reusable instance.
Imports Microsoft.VisualBasic.Compatibility

Friend Class NCampoSIJP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Set True by option changes, key presses in the name and alphanumeric boxes, and any numeric
    ''' text change. Reset to False on load and after the main row is saved.
    ''' </summary>
    Private DatosNoGuardados As Boolean

    Public Sub New()
        MyBase.New()
        ' An instance becomes the default when the DefInstance getter is building it, or when this
        ' form's type declares the entry point. Assembly.EntryPoint is Nothing in a library, so
        ' that lookup can throw, and the empty Catch ignores it.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'Para el formulario de inicio, la primera instancia creada es la instancia predeterminada.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
        ' Constructing the form also shows it inside the LanbeRen MDI parent, so reading
        ' DefInstance when no live instance exists opens the window.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As NCampoSIJP
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As NCampoSIJP
        Get
            ' A closed, non-modal form is disposed, so after the form has been closed a fresh
            ' instance is built rather than returning the dead one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New NCampoSIJP
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As NCampoSIJP)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ' ==============================================================================
    '  ***** Botón para crear, editar u obtener valor de la variable calculada *****
    ' ==============================================================================
    Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click
        ' The numeric box's current text is copied into the formula window before that window is
        ' called with the box itself.
        EFormula.DefInstance.TextoExpresionFormula.Text = TextoValorNumerico.Text
        Call Operacion.SubLlamarEFormula(TextoValorNumerico)    'Llamada a la ventana de expresiones
    End Sub

    ' ============================================
    '  ***** Botón para registrar el nuevo campo *****
    ' ============================================
    Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
        Dim ErrorComponerNombreCampo As Boolean

        ' Errors only set Err and execution continues. Every later check at the open, build, save
        ' and per-employee steps depends on this.
        On Error Resume Next

        Call Operacion.SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")    'Para enlazar los campos de la formula a los empleados.
        Call Operacion.SubAbrirTablaBD2("SELECT * FROM SEmpleadosCampoSIJP")
        Call Operacion.SubAbrirTablaBD3("SELECT * FROM SCampoSIJP")
        Call Operacion.SubAbrirTablaBD4("SELECT * FROM SEmpleados ORDER BY Legajo")
        ' Stops before touching any table if opening reported an ADO.NET error.
        If Comentario.FunErrorADONET() Then Exit Sub
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim TFilaNueva As DataRow = Variable.TTabla3.NewRow
        With TFilaNueva
            ' The employer is copied from the first existing SCampoSIJP row. If that table is
            ' empty, Rows(0) raises an error, and the check below reports "data not correct"
            ' without adding the row.
            TFilaNueva.Item("Empleador") = Variable.TTabla3.Rows(0).Item("Empleador").ToString
            TFilaNueva.Item("NombreCampo") = TextoNombre.Text
            TFilaNueva.Item("Tipo") = "V"
            If OpcionAlfanumerico.Checked Then
                ' "A" or "N" in Expresion records which kind of value is stored in Valor.
                TFilaNueva.Item("Expresion") = "A"
                TFilaNueva.Item("Valor") = TextoValorAlfanumerico.Text
            Else
                TFilaNueva.Item("Expresion") = "N"
                TFilaNueva.Item("Valor") = TextoValorNumerico.Text
            End If
        End With

        ' Err.Number here covers every failure since On Error Resume Next, including
        ' column-assignment errors while building the row.
        If Err.Number = 0 Then    'Pregunto si en el paso anterior hubo error. Si no hay error doy de alta el nuevo campo.
            Variable.TTabla3.Rows.Add(TFilaNueva)
            ' Each save is followed by AcceptChanges. Exit Sub skips the cursor reset at the end,
            ' so the cursor is restored before leaving.
            Variable.BDTabla3.Update(Variable.TTabla3)
            Variable.TTabla3.AcceptChanges()
            If Err.Number Then
                MsgBox("Los datos no pueden ser registrados." & "   Error : " & Err.Description, vbCritical)
                LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                MsgBox("El campo ha sido registrado con éxito.", vbInformation)

                ' The loop counter is the shared Variable.Ciclo, so anything else using it is
                ' overwritten here. Each employee row is saved with its own Update call.
                For Variable.Ciclo = 0 To Variable.TTabla4.Rows.Count - 1
                    Dim TFilaNueva2 As DataRow = Variable.TTabla2.NewRow
                    Dim TFilaEmpleado As DataRow = Variable.TTabla4.Rows(Variable.Ciclo)
                    With TFilaNueva2
                        TFilaNueva2.Item("Empleador") = TFilaEmpleado.Item("Empleador").ToString
                        TFilaNueva2.Item("Legajo") = TFilaEmpleado.Item("Legajo").ToString
                        TFilaNueva2.Item("Apellido") = TFilaEmpleado.Item("Apellido").ToString
                        TFilaNueva2.Item("Nombre") = TFilaEmpleado.Item("Nombre").ToString
                        TFilaNueva2.Item("NombreCampo") = TextoNombre.Text
                        If OpcionAlfanumerico.Checked Then
                            TFilaNueva2.Item("Expresion") = "A"
                            TFilaNueva2.Item("Valor") = TextoValorAlfanumerico.Text
                        Else
                            TFilaNueva2.Item("Expresion") = "N"
                            TFilaNueva2.Item("Valor") = TextoValorNumerico.Text
                        End If
                    End With

                    Variable.TTabla2.Rows.Add(TFilaNueva2)
                    Variable.BDTabla2.Update(Variable.TTabla2)
                    Variable.TTabla2.AcceptChanges()
                    ' A failed employee gets its own message, and the flag is set. Err is then
                    ' cleared so the next iteration's check is not stale. For example, with three
                    ' employees where the second fails, rows one and three are still linked, and
                    ' the closing success message is skipped.
                    If Err.Number Then
                        MsgBox("No se pudo enlazar el campo para el empleado " & UCase(TFilaEmpleado.Item("Apellido").ToString & " " & TFilaEmpleado.Item("Nombre").ToString) & ".   Error : " & Err.Description, vbCritical)
                        ErrorComponerNombreCampo = True
                        Err.Clear()
                    End If
                Next

                ' The "linked to all employees" message appears only if no employee save failed.
                If Not ErrorComponerNombreCampo Then
                    MsgBox("El campo fue enlazado a todos los empleados.", vbInformation)
                End If

                ' Boxes are cleared only when the shared option asks for it. The unsaved flag is
                ' reset whenever the main row was saved, even if some employee links failed.
                If Variable.BorrarDatoNuevoRegistro Then Call SubLimpiarTexto()
                DatosNoGuardados = False
            End If
        Else
            MsgBox("Los datos no son correctos." & "   Error : " & Err.Description, vbCritical)
        End If

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
        ' Restores normal error raising for the rest of the call chain.
        On Error GoTo 0
    End Sub

    ' =====================================
    '  ***** Botón para salir del form *****
    ' =====================================
    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub


    ' =====================================
    '  ***** Carga de la pantalla    *****
    ' =====================================
    Private Sub NCampoSIJP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call Icono.SubIconRegistrar(Image3)
        Call Icono.SubIconSalir(Image2)
        ' The fixed size is given in twips and converted to pixels for the current screen
        ' resolution.
        Me.Width = VB6.TwipsToPixelsX(10230)
        Me.Height = VB6.TwipsToPixelsY(3570)
        DatosNoGuardados = False
    End Sub

    ' =========================================================================
    '  ***** Desactivar las variables alfanumericas o numericas          *****
    ' =========================================================================

    Private Sub OpcionAlfanumerico_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionAlfanumerico.CheckedChanged
        ' CheckedChanged fires for both the button being unchecked and the one being checked.
        ' Acting only when Checked is True keeps the toggle from running twice. Checked is read
        ' late-bound from an Object.
        If eventSender.Checked Then
            DatosNoGuardados = True
            Call SubActivarDesactivar(True, False)
        End If
    End Sub

    Private Sub OpcionNumerico_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcionNumerico.CheckedChanged
        If eventSender.Checked Then
            DatosNoGuardados = True
            Call SubActivarDesactivar(False, True)
        End If
    End Sub

    ''' <summary>
    ''' The parameters are only read. Numeric mode also enables the formula button, since formulas
    ''' only fill the numeric value.
    ''' </summary>
    Private Sub SubActivarDesactivar(ByRef Alfanumerico As Boolean, ByRef Numerico As Boolean)
        EtiquetaValorAlfanumerico.Enabled = Alfanumerico
        TextoValorAlfanumerico.Enabled = Alfanumerico
        TextoValorNumerico.Enabled = Numerico
        EtiquetaValorNumerico.Enabled = Numerico
        BotonFormula.Enabled = Numerico
    End Sub


    '    ********************************************************************** 
    '    **********     ENTER = registrar campo         ESC = salir     ********** 
    '    ********************************************************************** 
    Private Sub TextoNombre_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombre.KeyPress
        ' Any key press marks the form as unsaved. A NUL character is swallowed.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        DatosNoGuardados = True
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub TextoValorAlfanumerico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorAlfanumerico.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        DatosNoGuardados = True
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' TextChanged also catches text set by code, for example from the formula window, not only
    ''' typed text.
    ''' </summary>
    Private Sub TextoValorNumerico_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextoValorNumerico.TextChanged
        DatosNoGuardados = True
    End Sub


    Private Sub TextoValorNumerico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorNumerico.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Called on every key press, before the NUL check.
        Call Operacion.SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub


    ''' <summary>
    ''' Choosing Yes runs registration and cancels this close, so the form stays open. A successful
    ''' save clears the flag, so the next close proceeds. Choosing No and the no-changes path do the
    ''' same cleanup.
    ''' </summary>
    Private Sub NCampoSIJP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If DatosNoGuardados Then
            If MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", vbQuestion + vbYesNo) = vbYes Then
                BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
                e.Cancel = True
            Else
                ' Re-enables the main-menu entry at indices 2, 9, 0 and reactivates Maestro if
                ' Variable.MaestroVentana is set.
                LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(9).MenuItems(0).Enabled = True
                If Variable.MaestroVentana Then
                    Maestro.DefInstance.Activate()
                End If
                Variable.CancelarOperacion = False
            End If
        Else
            LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(9).MenuItems(0).Enabled = True
            If Variable.MaestroVentana Then
                Maestro.DefInstance.Activate()
            End If
            Variable.CancelarOperacion = False
        End If
    End Sub


    Private Sub SubLimpiarTexto()
        Dim Control As System.Windows.Forms.Control
        ' Controls holds only direct children, so text boxes inside containers are not cleared.
        For Each Control In Controls
            If TypeOf Control Is System.Windows.Forms.TextBox Then Control.Text = ""
        Next Control
    End Sub


    Private Sub NCampoSIJP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Runs each time this window becomes the active MDI child.
        Call Operacion.SubVerEstadoVentana(Me)
    End Sub
End Class
