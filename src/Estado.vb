Option Strict Off
Imports VB = Microsoft.VisualBasic
Partial Class Estado
	Inherits System.Windows.Forms.Form
	
	Private Sub BotonCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCancelar.Click
		'----------------------------------------------------------------------------------------*
		' 'Esta rutina es llamada cuando se elige Cancelar en el estado de ejecucción
		'----------------------------------------------------------------------------------------*
		EtiquetaEstado.Text = "Cancelando..."
		' Processing that checks the shared flag stops once it is raised here. This button is both
		' the Accept and Cancel button.
		Variable.Cancelar = True
		Me.Close()
	End Sub
End Class
