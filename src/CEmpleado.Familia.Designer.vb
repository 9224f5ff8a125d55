Option Strict Off
Option Explicit On
Partial Class CEmpleado
	Inherits System.Windows.Forms.Form
	Public WithEvents TextoTipoConyuge As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaNumeroConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaTipoDocumentoConyuge As System.Windows.Forms.Label
	Public WithEvents DiseñoDocumentoConyuge As System.Windows.Forms.GroupBox
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents TextoNacionalidadConyuge As System.Windows.Forms.TextBox
	Public WithEvents TextoNombreConyuge As System.Windows.Forms.TextBox
	Public WithEvents TextoNacimientoConyuge As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaNacionalidadConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaNombreConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaFormatoNacimientoConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaNacimientoConyuge As System.Windows.Forms.Label
	Public WithEvents DiseñoConyuge As System.Windows.Forms.GroupBox
	Public WithEvents TextoNumeroHijo As System.Windows.Forms.TextBox
	Public WithEvents TextoTipoHijo As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaNumeroHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaTipoDocumentoHijo As System.Windows.Forms.Label
	Public WithEvents DiseñoDocumentoHijo As System.Windows.Forms.GroupBox
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents TextoObservacionHijo As System.Windows.Forms.TextBox
	Public WithEvents TextoNombreHijo As System.Windows.Forms.TextBox
	Public WithEvents TextoNacimientoHijo As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaObservacionHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaHijoRegistrado As System.Windows.Forms.Label
	Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
	Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
	Public WithEvents _OrejaEmpleado_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents EtiquetaMultiActual As System.Windows.Forms.Label
	Public WithEvents EtiquetaValorActual As System.Windows.Forms.Label
	Public WithEvents TextoMultiActual As System.Windows.Forms.TextBox
	Public WithEvents TextoValorActual As System.Windows.Forms.TextBox
	Public WithEvents _OrejaEmpleado_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents OrejaEmpleado As System.Windows.Forms.TabControl
	Public WithEvents Image4 As System.Windows.Forms.PictureBox
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
	Public WithEvents EtiquetaEmail As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
End Class
