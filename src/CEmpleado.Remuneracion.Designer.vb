Partial Class CEmpleado
    Inherits System.Windows.Forms.Form

    Public WithEvents EtiquetaRemuneracionAsignada As System.Windows.Forms.Label
    Public WithEvents TextoRemuneracionAsignada As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaCentroCosto As System.Windows.Forms.Label
    Public WithEvents TextoCentroCosto As System.Windows.Forms.TextBox
End Class
