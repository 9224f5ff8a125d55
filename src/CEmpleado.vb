' Holds the controls of a Windows Forms window for one employee record as public fields. Labels
' and text boxes cover personal data such as name, surname, identity document, address, phone,
' birth, nationality and civil status. Others cover employment data such as sector, union,
' category, shift, entry and exit dates and the SIJP contract fields. Group boxes and two tab
' pages are also declared. Every field is Public WithEvents and holds Nothing until assigned, so
' other code reads and writes the form's values through these text boxes directly.
Partial Friend Class CEmpleado
    Inherits System.Windows.Forms.Form
	''' <summary>
	''' Because these fields are WithEvents, a Handles clause naming one of them stays bound to
	''' whatever control the field currently holds. Assigning a new control detaches the handlers
	''' from the old one and attaches them to the new one.
	''' </summary>
	Public WithEvents EtiquetaNacimiento As System.Windows.Forms.Label
	Public WithEvents EtiquetaFormatoNacimiento As System.Windows.Forms.Label
	Public WithEvents EtiquetaNacionalidad As System.Windows.Forms.Label
	Public WithEvents EtiquetaCivil As System.Windows.Forms.Label
	''' <summary>
	''' _EtiquetaEmail_1 and EtiquetaEmailURL are both labels, and no e-mail text box is declared
	''' among these fields.
	''' </summary>
	Public WithEvents _EtiquetaEmail_1 As System.Windows.Forms.Label
	Public WithEvents EtiquetaEmailURL As System.Windows.Forms.Label
	Public WithEvents TextoNombre As System.Windows.Forms.TextBox
	Public WithEvents TextoApellido As System.Windows.Forms.TextBox
	Public WithEvents TextoTipo As System.Windows.Forms.TextBox
	Public WithEvents TextoNumero As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaTipoDocumento As System.Windows.Forms.Label
	Public WithEvents EtiquetaNumero As System.Windows.Forms.Label
	Public WithEvents DiseñoDocumento As System.Windows.Forms.GroupBox
	Public WithEvents TextoDomicilio As System.Windows.Forms.TextBox
	Public WithEvents TextoLocalidad As System.Windows.Forms.TextBox
	Public WithEvents TextoCP As System.Windows.Forms.TextBox
	Public WithEvents TextoProvincia As System.Windows.Forms.TextBox
	Public WithEvents TextoTelefono As System.Windows.Forms.TextBox
	''' <summary>
	''' The birth date is kept as plain TextBox text, so nothing in this field parses or checks a
	''' date. The same holds for TextoIngreso and TextoEgreso.
	''' </summary>
	Public WithEvents TextoNacimiento As System.Windows.Forms.TextBox
	Public WithEvents TextoNacionalidad As System.Windows.Forms.TextBox
	Public WithEvents TextoCivil As System.Windows.Forms.TextBox
	Public WithEvents _OrejaEmpleado_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents EtiquetaTurno As System.Windows.Forms.Label
	Public WithEvents EtiquetaSector As System.Windows.Forms.Label
	Public WithEvents EtiquetaSindicato As System.Windows.Forms.Label
	Public WithEvents EtiquetaCargo As System.Windows.Forms.Label
	Public WithEvents EtiquetaCategoria As System.Windows.Forms.Label
	Public WithEvents EtiquetaObra As System.Windows.Forms.Label
	Public WithEvents EtiquetaCUIL As System.Windows.Forms.Label
	Public WithEvents EtiquetaAFJP As System.Windows.Forms.Label
	Public WithEvents EtiquetaObservaciones As System.Windows.Forms.Label
	Public WithEvents EtiquetaOrden As System.Windows.Forms.Label
	Public WithEvents EtiquetaFormatoIngreso As System.Windows.Forms.Label
	Public WithEvents EtiquetaIngreso As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents EtiquetaEgreso As System.Windows.Forms.Label
	Public WithEvents EtiqutaOSocial As System.Windows.Forms.Label
	Public WithEvents TextoSector As System.Windows.Forms.TextBox
	Public WithEvents TextoSindicato As System.Windows.Forms.TextBox
	Public WithEvents TextoObra As System.Windows.Forms.TextBox
	Public WithEvents TextoCUIL As System.Windows.Forms.TextBox
	Public WithEvents TextoAFJP As System.Windows.Forms.TextBox
	Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
	Public WithEvents TextoOrden As System.Windows.Forms.TextBox
	Public WithEvents TextoIngreso As System.Windows.Forms.TextBox
	Public WithEvents TextoContratacion As System.Windows.Forms.TextBox
	Public WithEvents DiseñoContratacion As System.Windows.Forms.GroupBox
	Public WithEvents TextoJubilacion As System.Windows.Forms.TextBox
	Public WithEvents DiseñoJubilacion As System.Windows.Forms.GroupBox
	Public WithEvents TextoTurno As System.Windows.Forms.TextBox
	Public WithEvents TextoCategoria As System.Windows.Forms.TextBox
	Public WithEvents TextoCargo As System.Windows.Forms.TextBox
	Public WithEvents TextoEgreso As System.Windows.Forms.TextBox
	Public WithEvents TextoContratacionSIJP As System.Windows.Forms.TextBox
	Public WithEvents TextoZona As System.Windows.Forms.TextBox
	Public WithEvents TextoActividad As System.Windows.Forms.TextBox
	Public WithEvents TextoCondicion As System.Windows.Forms.TextBox
	Public WithEvents TextoSituacion As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaSituacion As System.Windows.Forms.Label
	Public WithEvents EtiquetaCondicion As System.Windows.Forms.Label
	Public WithEvents EtiquetaActividad As System.Windows.Forms.Label
	Public WithEvents EtiquetaZona As System.Windows.Forms.Label
	Public WithEvents EtiquetaContratacion As System.Windows.Forms.Label
	''' <summary>
	''' DisenoSIJP is spelled without the ñ used by DiseñoDocumento and the other group boxes, so
	''' any reference must use this exact name.
	''' </summary>
	Public WithEvents DisenoSIJP As System.Windows.Forms.GroupBox
	Public WithEvents TextoOSocial As System.Windows.Forms.TextBox
	Public WithEvents _OrejaEmpleado_TabPage1 As System.Windows.Forms.TabPage
	''' <summary>
	''' Like the other text boxes, its value is a String, so a number typed here is not checked as
	''' numeric by the field type.
	''' </summary>
	Public WithEvents TextoNumeroConyuge As System.Windows.Forms.TextBox

End Class
