' Shows six yes/no settings that are stored in the single row of the Configuracion table, and lets
' the user edit them, inside the LanbeRen MDI window. Load fills a DataTable through an OleDb
' adapter and copies each column to its check box while DentroLoad is set. It then clears the
' flag, so later clicks count as user edits. Each check box handler writes its column back into
' row 0, saves the change with the adapter's Update and calls AcceptChanges; some handlers also
' refresh an in-memory flag. The mouse handlers set or clear the main window's status bar text,
' and closing the form re-enables a main menu item.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class Configuracion
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True only while Load copies stored values into the check boxes, so the handlers that test it
    ''' do not write back values that were just read.
    ''' </summary>
    Private DentroLoad As Boolean

    Public Sub New()
        MyBase.New()
        ' Keeps a single default instance: this form becomes it either when DefInstance is
        ' building one or when this form is the program's start-up type.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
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
        ' Places the form inside the main MDI window, which is shown first so the child has a
        ' visible parent.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As Configuracion
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Configuracion
        Get
            ' Builds a new form when none exists or the old one was closed and disposed; the flag
            ' tells the constructor to register it as the default instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Configuracion()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Configuracion)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        ' Integer division turns the WinForms masks into VB6-style codes: the left button
        ' (&H100000) gives 1, and Shift (&H10000) gives 1.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim MouseX As Single = CSng(VB6.PixelsToTwipsX(eventArgs.X))
        Dim MouseY As Single = CSng(VB6.PixelsToTwipsY(eventArgs.Y))
        ' Shows a hint in the first panel of the main window's status bar while the pointer is
        ' over the exit button.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    ''' <summary>
    ''' Ignores changes made by Load; otherwise it stores the new state in column CambiarPunto of
    ''' row 0, copies it to the CambiarPunto flag and saves at once.
    ''' </summary>
    Private Sub CheckCambiarPunto_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckCambiarPunto.CheckStateChanged
        Dim TFilaConfi As DataRow

        If DentroLoad Then Exit Sub
        TFilaConfi = TConfiguracion.Rows(0)
        If CheckCambiarPunto.CheckState = System.Windows.Forms.CheckState.Checked Then
            TFilaConfi("CambiarPunto") = True
            CambiarPunto = True
        Else
            TFilaConfi("CambiarPunto") = False
            CambiarPunto = False
        End If
        ' Update writes the changed row through the UpdateCommand built in Load, so each click is
        ' saved to the database immediately.
        BDConfiguracion.Update(TConfiguracion)
        TConfiguracion.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Same pattern for column MayusculaApellido, which is mirrored in the Mayuscula flag.
    ''' </summary>
    Private Sub CheckDatosMayuscula_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckDatosMayuscula.CheckStateChanged
        Dim TFilaConfi As DataRow

        If DentroLoad Then Exit Sub

        TFilaConfi = TConfiguracion.Rows(0)
        If CheckDatosMayuscula.CheckState = System.Windows.Forms.CheckState.Checked Then
            TFilaConfi("MayusculaApellido") = True
            Mayuscula = True
        Else
            TFilaConfi("MayusculaApellido") = False
            Mayuscula = False
        End If

        BDConfiguracion.Update(TConfiguracion)
        TConfiguracion.AcceptChanges()


    End Sub

    ''' <summary>
    ''' Same pattern for column BorrarDatosIngresados, which is mirrored in the
    ''' BorrarDatoNuevoRegistro flag.
    ''' </summary>
    Private Sub CheckBorrarDatoRegistro_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBorrarDatoRegistro.CheckStateChanged
        Dim TFilaConfi As DataRow

        If DentroLoad Then Exit Sub

        TFilaConfi = TConfiguracion.Rows(0)
        If CheckBorrarDatoRegistro.CheckState = System.Windows.Forms.CheckState.Checked Then
            TFilaConfi("BorrarDatosIngresados") = True
            BorrarDatoNuevoRegistro = True
        Else
            TFilaConfi("BorrarDatosIngresados") = False
            BorrarDatoNuevoRegistro = False
        End If

        BDConfiguracion.Update(TConfiguracion)
        TConfiguracion.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Same pattern, but this handler only changes the column BorrarDatosIngresadosGSueldo and sets
    ''' no in-memory flag.
    ''' </summary>
    Private Sub CheckIngresarSueldo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckIngresarSueldo.CheckStateChanged
        Dim TFilaConfi As DataRow

        If DentroLoad Then Exit Sub
        TFilaConfi = TConfiguracion.Rows(0)
        If CheckIngresarSueldo.CheckState = System.Windows.Forms.CheckState.Checked Then
            TFilaConfi("BorrarDatosIngresadosGSueldo") = True
        Else
            TFilaConfi("BorrarDatosIngresadosGSueldo") = False
        End If

        BDConfiguracion.Update(TConfiguracion)
        TConfiguracion.AcceptChanges()


    End Sub

    ''' <summary>
    ''' Only the MaestroVentana column changes here; no in-memory flag is set.
    ''' </summary>
    Private Sub CheckMaestro_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckMaestro.CheckStateChanged
        Dim TFilaConfi As DataRow

        If DentroLoad Then Exit Sub
        TFilaConfi = TConfiguracion.Rows(0)
        If CheckMaestro.CheckState = System.Windows.Forms.CheckState.Checked Then
            TFilaConfi("MaestroVentana") = True

        Else
            TFilaConfi("MaestroVentana") = False
        End If

        BDConfiguracion.Update(TConfiguracion)
        TConfiguracion.AcceptChanges()
    End Sub

    Private Sub Configuracion_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Set before anything else, so the CheckStateChanged handlers fired by the assignments
        ' below return early.
        DentroLoad = True
        Dim CmdBuilder As OleDb.OleDbCommandBuilder
        Dim TFilaConfi As DataRow

        Call SubIconSalir(Image2)
        With Me
            ' Size and position are given in VB6 twips (9300 wide by 4860 high) and converted to
            ' pixels.
            .Height = VB6.TwipsToPixelsY(4860)
            .Width = VB6.TwipsToPixelsX(9300)
            .Top = VB6.TwipsToPixelsY(50)
        End With

        ' From here on, an error does not stop Load; execution carries on with the statement after
        ' the one that failed.
        On Error Resume Next
        ' Reads the whole Configuracion table from director.mdb, in the folder named by Ruta.
        BDConfiguracion = New OleDb.OleDbDataAdapter("SELECT * FROM Configuracion", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=CLAVE_BASE_DATOS")
        CmdBuilder = New OleDb.OleDbCommandBuilder(BDConfiguracion)
        ' Square brackets quote table and column names in the generated SQL, so names that clash
        ' with Jet keywords still work.
        CmdBuilder.QuotePrefix = "["
        CmdBuilder.QuoteSuffix = "]"
        ' The command builder derives these commands from the SELECT; it needs a primary key in
        ' the table to produce the update and delete commands.
        BDConfiguracion.UpdateCommand = CmdBuilder.GetUpdateCommand
        BDConfiguracion.InsertCommand = CmdBuilder.GetInsertCommand
        BDConfiguracion.DeleteCommand = CmdBuilder.GetDeleteCommand
        TConfiguracion = New DataTable
        BDConfiguracion.Fill(TConfiguracion)
        ' Only the first row is ever read or written in this form.
        TFilaConfi = TConfiguracion.Rows(0)

        If FunErrorADONET() Then Exit Sub
        ' With Option Strict Off, the column's text, such as "True" or "False", is converted to
        ' Boolean to choose the check state.
        If TFilaConfi("BorrarDatosIngresadosGSueldo").ToString Then
            CheckIngresarSueldo.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            CheckIngresarSueldo.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If TFilaConfi("RedondeoTotalNeto").ToString Then
            CheckRedondeo.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            CheckRedondeo.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If TFilaConfi("BorrarDatosIngresados").ToString Then
            CheckBorrarDatoRegistro.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            CheckBorrarDatoRegistro.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If TFilaConfi("MaestroVentana").ToString Then
            CheckMaestro.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            CheckMaestro.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If TFilaConfi("MayusculaApellido").ToString Then
            CheckDatosMayuscula.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            CheckDatosMayuscula.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If TFilaConfi("CambiarPunto").ToString Then
            CheckCambiarPunto.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            CheckCambiarPunto.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' From here on, changes to the check boxes are saved.
        DentroLoad = False
        On Error GoTo 0
    End Sub

    Private Sub Configuracion_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        ' Maps pixel coordinates into the form's VB6 user scale, which is 9180 by 4068.66 units.
        Dim MouseX As Single = CSng(VB6.FromPixelsUserX(eventArgs.X, 0, 9180, 0))
        Dim MouseY As Single = CSng(VB6.FromPixelsUserY(eventArgs.Y, 0, 4068.66, 0))
        ' Moving over the form background clears the hint set by the exit button.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub Configuracion_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Re-enables the second item under the main menu's first menu when this window closes.
        LanbeRen.DefInstance.MainMenu1.MenuItems(0).MenuItems(1).Enabled = True
    End Sub

    Private Sub DisenoAdministrar_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisenoAdministrar.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    Private Sub Configuracion_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Passes this form to SubVerEstadoVentana each time it becomes active.
        Call SubVerEstadoVentana(Me)
    End Sub

    ''' <summary>
    ''' Writes RedondeoTotalNeto and saves. This handler does not test DentroLoad, so it also runs
    ''' when Load sets CheckRedondeo.
    ''' </summary>
    Private Sub CheckRedondeo_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckRedondeo.CheckStateChanged
        Dim TFilaConfi As DataRow

        TFilaConfi = TConfiguracion.Rows(0)
        If CheckRedondeo.CheckState = System.Windows.Forms.CheckState.Checked Then
            TFilaConfi("RedondeoTotalNeto") = True

        Else
            TFilaConfi("RedondeoTotalNeto") = False
        End If

        BDConfiguracion.Update(TConfiguracion)
        TConfiguracion.AcceptChanges()
    End Sub

End Class
