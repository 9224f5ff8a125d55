Partial Friend Class GSueldos
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Public WithEvents Image5 As System.Windows.Forms.PictureBox
    Public WithEvents BotonCalculo As System.Windows.Forms.Button
    Friend WithEvents TablaConcepto As System.Windows.Forms.ListView
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
#End Region
End Class
