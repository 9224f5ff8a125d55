''' <summary>
''' Holds the program's shared state as module-level fields: Win32 menu functions from user32,
''' DataTable objects matched by name with OleDbDataAdapter objects, flags, strings and a few
''' constants. Because it is a Module, every member is shared and reachable by its bare name across
''' the project, so all code reads and writes one copy of each value. No field is initialized here:
''' tables and adapters stay Nothing, Booleans False and strings Nothing until assigned, so the
''' assignment must come before any use.
''' </summary>
Module Variable
    ''' <summary>
    ''' Returns the handle of the menu bar of window hWnd, or zero when the window has none.
    ''' </summary>
    Public Declare Function GetMenu Lib "user32" (ByVal hWnd As Integer) As Integer
    ''' <summary>
    ''' nPos is a zero-based position within hMenu; the result is zero when the item there opens no
    ''' submenu.
    ''' </summary>
    Public Declare Function GetSubMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPos As Integer) As Integer
    ''' <summary>
    ''' Returns -1 when the item at nPos opens a submenu instead of running a command.
    ''' </summary>
    Public Declare Function GetMenuItemID Lib "user32" (ByVal hMenu As Integer, ByVal nPos As Integer) As Integer
    ''' <summary>
    ''' wFlags decides whether nPosition is read as a zero-based position or as a command
    ''' identifier; a zero bitmap handle leaves that check state without an image, and a nonzero
    ''' return means success.
    ''' </summary>
    Public Declare Function SetMenuItemBitmaps Lib "user32" (ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer, ByVal hBitmapUnchecked As Integer, ByVal hBitmapChecked As Integer) As Integer
    Public Ciclo As Integer
    ''' <summary>
    ''' The declaration gives the upper bound, so the array has 501 elements, indexes 0 through 500.
    ''' </summary>
    Public Conceptos(500) As Integer
    Public Cancelar As Boolean
    Public CancelarOperacion As Boolean

    'Tablas de Sueldo
    Public CFormula As DataColumn
    ''' <summary>
    ''' Each table has an adapter below with the same suffix, for example TTabla2 and BDTabla2; an
    ''' OleDbDataAdapter loads a DataTable with Fill and writes its changes back with Update.
    ''' </summary>
    Public TTabla As DataTable
    Public TTabla2 As DataTable
    Public TTabla3 As DataTable
    Public TTabla4 As DataTable
    Public TTabla5 As DataTable
    Public TTabla6 As DataTable
    Public TTabla7 As DataTable

    'Conexiones de Sueldo
    Public BDTabla As OleDb.OleDbDataAdapter
    Public BDTabla2 As OleDb.OleDbDataAdapter
    Public BDTabla3 As OleDb.OleDbDataAdapter
    Public BDTabla4 As OleDb.OleDbDataAdapter
    Public BDTabla5 As OleDb.OleDbDataAdapter
    Public BDTabla6 As OleDb.OleDbDataAdapter
    Public BDTabla7 As OleDb.OleDbDataAdapter

    'Tablas de Configuracion
    Public TConfiguracion As DataTable
    Public TConfiguracion2 As DataTable
    Public TEmpresas As DataTable
    Public TEmpresa As DataTable
    Public TCategoria As DataTable
    Public TDocumentacion As DataTable
    Public TEmpleado As DataTable

    'Conexiones de Configuracion
    Public BDConfiguracion As OleDb.OleDbDataAdapter
    Public BDConfiguracion2 As OleDb.OleDbDataAdapter
    Public BDEmpresas As OleDb.OleDbDataAdapter
    Public BDEmpresa As OleDb.OleDbDataAdapter
    Public BDCategoria As OleDb.OleDbDataAdapter
    Public BDDocumentacion As OleDb.OleDbDataAdapter
    Public BDEmpleado As OleDb.OleDbDataAdapter

    Public GlbListaSueldo As String

    Public GlbTextoFecha As String
    Public GlbTextoFechaPeriodo As String
    Public GlbCantidadConceptosTope As Int64

    'Tablas Planas
    Public TTablaSueldo As DataTable
    Public TTablaSueldo2 As DataTable
    Public TTablaSueldo3 As DataTable
    Public TTablaSueldo4 As DataTable
    Public TTablaSueldo5 As DataTable
    Public TTablaSueldo6 As DataTable
    Public TTablaSueldo7 As DataTable
    Public TTablaSueldo8 As DataTable
    Public TTablaSueldo9 As DataTable
    Public TTablaSueldo10 As DataTable
    Public TTablaDemo As DataTable
    Public TTablaDemo2 As DataTable
    Public TTablaDemo3 As DataTable
    Public TTablaDemo4 As DataTable
    Public TTablaDemo5 As DataTable

    'Conexiones de las Tablas Sueldo
    Public BDTablaSueldo As OleDb.OleDbDataAdapter
    Public BDTablaSueldo2 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo3 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo4 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo5 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo6 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo7 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo8 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo9 As OleDb.OleDbDataAdapter
    Public BDTablaSueldo10 As OleDb.OleDbDataAdapter
    Public BDTablaDemo As OleDb.OleDbDataAdapter
    Public BDTablaDemo2 As OleDb.OleDbDataAdapter
    Public BDTablaDemo3 As OleDb.OleDbDataAdapter
    Public BDTablaDemo4 As OleDb.OleDbDataAdapter
    Public BDTablaDemo5 As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' A single constant keeps every comparison and display on exactly the same text, accented í
    ''' included.
    ''' </summary>
    Public Const SinCategoria As String = "Sin Categoría"

    Public MaestroVentana As Boolean
    Public EcuacionModificada As String
    Public BloqueoTabla As Boolean
    Public ClaveAcceso As Boolean
    Public EstadoPrograma As String

    'Variables de Inicio
    Public GlbLiquidacionAbrir As String
    Public Directorio As String
    Public Evaluacion As Boolean
    Public ResolucionMinima As Boolean
    Public LeyendaExpiro As String
    Public Mayuscula As Boolean
    Public CambiarPunto As Boolean
    Public BorrarDatoNuevoRegistro As Boolean
    Public Ruta As String

    Public Const Numerics As String = "Numeric"
    Public Const Dates As String = "Date"
End Module
