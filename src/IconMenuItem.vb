Option Strict Off
Option Explicit On
''' <summary>
''' Elemento del menú principal dibujado por el programa: el icono a la izquierda (o el espacio
''' vacío), el texto con su tecla de acceso y el atajo a la derecha. Deshabilitado se dibuja en
''' gris, que es como el programa marca una ventana ya abierta.
''' </summary>
Friend Class IconMenuItem
	Inherits System.Windows.Forms.MenuItem
	
	Private Icono As System.Drawing.Icon
	Private Const AnchoIcono As Integer = 22
	
	Public Sub New(ByVal Texto As String, ByVal IconoMenu As System.Drawing.Icon, ByVal AlHacerClick As System.EventHandler, ByVal Atajo As System.Windows.Forms.Shortcut)
		MyBase.New(Texto, AlHacerClick, Atajo)
		If Not IconoMenu Is Nothing Then Icono = New System.Drawing.Icon(IconoMenu, 16, 16)
		Me.OwnerDraw = True
	End Sub
	
	' Texto del atajo, por ejemplo "Ctrl+M", o vacío si no tiene.
	Private Function FnTextoAtajo() As String
		If Me.Shortcut = System.Windows.Forms.Shortcut.None Then Return ""
		Return System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Windows.Forms.Keys)).ConvertToString(CType(Me.Shortcut, System.Windows.Forms.Keys))
	End Function
	
	Protected Overrides Sub OnMeasureItem(ByVal e As System.Windows.Forms.MeasureItemEventArgs)
		Dim Medida As System.Drawing.SizeF = e.Graphics.MeasureString(Me.Text & "     " & FnTextoAtajo(), System.Windows.Forms.SystemInformation.MenuFont)
		e.ItemWidth = AnchoIcono + CInt(Medida.Width) + 20
		e.ItemHeight = Math.Max(AnchoIcono, CInt(Medida.Height) + 4)
	End Sub
	
	Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
		Dim Seleccionado As Boolean = (e.State And System.Windows.Forms.DrawItemState.Selected) <> 0
		Dim ColorTexto As System.Drawing.Color
		If Not Me.Enabled Then
			ColorTexto = System.Drawing.SystemColors.GrayText
		ElseIf Seleccionado Then
			ColorTexto = System.Drawing.SystemColors.HighlightText
		Else
			ColorTexto = System.Drawing.SystemColors.MenuText
		End If
		e.Graphics.FillRectangle(If(Seleccionado And Me.Enabled, System.Drawing.SystemBrushes.Highlight, System.Drawing.SystemBrushes.Menu), e.Bounds)
		If Not Icono Is Nothing Then e.Graphics.DrawIcon(Icono, e.Bounds.Left + 3, e.Bounds.Top + (e.Bounds.Height - 16) \ 2)
		Dim Formato As New System.Drawing.StringFormat
		Formato.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show
		Formato.LineAlignment = System.Drawing.StringAlignment.Center
		Dim Area As New System.Drawing.RectangleF(e.Bounds.Left + AnchoIcono, e.Bounds.Top, e.Bounds.Width - AnchoIcono - 4, e.Bounds.Height)
		Using Pincel As New System.Drawing.SolidBrush(ColorTexto)
			e.Graphics.DrawString(Me.Text, System.Windows.Forms.SystemInformation.MenuFont, Pincel, Area, Formato)
			Formato.Alignment = System.Drawing.StringAlignment.Far
			e.Graphics.DrawString(FnTextoAtajo(), System.Windows.Forms.SystemInformation.MenuFont, Pincel, Area, Formato)
		End Using
	End Sub
End Class
