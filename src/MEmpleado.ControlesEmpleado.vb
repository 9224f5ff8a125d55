' Declares the MEmpleado form's controls as public fields of a partial class, so every other part
' of the class can reach them by name. Every field here is declared WithEvents, which lets any
' part of the class handle that control's events with a Handles clause instead of AddHandler. The
' controls cover hiring and pension choices, order and entry text, labels, a tab page, and spouse
' and child entry fields with their document-type radio buttons. Option Strict Off allows late
' binding and implicit narrowing conversions anywhere in this file.
Option Strict Off
Option Explicit On
Imports ADODB
Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Because these fields are WithEvents, assigning a different control to one moves its
	''' Handles-based handlers from the old instance to the new one, and setting it to Nothing
	''' leaves no handler connected.
	''' </summary>
	Public WithEvents TextoOrden As System.Windows.Forms.TextBox
	Public WithEvents TextoIngreso As System.Windows.Forms.TextBox
	''' <summary>
	''' OpcionMensual and OpcionJornal are separate fields, and these declarations do not set their
	''' parent. Whether selecting one clears the other depends on whether they share a parent
	''' container.
	''' </summary>
	Public WithEvents OpcionMensual As System.Windows.Forms.RadioButton
	Public WithEvents OpcionJornal As System.Windows.Forms.RadioButton
	Public WithEvents DiseñoContratacion As System.Windows.Forms.GroupBox
	Public WithEvents OpcionEstado As System.Windows.Forms.RadioButton
	Public WithEvents OpcionPrivada As System.Windows.Forms.RadioButton
	Public WithEvents DiseñoJubilacion As System.Windows.Forms.GroupBox
	Public WithEvents EtiquetaEgreso As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents EtiquetaRequeridoCUIL As System.Windows.Forms.Label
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
	Public WithEvents _OrejaEmpleado_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents TextoNumeroConyuge As System.Windows.Forms.TextBox
	''' <summary>
	''' The spouse document-type options are declared in suffix order 2, 1, 3, 0. Field order has no
	''' effect on layout or tab order, so code should refer to each option by its name.
	''' </summary>
	Public WithEvents _OpcionConyuge_2 As System.Windows.Forms.RadioButton
	Public WithEvents _OpcionConyuge_1 As System.Windows.Forms.RadioButton
	Public WithEvents _OpcionConyuge_3 As System.Windows.Forms.RadioButton
	Public WithEvents _OpcionConyuge_0 As System.Windows.Forms.RadioButton
	Public WithEvents EtiquetaTipoDocumentoConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaNumeroConyuge As System.Windows.Forms.Label
	Public WithEvents DiseñoDocumentoConyuge As System.Windows.Forms.GroupBox
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents TextoNacimientoConyuge As System.Windows.Forms.TextBox
	Public WithEvents TextoNombreConyuge As System.Windows.Forms.TextBox
	Public WithEvents TextoNacionalidadConyuge As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaNacimientoConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaFormatoNacimientoConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaNombreConyuge As System.Windows.Forms.Label
	Public WithEvents EtiquetaNacionalidadConyuge As System.Windows.Forms.Label
	Public WithEvents DiseñoConyuge As System.Windows.Forms.GroupBox
	Public WithEvents TextoNumeroHijo As System.Windows.Forms.TextBox
	''' <summary>
	''' The child document-type options are declared in suffix order 3, 2, 1, 0, and the same rule
	''' applies: refer to each option by its name, not by its position.
	''' </summary>
	Public WithEvents _OpcionHijo_3 As System.Windows.Forms.RadioButton
	Public WithEvents _OpcionHijo_2 As System.Windows.Forms.RadioButton
	Public WithEvents _OpcionHijo_1 As System.Windows.Forms.RadioButton
	Public WithEvents _OpcionHijo_0 As System.Windows.Forms.RadioButton
	Public WithEvents EtiquetaTipoDocumentoHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaNumeroHijo As System.Windows.Forms.Label
	Public WithEvents DiseñoDocumentoHijo As System.Windows.Forms.GroupBox
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents TextoNacimientoHijo As System.Windows.Forms.TextBox
	Public WithEvents TextoNombreHijo As System.Windows.Forms.TextBox
	Public WithEvents BotonRegistrarHijo As System.Windows.Forms.Button
	Public WithEvents TextoObservacionHijo As System.Windows.Forms.TextBox
End Class
