Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports OleDb
''' <summary>
''' Lets the user pick an employer from the Empresas table, shows a generated status code for it,
''' offers to email that code, and writes an entered value into the employer's DocEmpleador column.
''' Every handler reloads data through SubAbrirEmpresas and SubAbrirConfiguracion. These replace the
''' shared adapters BDEmpresas and BDConfiguracion and the tables TEmpresas and TConfiguracion.
''' Later steps read row 0 of those tables, so each handler opens them before reading. After
''' registering, SubDeterminarEstado and SubComunicarEstado update the program state, and the main
''' window title is rebuilt from it.
''' </summary>
Friend Class NEstado
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' ANSI ShellExecute, used to hand a mailto: URI to the default mail handler; SW_SHOW asks for
    ''' a normal visible window.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
	Private Const SW_SHOW As Short = 5

	Private Shared m_vb6FormDefInstance As NEstado
	''' <summary>
	''' True only while the DefInstance getter is constructing, so the constructor knows to register
	''' itself as the default instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		' Registers itself as default only when built by DefInstance or when this form's type
		' declares the entry point; any other instance leaves the existing default alone.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
		' Each instance becomes an MDI child of the main form and shows itself, so calling New
		' alone displays the form.
		Me.MdiParent = LanbeRen.DefInstance
		LanbeRen.DefInstance.Show()
		Me.Show()
	End Sub

	Public Shared Property DefInstance() As NEstado
		Get
			' Closing the form disposes it, so the next DefInstance access builds a fresh form
			' instead of returning the disposed one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New NEstado()
                m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As NEstado)
			m_vb6FormDefInstance = Value
		End Set
    End Property
	
	Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
		If CombinadaEmpleador.Text = "" Then
			MsgBox("Faltan datos requeridos.", 16)
		Else
			' From here, errors do not throw; they are caught only where FunErrorADONET or
			' Err.Number is checked, including a missing row 0 when no employer matches.
			On Error Resume Next
			SubAbrirEmpresas("SELECT DocEmpleador, Empleador, CUIT, Directorio FROM Empresas WHERE Empleador = ?", CombinadaEmpleador.Text)
			SubAbrirConfiguracion("SELECT * FROM Configuracion")
			If FunErrorADONET() Then Exit Sub
			
			' 292 is Yes/No with a question icon and the second button as default; 6 is the Yes
			' result. In the MsgBox calls, 16 shows the critical icon and 64 the information icon.
			If MsgBox("ATENCION: Los datos que está por registrar pueden modificar el funcionamiento del programa. ¿Quiere continuar de todas maneras?", 292) = 6 Then
				With TEmpresas.Rows(0)
					' Stores the typed number plus a fixed offset, so "100" becomes 1436358;
					' non-numeric text makes CDbl fail and sets Err, which the next check reports
					' before anything is saved.
					.Item("DocEmpleador") = CDbl(TextoVersion.Text) + 1436258
					If (Err.Number <> 0) Then
						MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
						On Error GoTo 0
                        Return
                    End If
					
					' Sends the changed row through the builder's UPDATE; AcceptChanges then marks
					' it unchanged so a later Update does not resend it.
					BDEmpresas.Update(TEmpresas)
					TEmpresas.AcceptChanges()
					If (Err.Number <> 0) Then
						MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, 16)
						On Error GoTo 0
                        Return
                    Else
						MsgBox("Los datos fueron registrados.", 64)
					End If
				End With
			End If
			' Runs whether or not the user confirmed, so the state and title are refreshed from
			' the loaded rows even when nothing was saved.
			Call SubDeterminarEstado(TEmpresas, TConfiguracion)
			
			With TEmpresas.Rows(0)
				If (Err.Number <> 0) Then
					MsgBox("Los datos no son correctos.   Error : " & Err.Description, 16)
				Else
					If Evaluacion Then
                        LanbeRen.DefInstance.Text = "LanbeRen 2010 - Sueldos y jornales   -   Empresa : " & .Item("Empleador").ToString & "  -  Estado del programa : " & EstadoPrograma & " modo prueba"
					Else
                        LanbeRen.DefInstance.Text = "LanbeRen 2010 - Sueldos y jornales   -   Empresa : " & .Item("Empleador").ToString & "  -  Estado del programa : " & EstadoPrograma
					End If
					
					Call SubComunicarEstado(.Item("Empleador").ToString)
					' A Directorio of "0" marks the root employer, which uses the plain "\" path;
					' any other value becomes a subfolder such as "\name\".
					If .Item("Directorio").ToString = "0" Then
						Directorio = "\"
					Else
						Directorio = "\" & .Item("Directorio").ToString & "\"
					End If
					Me.Focus()
				End If
			End With
			On Error GoTo 0
		End If
		
	End Sub
	
	Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Mayus As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Only the status bar hint is used from this handler.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para registrar los datos ingresados"
	End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub
	
	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Mayus As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub
	
	Private Sub CombinadaEmpleador_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaEmpleador.SelectedIndexChanged
		Dim TEmpleador, TPrograma As DataRow
		On Error Resume Next
		
		' Parameterized lookup of the chosen employer; the value binds to the single ?
		' placeholder.
		SubAbrirEmpresas("SELECT Empleador, Domicilio, Actividad, LugarPago, CUIT, Inscripcion, Inscripcion, Caja, PeriodoDeposito, FechaDeposito, BancoDeposito, DocEmpleador, Directorio FROM Empresas WHERE Empleador = ?", CombinadaEmpleador.Text)
		SubAbrirConfiguracion("SELECT * FROM Configuracion")
		
		TEmpleador = TEmpresas.Rows(0)
		TPrograma = TConfiguracion.Rows(0)
		If (FunErrorADONET()) Then Exit Sub
		' Error trapping ends here, so a failure while building the code below raises an
		' exception.
		On Error GoTo 0
		If TEmpleador.Item("Directorio").ToString = "0" Then
			TextoRaiz.Text = "Empresa raíz"
		Else
			TextoRaiz.Text = "Empresa no raíz"
		End If
		TextoCodigo.Text = FnCalculoCodigo(TEmpleador, TPrograma)
	End Sub
	
	''' <summary>
	''' Builds a code from three parts: characters 7–8 of CUIT, the square root of DocEmpleado minus
	''' 315, and the length of Empleador plus 13. A random draw picks one of four orders, and the
	''' last digit 1–4 records which order was used. Example: CUIT "20123456789", DocEmpleado 340
	''' and Empleador "ACME" give "56", 5 and 17; the first order yields "565171", the second
	''' "175562". A non-square value gives decimals, and a value below 315 gives NaN.
	''' </summary>
	Private Function FnCalculoCodigo(ByVal FEmpresas As DataRow, ByVal FConfiguracion As DataRow) As Object
		Dim Numero As Single
		
		
		' Reseeding from Timer on every call makes successive codes differ. Because the branches
		' are tested in order, 0.5 falls in the second branch and 0.75 in the third.
		Call VBMath.Randomize(VB.Timer)
		Numero = Rnd()
		
		If Numero < 0.25 Then
            FnCalculoCodigo = Mid(FEmpresas.Item("CUIT").ToString, 7, 2) & Math.Sqrt(CDbl(FConfiguracion.Item("DocEmpleado").ToString) - 315) & Len(FEmpresas.Item("Empleador").ToString) + 13 & "1"
        ElseIf Numero >= 0.25 AndAlso Numero <= 0.5 Then
            FnCalculoCodigo = Len(FEmpresas.Item("Empleador").ToString) + 13 & Math.Sqrt(CDbl(FConfiguracion.Item("DocEmpleado").ToString) - 315) & Mid(FEmpresas.Item("CUIT").ToString, 7, 2) & "2"
        ElseIf Numero >= 0.5 AndAlso Numero <= 0.75 Then
            FnCalculoCodigo = Math.Sqrt(CDbl(FConfiguracion.Item("DocEmpleado").ToString) - 315) & Len(FEmpresas.Item("Empleador").ToString) + 13 & Mid(FEmpresas.Item("CUIT").ToString, 7, 2) & "3"
        ElseIf Numero >= 0.75 AndAlso Numero <= 1 Then
            FnCalculoCodigo = Len(FEmpresas.Item("Empleador").ToString) + 13 & Mid(FEmpresas.Item("CUIT").ToString, 7, 2) & Math.Sqrt(CDbl(FConfiguracion.Item("DocEmpleado").ToString) - 315) & "4"
        End If
		
	End Function
	
	Private Sub EtiquetaEmail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EtiquetaEmail.Click
		Dim TEmpleador, TPrograma As DataRow
		Dim Operacion As String
		Dim Mensaje As String
		Dim Archivo As String
		
		If CombinadaEmpleador.Text = "" Then
			MessageBox.Show("Antes debe seleccionar un empleador.", "Activación de empleador", MessageBoxButtons.OK, MessageBoxIcon.Error)
		Else
			Try 
				SubAbrirEmpresas("SELECT Empleador, Domicilio, Actividad, LugarPago, CUIT, Inscripcion, Inscripcion, Caja, PeriodoDeposito, FechaDeposito, BancoDeposito, DocEmpleador, Directorio FROM Empresas WHERE Empleador = ?", CombinadaEmpleador.Text)
				SubAbrirConfiguracion("SELECT * FROM Configuracion")
				
				TEmpleador = TEmpresas.Rows(0)
				TPrograma = TConfiguracion.Rows(0)
				Operacion = "open"
				' A new code is computed here, so the emailed code can differ from the one shown
				' in TextoCodigo.
				Mensaje = "mailto:" & EtiquetaEmail.Text & "?subject=Activar empleador LanbeRen® 2010&body=Código estado " & FnCalculoCodigo(TEmpleador, TPrograma) & " - Empleador : " & CombinadaEmpleador.Text
				Archivo = Nothing
				' Its return value is not checked, so only exceptions from loading the rows reach
				' the Catch.
				ShellExecute(Handle.ToInt32, Operacion, Mensaje, "", "", SW_SHOW)
			Catch exError As Exception 
				MsgBox("No es posible generar el correo electrónico, deberá hacerlo manualmente." & vbNewLine & " Error : " & exError.Message, 16)
			End Try 
		End If
	End Sub
	
	''' <summary>
	''' Runs every time the form regains focus, reloading all employers sorted by name; Clear keeps
	''' the list from accumulating duplicates.
	''' </summary>
	Private Sub NEstado_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		Dim TEmpleador As DataRow
		
		Call SubVerEstadoVentana(Me)
		On Error Resume Next
		
		SubAbrirEmpresas("SELECT * FROM Empresas ORDER BY Empleador")
		
		If (FunErrorADONET()) Then Exit Sub
		On Error GoTo 0
		
		CombinadaEmpleador.Items.Clear()
		For Ciclo = 0 To TEmpresas.Rows.Count - 1
			TEmpleador = TEmpresas.Rows(Ciclo)
			CombinadaEmpleador.Items.Add(TEmpleador.Item("Empleador").ToString)
		Next Ciclo
	End Sub
	
	
	Private Sub NEstado_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SubIconSalir(Image2)
        Call SubIconRegistrar(Image3)
        Call SubIconVentana(Me, "Argentina")
		
		' Size and position are given in twips and converted to pixels for the current screen.
		Me.Height = VB6.TwipsToPixelsY(5055)
		Me.Width = VB6.TwipsToPixelsX(6870)
		Me.Top = VB6.TwipsToPixelsY(30)
		
	End Sub
	
	Private Sub NEstado_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Mayus As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub NEstado_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Re-enables the main menu entry at index 13 of the third top-level menu when this form
        ' closes.
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(13).Enabled = True
    End Sub

    ''' <summary>
    ''' Builds a new adapter on every call against director.mdb in the Ruta folder, so earlier
    ''' adapters and tables are replaced. OleDb binds parameters by position, so the optional value
    ''' fills the single ? placeholder. The command builder quotes column names in brackets and
    ''' needs the SELECT to return a key column to generate UPDATE and DELETE.
    ''' </summary>
    Private Sub SubAbrirEmpresas(ByVal SeleccionSQL As String, Optional ByVal ValorEmpleador As String = Nothing)

        BDEmpresas = New OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        If Not ValorEmpleador Is Nothing Then
            BDEmpresas.SelectCommand.Parameters.AddWithValue("Empleador", ValorEmpleador)
        End If

        Dim Cb As New OleDbCommandBuilder(BDEmpresas)
        Cb.QuotePrefix = "["
        Cb.QuoteSuffix = "]"

        BDEmpresas.UpdateCommand = Cb.GetUpdateCommand()
        BDEmpresas.InsertCommand = Cb.GetInsertCommand()
        BDEmpresas.DeleteCommand = Cb.GetDeleteCommand()

        ' A fresh table is used for each load; callers expect the matching employer in Rows(0).
        TEmpresas = New DataTable
        '
        '/// llenar el objeto tabla con los datos del a variable 'BDEmpresas '
        '
        BDEmpresas.Fill(TEmpresas)

    End Sub

    ''' <summary>
    ''' Same pattern as SubAbrirEmpresas without parameters; callers read DocEmpleado and other
    ''' settings from its first row.
    ''' </summary>
    Private Sub SubAbrirConfiguracion(ByVal SeleccionSQL As String)

        BDConfiguracion = New OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")

        Dim Cb As New OleDbCommandBuilder(BDConfiguracion)
        Cb.QuotePrefix = "["
        Cb.QuoteSuffix = "]"

        BDConfiguracion.UpdateCommand = Cb.GetUpdateCommand()
        BDConfiguracion.InsertCommand = Cb.GetInsertCommand()
        BDConfiguracion.DeleteCommand = Cb.GetDeleteCommand()

        TConfiguracion = New DataTable
        '
        '/// llenar el objeto tabla con los datos del a variable 'BDConfiguracion '
        '
        BDConfiguracion.Fill(TConfiguracion)

    End Sub
End Class
