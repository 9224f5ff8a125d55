Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class Clave
	Inherits System.Windows.Forms.Form
	
	Private Sub BotonAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonAceptar.Click
		' Any runtime error outside the Resume Next sections jumps to GestionaErrores, for example
		' CDbl on a non-numeric old key.
		On Error GoTo GestionaErrores
		
		' All three text boxes must be filled before any database work starts.
		If TextoClaveActual.Text = "" Or TextoClaveAnterior.Text = "" Or TextoConfirmar.Text = "" Then
			MsgBox("Faltan datos requeridos.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly)
			Exit Sub
		End If
		
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		'Creamos el objeto para polertlo con los datos de la tabla Configuracion.
		
		On Error Resume Next
		
		' The adapter is stored in shared variables with the table, so the command builder and the
		' later Update use the same SELECT over the whole Configuracion table.
		BDConfiguracion = New OleDb.OleDbDataAdapter("SELECT * FROM Configuracion", "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & "\director.mdb;Jet OLEDB:Database Password=PLACEHOLDER_PASSWORD")
		
		Dim CompiladorCmd As OleDb.OleDbCommandBuilder
		' Bracket quoting is set before the Get*Command calls so that the generated statements
		' wrap Jet column and table names in square brackets.
		CompiladorCmd = New OleDb.OleDbCommandBuilder(BDConfiguracion)
		CompiladorCmd.QuotePrefix = "["
		CompiladorCmd.QuoteSuffix = "]"
		BDConfiguracion.UpdateCommand = CompiladorCmd.GetUpdateCommand
		BDConfiguracion.InsertCommand = CompiladorCmd.GetInsertCommand
		BDConfiguracion.DeleteCommand = CompiladorCmd.GetDeleteCommand
		
		'Registramos todos los datos filtrados en la tabla
		TConfiguracion = New DataTable
		BDConfiguracion.Fill(TConfiguracion)
		
		Dim F_Configuracion As DataRow
		' Only the first row is read and written, so the key lives in row 0 of Configuracion.
		F_Configuracion = TConfiguracion.Rows(0)
		
		' Errors from opening, filling or reading row 0 are swallowed by Resume Next, so
		' FunErrorADONET decides here whether to abandon the change.
		If FunErrorADONET() = True Then
			Exit Sub
		End If
		
		' The stored Clave is checked by taking the square root of the stored value plus 257. For
		' example, a key of 20 is stored as 143, and Sqrt(143 + 257) = 20 matches an entry of 20.
		On Error GoTo GestionaErrores
		
		'Comprobamos si todos los datos son correctos.
		If System.Math.Sqrt(CDbl(F_Configuracion.Item("Clave").ToString) + 257) <> CDbl(TextoClaveAnterior.Text) Then
			MsgBox("La clave anterior no es correcta.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly)
			GoTo Salir
		End If
		
		' The new key and its confirmation must match exactly as text before anything is written.
		If TextoClaveActual.Text <> TextoConfirmar.Text Then
			Call MsgBox("Las claves nuevas ingresadas no son coincidentes, por favor reingrese las claves.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Error al ingresar clave")
		Else
			On Error Resume Next
			' The new key is encoded as its square minus 257, which is the inverse of the check
			' above. A non-numeric entry makes CDbl fail, and under Resume Next that failure shows
			' up in Err.Number below.
			F_Configuracion.Item("Clave") = (CDbl(TextoClaveActual.Text) ^ 2) - 257
			
			'Comprobamos si el dato es registrable.
			If Err.Number Then
				MsgBox("Los datos no son correctos.   Error : " & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
				GoTo Salir
			Else
				' Update sends the modified row through the generated UpdateCommand. Any failure
				' is caught by the second Err.Number check instead of GestionaErrores.
				BDConfiguracion.Update(TConfiguracion)
				TConfiguracion.AcceptChanges()
				
				'Comprobamos si el dato es registrable.
				If Err.Number Then
					MsgBox("Los datos no son registrables.   Error : " & Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
					GoTo Salir
				End If
			End If
			
			On Error GoTo GestionaErrores
			
			' The wait cursor set at the start is restored on the success path before the form
			' closes.
			LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
			
			Me.Close()
		End If
		
Salir: 
		' Shared exit for the rejected-key and failed-write cases, which leave the form open for
		' another attempt.
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		Exit Sub
		
GestionaErrores: 
		' Actualizamos la informacion sobre el error en la barra de estado. 
		Call MostrarError(Err.Number, Err.Description)
	End Sub
	
	Private Sub BotonAceptar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonAceptar.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Mayúsculas As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
        ' Hovering each button shows its own hint in the first panel of the main form's status
        ' bar.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de Clave de acceso salvando los cambios"
		
		
    End Sub
	
	Private Sub BotonCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCancelar.Click
		Me.Close()
	End Sub
	
	Private Sub BotonCancelar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCancelar.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Mayúsculas As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de Clave de acceso sin salvar los cambios"
		
    End Sub
	
	Private Sub Clave_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SubIconSalir(Image2)
		Call SubIconRegistrar(Image1)
		
		' Sizes are given in twips and converted to pixels. At 15 twips per pixel this is about
		' 216 by 314 pixels.
		Me.Height = VB6.TwipsToPixelsY(3240)
		Me.Width = VB6.TwipsToPixelsX(4710)
	End Sub
	
	Private Sub Clave_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Mayúsculas As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		
        ' Moving over the form background clears the status bar hint left by the buttons.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
		
    End Sub
	
	Private Sub Clave_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Closing by any route re-enables this entry in the main form's menu.
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(11).Enabled = True
	End Sub
	
	Private Sub TextoClaveActual_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoClaveActual.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' A keystroke is discarded only when SubCondicionClave leaves KeyAscii at 0. The same
		' filter applies to all three key boxes.
		Call SubCondicionClave(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextoClaveAnterior_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoClaveAnterior.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Call SubCondicionClave(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextoConfirmar_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoConfirmar.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Call SubCondicionClave(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub Clave_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		' Each activation passes the form to SubVerEstadoVentana.
		Call SubVerEstadoVentana(Me)
	End Sub
End Class
