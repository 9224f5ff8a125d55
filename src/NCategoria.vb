' Serves as an MDI child form for entering a new category. The name and observation boxes are
' saved as a new SCategoria row, with the employer copied from the first Empresa row. Key presses
' in either box set an unsaved flag. Closing with that flag set offers to save; otherwise the
' close re-enables a menu item on the main window. Instance reuses one live form and brings it
' forward, while DefInstance keeps a separate default instance.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class NCategoria
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As NCategoria
	Private Shared m_InitializingDefInstance As Boolean
	Private Shared frmInstance As NCategoria = Nothing

	Private Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			' When DefInstance is creating the form, the form registers itself as the default;
			' otherwise it becomes the default only if its type holds the program entry point, and
			' any failure of that check is ignored.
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
		' Attaching to the main window and showing both windows here means that creating the form
		' through either accessor already displays it.
		MdiParent = LanbeRen.DefInstance
		LanbeRen.DefInstance.Show()
		Me.Show()
	End Sub

	Public Shared Function Instance() As NCategoria
		' A closed form is disposed, so a new one is built; an open one is reused.
		If frmInstance Is Nothing OrElse frmInstance.IsDisposed Then
			frmInstance = New NCategoria()
		End If
		frmInstance.BringToFront()
		Return frmInstance
	End Function

	Public Shared Property DefInstance() As NCategoria
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag tells the constructor to store itself as the default instance during
				' this creation.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New NCategoria()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As NCategoria)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Set by any key press in either text box, cleared only after a successful save, and checked
	''' when closing.
	''' </summary>
	Dim DatosNoGuardados As Boolean
	
	Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
		' A name made only of spaces counts as empty.
		If Trim(TextoNombre.Text) = "" Then
			MsgBox("Faltan datos requeridos.", MsgBoxStyle.Critical)
		Else
			' With resume-next, a failing step is skipped and the run continues; Err is tested
			' once after AcceptChanges to choose between the error and success messages.
			On Error Resume Next
			Dim Tupla As DataRow
			Call SubAbrirTablaBD("SELECT * FROM SCategoria")
			Call SubAbrirTablaBD2("SELECT * FROM Empresa")
			' The new row comes from TTabla, filled by the SCategoria query, and the employer from
			' the first row of TTabla2, filled by the Empresa query.
			Tupla = TTabla.NewRow
			With TTabla2.Rows(0)
				Tupla("Empleador") = .Item("Empleador").ToString
			End With
			Tupla("Categoria") = Trim(TextoNombre.Text)
			Tupla("Observacion") = TextoObservacion.Text
			TTabla.Rows.Add(Tupla)
			' Update sends the added row through BDTabla; AcceptChanges then marks it unchanged.
			BDTabla.Update(TTabla)
			TTabla.AcceptChanges()
			If Err.Number <> 0 Then
				MsgBox("Los datos no pueden ser registrados.   Error : " & Err.Description, MsgBoxStyle.Critical)
			Else
				MsgBox("La categoría fue registrada.", MsgBoxStyle.Information)
				DatosNoGuardados = False
				' Clearing the boxes after a save depends on the BorrarDatoNuevoRegistro setting.
				If BorrarDatoNuevoRegistro = True Then
					Call SubLimpiarTexto()
				End If
			End If
			On Error GoTo 0
		End If
	End Sub
	
	Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
		' Button, shift and twip coordinates are computed, but only the status bar text is used.
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
		Me.Close()
	End Sub
	
	Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
	End Sub
	
	Private Sub NCategoria_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SubIconVentana(Me, "GRAPH14")
		Call SubIconSalir(Image2)
		Call SubIconRegistrar(Image1)
		' Size and top position are given in twips and converted to pixels.
		Me.Width = CInt(VB6.TwipsToPixelsX(7485))
		Me.Height = CInt(VB6.TwipsToPixelsY(3615))
		Me.Top = CInt(VB6.TwipsToPixelsY(100))
		DatosNoGuardados = False
	End Sub
	
	Private Sub NCategoria_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub NCategoria_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		Call SubVerEstadoVentana(Me)
	End Sub
	
	Private Sub TextoNombre_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoNombre.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		DatosNoGuardados = True
		' A character with code zero is swallowed; every other key passes through and still marks
		' the data unsaved.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextoObservacion_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoObservacion.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		DatosNoGuardados = True
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub NCategoria_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		If DatosNoGuardados = True AndAlso MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
			' Saving from the prompt cancels this close, so the form stays open; a successful save
			' clears the flag, so the next close goes straight through.
			Call BotonRegistrar_Click(BotonRegistrar, New System.EventArgs())
			e.Cancel = True
		Else
			' Reached when nothing is unsaved or the user declines; re-enables the main window's
			' menu entry at that nested position.
			LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4).MenuItems(1).Enabled = True
		End If
	End Sub
	
	Private Sub DiseñoCategoria_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoCategoria.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
	End Sub
	
	Private Sub SubLimpiarTexto()
		Dim ctrl As Control
		' Only direct children of DiseñoCategoria are visited, so text boxes nested inside other
		' containers keep their text.
		For Each ctrl In Me.DiseñoCategoria.Controls
			If TypeOf ctrl Is TextBox Then
				ctrl.Text = ""
			End If
		Next ctrl
	End Sub
End Class
