Partial Class NEmpleado
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
	Public WithEvents EtiquetaHijoRegistrado As System.Windows.Forms.Label
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
	Public WithEvents _OrejaEmpleado_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents TextoOrdenConcepto As System.Windows.Forms.TextBox
	Public WithEvents _BotonFormula_0 As System.Windows.Forms.Button
	Public WithEvents _BotonFormula_1 As System.Windows.Forms.Button
	Public WithEvents TextoMulti As System.Windows.Forms.TextBox
	Public WithEvents BotonRegistrarConcepto As System.Windows.Forms.Button
    Public WithEvents TextoValor As System.Windows.Forms.TextBox
    Public WithEvents CheckDesactivado As System.Windows.Forms.CheckBox
	Public WithEvents CheckAlternativo As System.Windows.Forms.CheckBox
	Public WithEvents EtiquetaOrdenConcepto As System.Windows.Forms.Label
	Public WithEvents EtiquetaMultiplicador As System.Windows.Forms.Label
	Public WithEvents EtiquetaConceptoDisponible As System.Windows.Forms.Label
	Public WithEvents Image4 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaValor As System.Windows.Forms.Label
	Public WithEvents DiseñoConceptoRegistrado As System.Windows.Forms.GroupBox
	Public WithEvents EtiquetaConceptoNuevo As System.Windows.Forms.Label
	Public WithEvents _OrejaEmpleado_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents OrejaEmpleado As System.Windows.Forms.TabControl
	Public WithEvents BotonRegistrar As System.Windows.Forms.Button
	Public WithEvents BotonSalir As System.Windows.Forms.Button
	Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaLegajo As System.Windows.Forms.Label
	Public WithEvents EtiquetaApellido As System.Windows.Forms.Label
	Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents BotonFormula As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents OpcionConyuge As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents OpcionEmpleado As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents OpcionHijo As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents EtiqutaOSocial As System.Windows.Forms.Label
    Friend WithEvents TextoCargo As System.Windows.Forms.TextBox
    Public WithEvents DisenoConyuge As System.Windows.Forms.GroupBox
    Friend WithEvents TablaConceptoDisponible As System.Windows.Forms.ListView
    Friend WithEvents TablaConceptoNuevo As System.Windows.Forms.ListView
    Friend WithEvents BotonValidar As System.Windows.Forms.Button
    Friend WithEvents BotonCategoriaRapido As System.Windows.Forms.Button
    Friend WithEvents BotonCentroCostoRapido As System.Windows.Forms.Button
    Public WithEvents CombinadaCentroCosto As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaCentroCosto As System.Windows.Forms.Label
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
#End Region
End Class
