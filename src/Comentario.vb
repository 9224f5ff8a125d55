' Holds the shared text for the forms: two-letter codes and their longer names, fixed labels,
' print separator lines, and message fragments that callers join with names or error text. Three
' helpers report to the user through the DefInstance object. FunErrorADONET turns a pending Err
' state into a message box. SubInsertarEnEcuacion and MostrarError overwrite the first status bar
' panel. Both FunErrorADONET and MostrarError also restore the default cursor, so a busy cursor
' set earlier is always undone when an error is reported.
Option Strict Off
Option Explicit On

''' <summary>
''' Members of a module need no qualifier, so every form refers to these constants and helpers by
''' their bare names.
''' </summary>
Module Comentario
	
	'Comentarios común para todos los formularios
	Public Const No As String = "No"
	Public Const Si As String = "Sí"
	Public Const FH As String = "FH"
	Public Const FM As String = "FM"
	Public Const FF As String = "FF"
	Public Const FA As String = "FA"
	Public Const FD As String = "FD"
	Public Const FI As String = "FI"
	Public Const FHorario As String = "FHorario"
	Public Const FMHorario As String = "FMHorario"
	Public Const FFijo As String = "FFijo"
	Public Const FAdicional As String = "FAdicional"
	Public Const FDeductivo As String = "FDeductivo"
	Public Const FInvisible As String = "FInvisible"
	Public Const Demo As String = "Demo"
	Public Const Profesional As String = "Profesional"
	''' <summary>
	''' This value is repeated literally inside LeyendaErrorRedondeo, so a change here must be
	''' matched there.
	''' </summary>
	Public Const AjusteRedondeo As String = "Ajuste redondeo"
	Public Const Puntero As String = ">>"
	Public Const Primera As String = "PP"
	Public Const Segunda As String = "SS"
	Public Const Mensual As String = "MM"
	Public Const SinCentroCosto As String = "Sin Centro de costos"
	Public Const Separador As String = "  -  "
	''' <summary>
	''' The separator lines differ in length and in leading spaces, and printed layouts rely on
	''' those exact widths.
	''' </summary>
	Public Const LineaImpresion As String = "_______________________________________________________________________________________________________________"
	Public Const LineaImpresion2 As String = "_________________________________________________________________________________________________"
    Public Const LineaImpresionCorta As String = "           ____________________________________________________________________________"
    Public Const LineaImpresionCortaLarga As String = "    _____________________________________________________________________________________________"
	
	'Comentarios de funciones específicas
	Public Const LeyendaEcuacion As String = "La ecuación condicional   "
	Public Const LeyendaSimplificar As String = "   genera un error de anidación. Pruebe simplificando la ecuación.   error : "
	Public Const LeyendaFMHorario As String = "En casos de exp. multiplicador solo se puede insertar en conceptos FMHorario."
	Public Const LeyendaClickDerechoGrilla As String = "Haciendo click derecho registra el concepto activo"
	Public Const LeyendaNoGuardado As String = "Realizó cambios que no han sido registrados. ¿Desea registrarlos?"
	Public Const LeyendaAnteriorNoGuardado As String = "Existen datos anteriores no guardados. ¿Desea guardarlos?"
	Public Const LeyendaErrorExportacion As String = " En esta situación no será posible realizar la exportación. ¿Desea anular la salida de la ventana para solucionar el problema?"
	''' <summary>
	''' FunErrorADONET appends Err.Description to this text, giving for example "No es posible abrir
	''' la base de datos.   Error : " followed by the description.
	''' </summary>
	Public Const LeyendaNoBaseDatos As String = "No es posible abrir la base de datos.   Error : "
    Public Const LeyendaPermanente As String = " en forma permanente?"
	Public Const LeyendaNoRegistro As String = "Los datos no pueden ser registrados.   Error : "
	Public Const LeyendaPresione As String = "Presione aquí para "
	Public Const LeyendaSeleccionConcepto As String = "Antes debe seleccionar un concepto."
	Public Const LeyendaErrorDato As String = "Los datos no son correctos.   Error : "
	Public Const LeyendaDisculpe As String = "Disculpe, "
	''' <summary>
	''' Built from LeyendaDisculpe when compiled, so editing LeyendaDisculpe also changes this
	''' message.
	''' </summary>
	Public Const LeyendaDemo As String = LeyendaDisculpe & "en estado Demo no está permitida esta operación."
	Public Const LeyendaDatoRequerido As String = "Faltan datos requeridos."
	Public Const LeyendaEditarEcuacion As String = "editar la ecuación seleccionada"
	Public Const LeyendaSalirVentana As String = "salir de la ventana activa"
	Public Const LeyendaRegistrarDato As String = "Antes de salir presione aquí para salvar, en caso necesario, los datos ingresados"
	Public Const LeyendaEliminar As String = "¿Desea eliminar "
	''' <summary>
	''' This constant, LeyendaTNetoNoCorcheteEmpleado and LeyendaTNetoNoCorcheteRazon read as three
	''' pieces of one sentence, with room between them for the equation and the employee.
	''' </summary>
	Public Const LeyendaTNetoNoCorchete As String = "La variable TotalNeto de la ecuación "
	Public Const LeyendaTNetoNoCorcheteEmpleado As String = " del empleado "
    Public Const LeyendaTNetoNoCorcheteRazon As String = " no tiene índices fecha."
	Public Const LeyendaLoopIndefinido As String = "La sintaxis de la ecuación no puede ser interpretada.  Error : El proceso Do:Loop es indefinido"
	Public Const LeyendaTitulo As String = "LanbeRen 2010 - Sueldos y jornales   -   Empresa : "
	Public Const LeyendaContacto As String = ". El programa se iniciará en estado Demo. Para poder seguir usando LanbeRen en estado Profesional debe contactarse a:"
	Public Const LeyendaEmpleadorActivo As String = "Empleador activo : "
	Public Const LeyendaEstado As String = "Estado del programa : "
	Public Const LeyendaModoPrueba As String = " modo prueba"
	Public Const LeyendaNoDesenlazar As String = "No es posible desenlazar el concepto "
	Public Const LeyendaGuardar As String = "Recuerde guardar los cambios del concepto en caso necesario."
	Public Const LeyendaTerminar As String = "Se terminó de realizar los cálculos de las liquidaciones de sueldos, puede proceder a la consulta e impresión de recibos."
	Public Const LeyendaAnular As String = "Se anuló la operación para que pueda presionar el botón correspondiente."
	Public Const LeyendaNoComilla As String = "No existe la una de las comillas en la ecuación "
	Public Const LeyendaGratis As String = "Registre gratis LanbeRen 2010 para su prueba por tiempo limitado por única vez, para la empresa raíz."
	Public Const LeyendaEstadoGSueldo As String = "Si la ventana Estado está abierta, no es posible ingresar a la ventana Generación de sueldos."
	Public Const LeyendaNoExisteRegistro As String = "El registro no puede ser modificado ya que no existe."
	Public Const LeyendaErrorImpresion As String = "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión."
	''' <summary>
	''' Chr(13) &amp; Chr(10) is a carriage return plus line feed, so "Error : " and the text
	''' appended after it start on a new line of the message.
	''' </summary>
	Public Const LeyendaErrorPreImpresion As String = "ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & Chr(13) & Chr(10) & "Error : "
	Public Const LeyendaErrorDatoCertificado As String = "El empleado no existe, y/o la liquidación de sueldos seleccionada no existe o no posee liquidación del empleado seleccionado." & Chr(13) & Chr(10) & "Error : "
	''' <summary>
	''' MostrarError places this between the number and the description, so 5 and "X" show as "5
	''' Error : X".
	''' </summary>
	Public Const LeyendaError As String = " Error : "
	Public Const LeyendaTituloImpresion As String = "Configuración de impresión"
	Public Const LeyendaTituloMensaje As String = "TelteRix LanbeRen 2010"
	Public Const LeyendaErrorAyuda As String = "ATENCION: Ocurrió un error al intentar mostrar la ayuda." & Chr(13) & Chr(10) & "Error : "
	Public Const LeyendaEmpresasIguales As String = "Las empresas origen y destino no pueden ser iguales."
	Public Const LeyendaTransferenciaExito As String = "La transferencia de datos se realizó con éxito."
	Public Const LeyendaTransferenciaError As String = " no pudo ser transferido." & Chr(13) & Chr(10) & "Error : "
	Public Const LeyendaErrorRedondeo As String = "El nombre de concepto " & Chr(34) & "Ajuste redondeo" _
	& Chr(34) & " no puede ser usado, ya que lo usa el sistema."
	Public Const LeyendaErrorSintaxis As String = "No es válida la sintaxis de :   "
    Public Const LeyendaCUILValido As String = "El C.U.I.L es correcto."
    Public Const LeyendaCUILNoValido As String = "El C.U.I.L no es correcto."
    Public Const LeyendaCUITValido As String = "El C.U.I.T es correcto."
    Public Const LeyendaCUITNoValido As String = "El C.U.I.T no es correcto."

	''' <summary>
	''' Reads only the global Err object and never catches anything itself, so it reports a failure
	''' only if one was recorded in Err rather than thrown. Returns True when it showed a message
	''' and False otherwise.
	''' </summary>
	Public Function FunErrorADONET() As Boolean
        
        ' On a single-line If, every colon-separated statement, including Return True, runs only
        ' when Err.Number is nonzero. Err.Clear comes after the message because the message needs
        ' Err.Description, and clearing lets the next check start from zero.
        If Err.Number <> 0 Then MsgBox(LeyendaNoBaseDatos & Err.Description, 16, Nothing) : LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default : Err.Clear() : Return True
        Return False

	End Function
	
	
	''' <summary>
	''' The text replaces whatever panel 0 showed before. TipoVariable is only read here, even
	''' though it is passed ByRef.
	''' </summary>
	Public Sub SubInsertarEnEcuacion(ByRef TipoVariable As String)
		
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Realice doble click aquí, para insertar en la ecuación " & TipoVariable & " de la lista"
		
	End Sub
	
	''' <summary>
	''' With Option Strict Off, &amp; converts Numero to text, so errors show as the number followed
	''' by LeyendaError and the description.
	''' </summary>
	Public Sub MostrarError(ByVal Numero As Integer, ByVal Descripcion As String)
		
		' Muestra el error en el panel 0 de la barra de estado y devuelve el cursor al usuario.
		LanbeRen.DefInstance.BarraEstado.Panels(0).Text = Numero & LeyendaError & Descripcion
		' Restores the default cursor so the user regains control even if a wait cursor was set
		' before the failure.
		LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
		
	End Sub
End Module
