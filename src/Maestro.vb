' Maestro is an MDI child window of LanbeRen that acts as a launcher: each button opens another
' window through that window's DefInstance, then disables a fixed LanbeRen menu entry for it. Most
' buttons first ask Operacion whether the window is restricted and stop when the answer is True.
' The two salary query and listing buttons also require the IClave password dialog to leave
' ClaveAcceso True. MouseMove handlers write hints into the first panel of LanbeRen's status bar.
' Load sets MaestroVentana True and Closed sets it False, while one shared instance is kept
' through DefInstance and rebuilt once disposed.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Maestro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shared default instance handed out by DefInstance; it is assigned by the getter or by
    ''' the constructor, and is replaced only when it is Nothing or disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Maestro
    ''' <summary>
    ''' True only while the DefInstance getter is running New, so the constructor can tell it is
    ''' building the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Windows show command passed as nShowCmd, asking the shell to display the launched program's
    ''' window normally.
    ''' </summary>
    Private Const SW_SHOW As Short = 5

    ''' <summary>
    ''' ANSI shell launcher; a return value greater than 32 means success, and 32 or less is an
    ''' error code.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    ''' <summary>
    ''' Registers itself as the default instance when built by DefInstance or when Maestro is the
    ''' assembly's entry-point type; any other New leaves the existing default alone. It then
    ''' builds, parents and shows the window.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' EntryPoint is Nothing when the assembly has no entry point; the resulting
                    ' exception is swallowed by the empty Catch and the instance is simply not
                    ' registered.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
        ' Building the form also makes it an MDI child of LanbeRen and shows both windows.
        ' Reading DefInstance after this window was closed therefore opens a new visible copy.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Lazily creates the form: a Nothing or disposed field triggers a new construction, so after
    ''' this window is closed (which disposes a non-modal form) the next read builds and shows a
    ''' fresh one. The setter stores any value unchecked, and storing Nothing forces a rebuild on
    ''' the next read.
    ''' </summary>
    Public Shared Property DefInstance() As Maestro
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is raised around New so that the constructor stores Me before it shows
                ' the window. Any read of DefInstance made during that construction, for example
                ' while Load or Activated runs, then finds this object instead of starting a
                ' second one.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Maestro()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Maestro)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' ShowDialog blocks until the version dialog closes, so the wait cursor on LanbeRen stays for
    ''' the whole time the dialog is open.
    ''' </summary>
    Private Sub BotonAcerca_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonAcerca.Click
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        version.DefInstance.ShowDialog()
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Same shape as the other launch buttons: a True result from the restriction check exits
    ''' before the cursor, the target window or the menu is touched. Otherwise the target is
    ''' activated and its menu entry disabled.
    ''' </summary>
    Private Sub BotonCamposSIJP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCamposSIJP.Click
        Dim Ventana As String = "Maestro de campos SIJP"

        ' True means the window is restricted; nothing is opened and no menu entry changes.
        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Reading MACampoSIJP's DefInstance supplies the window that Activate brings to the
            ' front.
            MACampoSIJP.DefInstance.Activate()
            ' Fixed index path into LanbeRen's main menu. Reordering that menu changes which
            ' entry gets disabled here and in the other button handlers.
            .MainMenu1.MenuItems.Item(2).MenuItems.Item(9).MenuItems.Item(1).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub

    Private Sub BotonCamposSIJP_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCamposSIJP.MouseMove
        ' VB6-style arguments: Left is &H100000 in MouseButtons, so it gives Button 1, Right gives
        ' 2 and Middle gives 4. Shift divides the modifier flags by &H10000, so Shift gives 1,
        ' Control 2 and Alt 4. X and Y are the pointer position converted to twips.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' The hint stays in panel 0 until another MouseMove replaces it; the form's own MouseMove
        ' clears it.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para ingresar a Maestro de Campos SIJP"
    End Sub

    Private Sub BotonEstructuraSIJP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonEstructuraSIJP.Click
        Dim Ventana As String = "Estructura de datos de Archivos SIJP"

        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            EDatosSIJP.DefInstance.Activate()
            ' Index 3 of the same submenu 2, 9 whose item 1 belongs to the SIJP fields window.
            .MainMenu1.MenuItems.Item(2).MenuItems.Item(9).MenuItems.Item(3).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub

    Private Sub BotonEstructuraSIJP_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonEstructuraSIJP.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para ingresar a Estructura de datos de archivo SIJP"
    End Sub

    ''' <summary>
    ''' Unlike most buttons, this one uses FnRestriccionVentana rather than the GSueldos variant,
    ''' and it also refuses while the Estado menu entry is disabled.
    ''' </summary>
    Private Sub BotonGSueldo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonGSueldo.Click
        Dim Ventana As String = "Generación de sueldos"
        If Operacion.FnRestriccionVentana(Ventana) = True Then
            Return
        End If

        ' A disabled item 13 under menu 2 is read as the Estado window being open, as the message
        ' says.
        If LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems(13).Enabled = False Then
            ' Critical message only; the salary generation window is not opened and no menu entry
            ' changes.
            MsgBox("Si la ventana Estado está abierta, no es posible ingresar a la ventana Generación de sueldos.", MsgBoxStyle.Critical)
        Else
            With LanbeRen.DefInstance
                .Cursor = System.Windows.Forms.Cursors.WaitCursor
                GSueldos.DefInstance.Activate()
                ' Generation uses item 0 of menu 1. Query/print uses item 1 and listings use item
                ' 2 of the same menu.
                .MainMenu1.MenuItems.Item(1).MenuItems.Item(0).Enabled = False
                .Cursor = System.Windows.Forms.Cursors.Default
            End With
        End If
    End Sub

    Private Sub BotonGSueldo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonGSueldo.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Generación de sueldos"
    End Sub

    ''' <summary>
    ''' Two restriction checks run in order, general first and then the GSueldos one; either
    ''' returning True stops before the password dialog is shown.
    ''' </summary>
    Private Sub BotonISueldo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonISueldo.Click
        Dim Ventana As String = "Consulta/Impresión de sueldos"
        If Operacion.FnRestriccionVentana(Ventana) = True Then Exit Sub

        Ventana = "Consulta/Impresión de sueldos"
        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub
        ' Modal: the handler waits here until IClave closes, and only then reads ClaveAcceso.
        IClave.DefInstance.ShowDialog()
        ' False leaves ISueldos unopened and the menu untouched.
        If ClaveAcceso = False Then Exit Sub
        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            ISueldos.DefInstance.Activate()
            .MainMenu1.MenuItems.Item(1).MenuItems.Item(1).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub

    Private Sub BotonISueldo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonISueldo.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Consulta/Impresión de sueldos"
    End Sub

    ''' <summary>
    ''' Only the GSueldos restriction applies here, followed by the password dialog.
    ''' </summary>
    Private Sub BotonLSueldo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonLSueldo.Click
        Dim Ventana As String = "Listados de sueldos"
        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub
        With LanbeRen.DefInstance
            IClave.DefInstance.ShowDialog()
            ' Exit Sub inside the With block leaves before the cursor changes, so LanbeRen's
            ' cursor is never left as WaitCursor on this path.
            If ClaveAcceso = False Then Exit Sub
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            LSueldos.DefInstance.Activate()
            .MainMenu1.MenuItems.Item(1).MenuItems.Item(2).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub

    Private Sub BotonLSueldo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonLSueldo.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Listados de sueldos"
    End Sub

    Private Sub BotonMAConcepto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonMAConcepto.Click
        Dim Ventana As String = "Maestro de conceptos de empleados"

        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            MAConcepto.DefInstance.Activate()
            ' Submenu 2, 0 holds the employee-related entries used here: item 1 for new employee,
            ' item 2 for modify/delete employee, and item 4 for the employee concept master.
            .MainMenu1.MenuItems.Item(2).MenuItems.Item(0).MenuItems.Item(4).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub
    Private Sub BotonMAConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonMAConcepto.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Maestro de conceptos de empleados"
    End Sub

    Private Sub BotonMConcepto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonMConcepto.Click
        Dim Ventana As String = "Modificar/Eliminar concepto"

        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            MConcepto.DefInstance.Activate()
            ' Submenu 2, 5 holds the concept entries: item 1 for new concept and item 2 for
            ' modify/delete concept.
            .MainMenu1.MenuItems.Item(2).MenuItems.Item(5).MenuItems.Item(2).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub
    Private Sub BotonMConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonMConcepto.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Modificar/Eliminar concepto"
    End Sub

    Private Sub BotonMEmpleado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonMEmpleado.Click
        Dim Ventana As String = "Modificar/Eliminar empleado"

        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            MEmpleado.DefInstance.Activate()
            .MainMenu1.MenuItems.Item(2).MenuItems.Item(0).MenuItems.Item(2).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub
    Private Sub BotonMEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonMEmpleado.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Modificar/Eliminar empleado"
    End Sub

    Private Sub BotonNCategoria_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonNCategoria.Click
        Dim Ventana As String = "Nueva categoría"

        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            NCategoria.DefInstance.Activate()
            ' Written through LanbeRen.DefInstance instead of the With reference, but both name
            ' the same form object.
            LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(4).MenuItems.Item(1).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub
    Private Sub BotonNCategoria_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonNCategoria.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Nueva categoría"
    End Sub

    Private Sub BotonNConcepto_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonNConcepto.Click
        Dim Ventana As String = "Nuevo concepto"

        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            NConcepto.DefInstance.Activate()
            LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(5).MenuItems.Item(1).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub

    Private Sub BotonNConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonNConcepto.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Nuevo concepto"
    End Sub

    Private Sub BotonNEmpleado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonNEmpleado.Click
        Dim Ventana As String = "Nuevo empleado"

        If Operacion.FnRestriccionVentanaGSueldos(Ventana) = True Then Exit Sub

        With LanbeRen.DefInstance
            .Cursor = System.Windows.Forms.Cursors.WaitCursor
            NEmpleado.DefInstance.Activate()
            .MainMenu1.MenuItems.Item(2).MenuItems.Item(0).MenuItems.Item(1).Enabled = False
            .Cursor = System.Windows.Forms.Cursors.Default
        End With
    End Sub
    Private Sub BotonNEmpleado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonNEmpleado.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para abrir Nuevo empleado"
    End Sub

    ''' <summary>
    ''' Closing raises Maestro_Closed, which re-enables the menu entry and clears MaestroVentana.
    ''' The next read of DefInstance then builds a new window.
    ''' </summary>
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
    ''' Hands a mailto address to the shell so the system's default mail handler opens a new
    ''' message.
    ''' </summary>
    Private Sub EtiquetaEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EtiquetaEmail.Click
        ' Genera un mail de contacto.

        On Error Resume Next
        ' The window handle becomes the Integer owner argument expected by the Declare.
        Dim hwnd As Integer = Me.Handle.ToInt32()
        Dim op, parameters, directory, archivo As String


        archivo = "mailto:" & EtiquetaEmail.Text
        op = "open"
        ' Empty strings rather than vbNullString (Nothing): Mono's marshalling of a Declare's String
        ' argument fails on Nothing once the call returns.
        parameters = ""
        directory = ""


        Dim Resultado As Integer = ShellExecute((hwnd), op, archivo, parameters, directory, SW_SHOW)
        ' Under On Error Resume Next a runtime error from the call does not stop the handler; it
        ' is reported here, as is a result of 32 or less, which is how the shell reports failure.
        If Err.Number <> 0 OrElse Resultado <= 32 Then MsgBox("No es posible realizar el enlace con el correo electrónico.   Error : " & Err.Description, MsgBoxStyle.Exclamation)
        ' Restores normal error handling for the rest of the handler.
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Sets icons, fixed size and position, the open flag, and which labels show for the current
    ''' program edition.
    ''' </summary>
    Private Sub Maestro_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        SubIconGenerico(Me.Image1, "User")
        SubIconGenerico(Me.Image5, "15-33")
        SubIconGenerico(Me.Image9, "GRAPH14")
        SubIconGenerico(Me.Image11, "_In Box")
        SubIconSalir(Me.Image2)

        ' Set True here and back to False in Maestro_Closed, marking for other code that this
        ' window is open.
        MaestroVentana = True

        With Me
            ' Sizes are given in twips and converted to pixels. At 15 twips per pixel (96 DPI),
            ' 5910 by 9675 twips gives 394 by 645 pixels, and Top of 10 twips is about 0.67 pixel,
            ' which rounds to 1 when stored.
            .Height = VB6.TwipsToPixelsY(5910)
            .Width = VB6.TwipsToPixelsX(9675)
            .Top = VB6.TwipsToPixelsY(10)
        End With


        ' The Profesional edition hides the email and note labels. Any other value shows them and
        ' sets the trial text, while EtiquetaDiasPrueba is left unchanged in the Profesional case.
        If EstadoPrograma = "Profesional" Then
            Me.EtiquetaEmail.Visible = False
            Me.EtiquetaNota.Visible = False
        Else
            Me.EtiquetaEmail.Visible = True
            Me.EtiquetaNota.Visible = True
            ' Only a Directorio equal to a lone backslash gets the registration message; every
            ' other directory clears the label.
            If Directorio = "\" Then
                EtiquetaDiasPrueba.Text = "Registre gratis LanbeRen 2010 para su prueba por tiempo limitado por única vez, para la empresa raíz."
            Else
                EtiquetaDiasPrueba.Text = ""
            End If
        End If


    End Sub

    Private Sub Maestro_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' The same VB6 argument conversion as the button handlers.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Moving over the form's background rather than a button empties the hint, so a button's
        ' text does not linger after the pointer leaves it.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
    End Sub

    ''' <summary>
    ''' Undoes what Load and the menu state imply while Maestro is open: item 0 of LanbeRen's menu 0
    ''' becomes enabled again and MaestroVentana is cleared.
    ''' </summary>
    Private Sub Maestro_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        LanbeRen.DefInstance.MainMenu1.MenuItems(0).MenuItems.Item(0).Enabled = True
        MaestroVentana = False
    End Sub

    ''' <summary>
    ''' Runs every time this window gains focus, not only on first show, passing the form itself to
    ''' SubVerEstadoVentana.
    ''' </summary>
    Private Sub Maestro_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        SubVerEstadoVentana(Me)
    End Sub
End Class
