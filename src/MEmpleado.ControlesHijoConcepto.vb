' Declares the WithEvents fields of the MEmpleado form that hold its labels, text boxes, check
' boxes, buttons, picture boxes, group box, tab pages and tab control, which other code creates
' and arranges. Option Strict Off allows implicit narrowing conversions and late binding in this
' file, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On
Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form
#Region "Código Generado por el Diseñador de Windows Forms "
	''' <summary>
	''' Every field is Public and WithEvents, so other code can reach each control directly, and any
	''' method with a matching Handles clause is attached whenever a control is assigned to the
	''' field; assigning a different control moves those handlers to it.
	''' </summary>
	Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
	Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaHijoRegistrado As System.Windows.Forms.Label
	Public WithEvents EtiquetaObservacionHijo As System.Windows.Forms.Label
	Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
	Public WithEvents _OrejaEmpleado_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents EtiquetaValorActual As System.Windows.Forms.Label
	Public WithEvents EtiquetaMultiActual As System.Windows.Forms.Label
	Public WithEvents Image5 As System.Windows.Forms.PictureBox
	Public WithEvents Image6 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaConcepto As System.Windows.Forms.Label
	Public WithEvents EtiquetaOrdenConceptoActual As System.Windows.Forms.Label
	Public WithEvents TextoValorActual As System.Windows.Forms.TextBox
	Public WithEvents TextoMultiActual As System.Windows.Forms.TextBox
	''' <summary>
	''' The five _BotonFormula_n fields, numbered 0 to 4, are separate buttons, not an array, so
	''' code that treats them as a set must name each one.
	''' </summary>
	Public WithEvents _BotonFormula_3 As System.Windows.Forms.Button
	Public WithEvents _BotonFormula_2 As System.Windows.Forms.Button
	''' <summary>
	''' The controls whose names end in Actual pair with the same-named controls declared further
	''' down, such as TextoValor and CheckDesactivado; they are distinct objects, so changing one
	''' does not change its partner.
	''' </summary>
	Public WithEvents CheckAlternativoActual As System.Windows.Forms.CheckBox
	Public WithEvents CheckDesactivadoActual As System.Windows.Forms.CheckBox
	Public WithEvents BotonRegistrarActual As System.Windows.Forms.Button
	Public WithEvents BotonEliminarConcepto As System.Windows.Forms.Button
	Public WithEvents TextoOrdenConceptoActual As System.Windows.Forms.TextBox
	Public WithEvents _OrejaEmpleado_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents EtiquetaMultiplicador As System.Windows.Forms.Label
	Public WithEvents EtiquetaConceptoDisponible As System.Windows.Forms.Label
	Public WithEvents Image4 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaValor As System.Windows.Forms.Label
	Public WithEvents EtiquetaOrdenConcepto As System.Windows.Forms.Label
	Public WithEvents _BotonFormula_0 As System.Windows.Forms.Button
	Public WithEvents _BotonFormula_1 As System.Windows.Forms.Button
	Public WithEvents TextoMulti As System.Windows.Forms.TextBox
	Public WithEvents BotonRegistrarConcepto As System.Windows.Forms.Button
	Public WithEvents TextoValor As System.Windows.Forms.TextBox
	Public WithEvents CheckDesactivado As System.Windows.Forms.CheckBox
	Public WithEvents CheckAlternativo As System.Windows.Forms.CheckBox
	Public WithEvents TextoOrdenConcepto As System.Windows.Forms.TextBox
	Public WithEvents _OrejaEmpleado_TabPage4 As System.Windows.Forms.TabPage
	Public WithEvents Image8 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaCampo As System.Windows.Forms.Label
	Public WithEvents EtiquetaNumerico As System.Windows.Forms.Label
	Public WithEvents EtiquetaAlfanumerico As System.Windows.Forms.Label
	Public WithEvents BotonRegistrarCampo As System.Windows.Forms.Button
	Public WithEvents TextoValorNumerico As System.Windows.Forms.TextBox
	Public WithEvents TextoValorAlfanumerico As System.Windows.Forms.TextBox
	Public WithEvents _BotonFormula_4 As System.Windows.Forms.Button
	Public WithEvents _OrejaEmpleado_TabPage5 As System.Windows.Forms.TabPage
	''' <summary>
	''' The _OrejaEmpleado_TabPage fields carry this TabControl's name, but which pages appear in
	''' its TabPages collection is set by the code that builds the controls.
	''' </summary>
	Public WithEvents OrejaEmpleado As System.Windows.Forms.TabControl
	Public WithEvents Image7 As System.Windows.Forms.PictureBox
#End Region 
End Class
