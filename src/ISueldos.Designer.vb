Partial Class ISueldos
    Inherits System.Windows.Forms.Form

    Public WithEvents EtiquetaAdicional As System.Windows.Forms.Label
    Public WithEvents EtiquetaBruto As System.Windows.Forms.Label
    Public WithEvents EtiquetaConcepto As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents Image6 As System.Windows.Forms.PictureBox
    Public WithEvents Image5 As System.Windows.Forms.PictureBox
    Public WithEvents Image4 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaObservacion As System.Windows.Forms.Label
    Public WithEvents EtiquetaLiqInvesible As System.Windows.Forms.Label
    Public WithEvents EtiquetaFechaPeriodo As System.Windows.Forms.Label
    Public WithEvents EtiquetaFecha As System.Windows.Forms.Label
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaLiqNeto As System.Windows.Forms.Label
    Public WithEvents EtiquetaLiqDeduccion As System.Windows.Forms.Label
    Public WithEvents EtiquetaLiqAdicional As System.Windows.Forms.Label
    Public WithEvents EtiquetaLiqBruto As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaLiquidacion As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents DisenoValor As System.Windows.Forms.GroupBox
    Friend WithEvents PrintDocumentoR As System.Drawing.Printing.PrintDocument
    Friend WithEvents BotonRecibos As System.Windows.Forms.Button
    Friend WithEvents BotonCImpresionR As System.Windows.Forms.Button
    Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialogo As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TablaConcepto As System.Windows.Forms.ListView
    Friend WithEvents PrintDocumento2R As System.Drawing.Printing.PrintDocument
    Friend WithEvents Check2Recibos As System.Windows.Forms.CheckBox

End Class
