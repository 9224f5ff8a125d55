' Handles part of the ISueldos form: hover hints in the main status bar, page setup for the active
' receipt print document, clearing text boxes, and sending list double-clicks to the modify
' handler. Check2Recibos chooses which of the two print documents is configured.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form

	Private Sub BotonRecibos_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonRecibos.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para imprimir los recibos"
	End Sub

	Private Sub BotonCImpresionR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCImpresionR.Click

		Try
			Dim vEstablecerImpresion As New PageSetupDialog

			With vEstablecerImpresion 
				' Check2Recibos picks PrintDocumento2R, otherwise PrintDocumentoR; the test
				' repeats after the dialog so settings return to the document that was shown.
				If Check2Recibos.Checked Then 
					.Document = PrintDocumento2R
					.PageSettings = PrintDocumento2R.DefaultPageSettings
				Else
					.Document = PrintDocumentoR
					.PageSettings = PrintDocumentoR.DefaultPageSettings
				End If
				
			End With

			' Settings are written back only on OK; cancelling leaves them unchanged.
			If vEstablecerImpresion.ShowDialog = DialogResult.OK Then
				If Check2Recibos.Checked Then 
					PrintDocumento2R.DefaultPageSettings = vEstablecerImpresion.PageSettings
				Else
					PrintDocumentoR.DefaultPageSettings = vEstablecerImpresion.PageSettings
				End If
				
			End If

		Catch ex As Exception
            MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & VB.Chr(13) & VB.Chr(10) & " Error : " & ex.Message, "Configuración de impresión", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
		
	End Sub
	
	Private Sub SubLimpiarTexto()
		Dim ctl As Control
		For Each ctl In Controls 
			If TypeOf ctl Is TextBox Then
				ctl.Text = ""
			End If
		Next ctl		
		' Text boxes inside DisenoValor are not in the form's own Controls collection, so a second
		' loop clears them; deeper nested containers are not reached.
		For Each ctl In DisenoValor.Controls
			If TypeOf ctl Is TextBox Then
				ctl.Text = ""
			End If
		Next ctl
	End Sub
	
	Private Sub TablaConcepto_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConcepto.ColumnClick
		' Column clicks only show a message; the list order never changes.
		MsgBox("No es posible ordenar de diferente manera los datos", MsgBoxStyle.Information)
	End Sub
	
	Private Sub TablaConcepto_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConcepto.MouseMove
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Realice doble click para modificar el concepto seleccionado"
	End Sub
	
	Private Sub TablaConcepto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaConcepto.DoubleClick
		' Double-click reuses the modify button handler, so both act identically.
		BotonModificar_Click(BotonModificar, New System.EventArgs())
	End Sub
	
End Class
