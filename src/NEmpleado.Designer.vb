Partial Friend Class NEmpleado
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Public WithEvents TextoNombre As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaDomicilio As System.Windows.Forms.Label
    Public WithEvents EtiquetaLocalidad As System.Windows.Forms.Label
    Public WithEvents EtiquetaCP As System.Windows.Forms.Label
    Public WithEvents EtiquetaProvincia As System.Windows.Forms.Label
    Public WithEvents EtiquetaTelefono As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacimiento As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormatoNacimiento As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacionalidad As System.Windows.Forms.Label
    Public WithEvents EtiquetaCivil As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmail As System.Windows.Forms.Label
    Public WithEvents TextoNumero As System.Windows.Forms.TextBox
    Public WithEvents _OpcionEmpleado_3 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionEmpleado_2 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionEmpleado_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionEmpleado_0 As System.Windows.Forms.RadioButton
    Public WithEvents EtiquetaTipoDocumento As System.Windows.Forms.Label
    Public WithEvents EtiquetaNumero As System.Windows.Forms.Label
    Public WithEvents DiseñoDocumento As System.Windows.Forms.GroupBox
    Public WithEvents TextoDomicilio As System.Windows.Forms.TextBox
    Public WithEvents TextoLocalidad As System.Windows.Forms.TextBox
    Public WithEvents TextoCP As System.Windows.Forms.TextBox
    Public WithEvents TextoTelefono As System.Windows.Forms.TextBox
    Public WithEvents TextoNacimiento As System.Windows.Forms.TextBox
    Public WithEvents TextoNacionalidad As System.Windows.Forms.TextBox
    Public WithEvents CombinadaCivil As System.Windows.Forms.ComboBox
    Public WithEvents TextoEmail As System.Windows.Forms.TextBox
    Public WithEvents CombinadaProvincia As System.Windows.Forms.ComboBox
    Public WithEvents _OrejaEmpleado_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents CombinadaOSocial As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaContratacion As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaZona As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaActividad As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaCondicion As System.Windows.Forms.ComboBox
    Public WithEvents CombinadaSituacion As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaContratacion As System.Windows.Forms.Label
    Public WithEvents EtiquetaZona As System.Windows.Forms.Label
    Public WithEvents EtiquetaActividad As System.Windows.Forms.Label
    Public WithEvents EtiquetaCondicion As System.Windows.Forms.Label
    Public WithEvents EtiquetaSituacion As System.Windows.Forms.Label
    Public WithEvents DisenoSIJP As System.Windows.Forms.GroupBox
    Public WithEvents TextoEgreso As System.Windows.Forms.TextBox
    Public WithEvents OpcionPrivada As System.Windows.Forms.RadioButton
    Public WithEvents OpcionEstado As System.Windows.Forms.RadioButton
    Public WithEvents DiseñoJubilacion As System.Windows.Forms.GroupBox
    Public WithEvents OpcionJornal As System.Windows.Forms.RadioButton
    Public WithEvents OpcionMensual As System.Windows.Forms.RadioButton
    Public WithEvents DiseñoContratacion As System.Windows.Forms.GroupBox
    Public WithEvents TextoIngreso As System.Windows.Forms.TextBox
    Public WithEvents TextoOrden As System.Windows.Forms.TextBox
    Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
#End Region 
End Class
