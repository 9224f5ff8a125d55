' Shows an elliptical startup window, works out the data folder, and opens the Configuracion and
' Empresas tables of director.mdb through adapters that can write changes back. Settings from the
' first row of each table are copied into shared fields, and the main form's title and startup
' windows are set up before the form closes itself. If the database step fails, an error message
' is shown and none of the settings are copied. DefInstance keeps one shared default instance of
' the form.
Imports System.Data
Imports OleDb
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class Portada
    ''' <summary>
    ''' GDI call that returns a handle to the ellipse inscribed in the rectangle; it is passed to
    ''' SetWindowRgn so the window takes that shape.
    ''' </summary>
    Private Declare Function CreateEllipticRgn Lib "gdi32" _
        (ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer) As Integer
    Private Declare Function SetWindowRgn Lib "user32" _
    (ByVal hWnd As Integer, ByVal hRgn As Integer, ByVal bRedraw As Integer) As Integer

    Public Sub New()
        MyBase.New()
        ' The first instance becomes the default one when DefInstance is building it (flag set) or
        ' when this form is the entry-point class; later instances leave it alone.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any failure while checking the entry point, such as EntryPoint being Nothing,
                ' just skips the assignment.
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
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As Portada
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Portada
        Get
            ' A disposed form, for example one already closed, is replaced by a new one, and the
            ' flag makes New register it as the default.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Portada
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Portada)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub Portada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim x, y As Integer
        Dim Fila, Fila_Empresas As DataRow
        Dim BDConstructor_Configuracion As OleDbCommandBuilder
        Dim BDConstructor_Empresas As OleDbCommandBuilder
        Dim Region As Integer
        Dim SetRegion As Integer

        ' Converting pixels to twips and back gives the size in pixels again, e.g. 300 px at 15
        ' twips per pixel becomes 4500 twips, then 300.
        x = CInt(VB6.PixelsToTwipsX(Me.Width) / VB6.TwipsPerPixelX)
        y = CInt(VB6.PixelsToTwipsY(Me.Height) / VB6.TwipsPerPixelY)
        Region = Me.CreateEllipticRgn(0, 0, x, y)
        ' A nonzero bRedraw repaints the window at once with the new shape.
        SetRegion = Me.SetWindowRgn(Me.Handle.ToInt32, Region, -1)

        Me.Show()

        ' Errors no longer stop the method: Err.Number is checked once after the file open and
        ' once after the whole database block.
        On Error Resume Next
        FileOpen(1, Application.StartupPath & "\Ruta.txt", OpenMode.Input)

        If Err.Number <> 0 Then
            Ruta = Application.StartupPath
        Else
            ' The first field of Ruta.txt becomes the folder that holds director.mdb.
            Input(1, Ruta)
            FileClose()
        End If
        ' This clears the file error, so the later check sees only database errors.
        Err.Clear()
        BDConfiguracion = New OleDbDataAdapter("SELECT * FROM Configuracion", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
        BDEmpresas = New OleDbDataAdapter("SELECT * FROM Empresas", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=DB_PASSWORD")
        BDConstructor_Configuracion = New OleDbCommandBuilder(BDConfiguracion)
        BDConstructor_Empresas = New OleDbCommandBuilder(BDEmpresas)
        ' Bracket quoting lets the generated commands handle column names with spaces or reserved
        ' words.
        BDConstructor_Configuracion.QuotePrefix = "["
        BDConstructor_Configuracion.QuoteSuffix = "]"
        BDConstructor_Empresas.QuotePrefix = "["
        BDConstructor_Empresas.QuoteSuffix = "]"
        BDConfiguracion.UpdateCommand = BDConstructor_Configuracion.GetUpdateCommand
        BDConfiguracion.InsertCommand = BDConstructor_Configuracion.GetInsertCommand
        BDConfiguracion.DeleteCommand = BDConstructor_Configuracion.GetDeleteCommand
        BDEmpresas.UpdateCommand = BDConstructor_Empresas.GetUpdateCommand
        BDEmpresas.InsertCommand = BDConstructor_Empresas.GetInsertCommand
        BDEmpresas.DeleteCommand = BDConstructor_Empresas.GetDeleteCommand
        TConfiguracion = New DataTable
        TEmpresas = New DataTable
        BDConfiguracion.Fill(TConfiguracion)
        BDEmpresas.Fill(TEmpresas)
        ' Only the first row of each table is used; an empty table raises an error here, which the
        ' check below reports.
        Fila = TConfiguracion.Rows(0)
        Fila_Empresas = TEmpresas.Rows(0)

        If Err.Number <> 0 Then

            ' Style 16 shows the critical icon.
            MsgBox("No es posible abrir la base de datos.   Error : " & Err.Description, 16)
            LanbeRen.DefInstance.Cursor = Cursors.Default
            On Error GoTo 0
        Else
            On Error GoTo 0

            ' The value is regenerated only while it is zero. CInt(Rnd*10000)^2+315 always lies
            ' between 315 and 100000315 (Rnd 0.5 gives 5000^2+315 = 25000315), so this runs only
            ' once.
            If Fila("DocEmpleado").ToString = 0 Then

                Randomize(Microsoft.VisualBasic.DateAndTime.Timer)

                Fila = TConfiguracion.Rows(0)
                Fila("DocEmpleado") = (CInt(Rnd() * 10000) ^ 2) + 315
                ' Update writes the row back through the generated UpdateCommand, and
                ' AcceptChanges then marks it unchanged.
                BDConfiguracion.Update(TConfiguracion)
                TConfiguracion.AcceptChanges()

            End If

            SubDeterminarEstado(TEmpresas, TConfiguracion)
            ' Evaluacion and EstadoPrograma are read only after SubDeterminarEstado has run with
            ' both tables.
            If Evaluacion = True Then
                LanbeRen.DefInstance.Text = "LanbeRen 2010 - Sueldos y jornales   -   Empresa : " & Fila_Empresas("Empleador").ToString & "  -  Estado del programa : " & EstadoPrograma & " modo prueba"
            Else
                LanbeRen.DefInstance.Text = "LanbeRen 2010 - Sueldos y jornales   -   Empresa : " & Fila_Empresas("Empleador").ToString & "  -  Estado del programa : " & EstadoPrograma
            End If

            With LanbeRen.DefInstance
                'Maestro
                If Fila("MaestroVentana").ToString = "True" Then
                    .Cursor = Cursors.WaitCursor
                    .MainMenu1.MenuItems(0).MenuItems(0).Enabled = False
                    Maestro.DefInstance.Visible = True
                    .Cursor = Cursors.Default
                Else
                    Maestro.DefInstance.Close()
                End If
            End With

            ' A Directorio value of "0" gives a bare backslash; any other value is wrapped in
            ' backslashes, e.g. "Emp1" becomes "\Emp1\".
            If Fila_Empresas("Directorio").ToString = "0" Then
                Directorio = "\"
            Else
                Directorio = "\" & Fila_Empresas("Directorio").ToString & "\"
            End If

            Mayuscula = Fila("MayusculaApellido").ToString
            CambiarPunto = Fila("CambiarPunto").ToString
            BorrarDatoNuevoRegistro = Fila("BorrarDatosIngresados").ToString
        End If

        ' The form closes on both the success and the error path.
        Close()

    End Sub

End Class
