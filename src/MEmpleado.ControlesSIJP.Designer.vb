Partial Class MEmpleado
    Inherits System.Windows.Forms.Form

    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents BotonFormula As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents OpcionConyuge As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents OpcionEmpleado As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents OpcionHijo As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents CombinadaSituacion As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaCondicion As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaActividad As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaZona As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaContratacion As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaSituacion As System.Windows.Forms.Label
    Public WithEvents EtiquetaCondicion As System.Windows.Forms.Label
    Public WithEvents EtiquetaActividad As System.Windows.Forms.Label
    Public WithEvents EtiquetaZona As System.Windows.Forms.Label
    Public WithEvents DisenoSIJP As System.Windows.Forms.GroupBox
    Public WithEvents CombinadaOSocial As System.Windows.Forms.ComboBox
    Public WithEvents EtiqutaOSocial As System.Windows.Forms.Label
    Public WithEvents EtiquetaContratacion As System.Windows.Forms.Label
    Friend WithEvents TextoCargo As System.Windows.Forms.TextBox
    Friend WithEvents TablaCampo As System.Windows.Forms.ListView
    Friend WithEvents TablaConceptoDisponible As System.Windows.Forms.ListView
    Friend WithEvents TablaConceptoActual As System.Windows.Forms.ListView
    Friend WithEvents TablaHijo As System.Windows.Forms.ListView
    Public WithEvents EtiquetaRemuneracionAsignada As System.Windows.Forms.Label
    Public WithEvents CombinadaRemuneracionAsignada As System.Windows.Forms.ComboBox
    Friend WithEvents BotonValidar As System.Windows.Forms.Button
    Friend WithEvents BotonCategoriaRapido As System.Windows.Forms.Button
    Public WithEvents BotonElimnarHijo As System.Windows.Forms.Button
    Public WithEvents EtiquetaCentroCosto As System.Windows.Forms.Label
    Friend WithEvents BotonCentroCostoRapido As System.Windows.Forms.Button
    Public WithEvents CombinadaCentroCosto As System.Windows.Forms.ComboBox
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
