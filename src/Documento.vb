' Edits the document names kept in the Documentacion table. On load, each row's NombreDocumento is
' copied into the TextoDoc box with the same index. On register, each box's text is written back
' to its row. SubAbrirTablaBD fills the shared TTabla, which BDTabla saves. Mouse moves put hints
' in the main window's status bar, and closing re-enables a main menu entry.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class Documento
	Inherits System.Windows.Forms.Form
	Private Sub BotonRegistrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonRegistrar.Click
		Dim TRegistro As DataRow
		On Error Resume Next
		' Reloads the table so that TTabla holds current rows; row i is paired with TextoDoc(i),
		' the same mapping used on load.
		Call SubAbrirTablaBD("SELECT * FROM Documentacion")
		If FunErrorADONET Then
			Exit Sub
		End If
		For Ciclo = 0 To TTabla.Rows.Count - 1
			TRegistro = TTabla.Rows(Ciclo)
			TRegistro.Item("NombreDocumento") = TextoDoc(Ciclo).Text
			
			' Under On Error Resume Next, a failed assignment only sets Err, so it is checked here
			' before anything is saved.
			If Err.Number Then
				MsgBox("Los datos no son correctos.  " & " Error : " & Err.Description, MsgBoxStyle.Critical)
                On Error GoTo 0
                Exit Sub
			End If
			
            ' Saving inside the loop stores each row before the next one is edited, so a failure
            ' on a later row leaves earlier rows already saved; AcceptChanges then resets the row
            ' states.
            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()
			
			If Err.Number Then
				MsgBox("Los datos no son registrables.  " & " Error : " & Err.Description, MsgBoxStyle.Critical)
                On Error GoTo 0
                Exit Sub
			End If
		Next Ciclo
		
		MsgBox("La documentación fue registrada.", MsgBoxStyle.Information)
		
        On Error GoTo 0
	End Sub
	
	Private Sub BotonRegistrar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonRegistrar.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		' The hint goes in the first panel of the main window's status bar.
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí, en los casos necesarios, registrar los cambios realizados"
	End Sub
	
    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

	Private Sub Documento_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim TRegistro As DataRow
		
		Call SubIconSalir(Image2)
		
		Call SubIconRegistrar(Image7)
		
		With Me
			' Sizes are given in twips; at 96 DPI there are 15 twips per pixel, so 3975 twips
			' becomes 265 pixels.
			.Height = VB6.TwipsToPixelsY(3975)
			.Width = VB6.TwipsToPixelsX(8535)
			.Top = VB6.TwipsToPixelsY(80)
		End With
		
		On Error Resume Next
		Call SubAbrirTablaBD("SELECT * FROM Documentacion")
		If FunErrorADONET Then
			Exit Sub
		End If
		For Ciclo = 0 To TTabla.Rows.Count - 1
			TRegistro = TTabla.Rows(Ciclo)
			' ToString turns the field into text for the box.
			TextoDoc(Ciclo).Text = TRegistro.Item("NombreDocumento").ToString
			
		Next Ciclo
		
        On Error GoTo 0
	End Sub
	
	Private Sub Documento_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		Dim Boton As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		' Clears the hint when the pointer is over the form itself rather than a button.
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	Private Sub Documento_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
        ' Enables item eight of the third main menu again once this window closes.
        LanbeRen.DefInstance.MainMenu1.MenuItems.Item(2).MenuItems.Item(7).Enabled = True
		
	End Sub
	
	Private Sub DisenoEmpleador_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisenoEmpleador.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""
	End Sub
	
	Private Sub Documento_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' Runs on every activation, not only the first.
		Call SubVerEstadoVentana(Me)
	End Sub
End Class
