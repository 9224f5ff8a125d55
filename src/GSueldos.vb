' Declares a Windows Forms child window that, when constructed, may record itself as the shared
' default instance, builds its controls, attaches itself as an MDI child of LanbeRen's default
' instance and shows both windows. Controls are public WithEvents fields so Handles clauses can
' bind to their events, and the private fields after the region hold form-level values and Boolean
' flags kept between calls.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class GSueldos
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Public Sub New()
        MyBase.New()
        ' The shared default instance is assigned at most once, and later constructions leave it
        ' unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            ' While m_InitializingDefInstance is True, the form being built becomes the default
            ' without further checks.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' Otherwise it becomes the default only if its type declares the assembly
                    ' entry point. The empty Catch lets construction continue when that check
                    ' fails, for example when EntryPoint is Nothing.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        '***' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        '***' El usuario está intentando volver a generar el Formulario y VB lo define como un formulario MDI.
        '***' No se puede definir el Formulario como un MDIChild
        '***' o una excepción se generará en el retorno de la llamada a InitForm.
        MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

    'Form invalida a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Owned components are released only on explicit disposal, not from finalization. The base
        ' Dispose runs in both cases.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents BotonCancelar As System.Windows.Forms.Button
    Public WithEvents ListaEmpleado As System.Windows.Forms.ListBox
    Public WithEvents OpcionNoSeleccionEmpleado As System.Windows.Forms.RadioButton
    Public WithEvents OpcionSeleccionEmpleado As System.Windows.Forms.RadioButton
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents DiseñoSeleccion As System.Windows.Forms.GroupBox
    Public WithEvents OpcionSeleccion As System.Windows.Forms.RadioButton
    Public WithEvents OpcionTodosEmpleado As System.Windows.Forms.RadioButton
    Public WithEvents DiseñoEmpleado As System.Windows.Forms.GroupBox
    Public WithEvents OpcionNoAlternativo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionTodosConcepto As System.Windows.Forms.RadioButton
    Public WithEvents DiseñoConcepto As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents CombinadaFechaPeriodo As System.Windows.Forms.ComboBox
    Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
    Public WithEvents TextoFecha As System.Windows.Forms.TextBox
    Public WithEvents TextoNombre As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaFechaPeriodo As System.Windows.Forms.Label
    Public WithEvents EtiquetaObservacion As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormatoFecha As System.Windows.Forms.Label
    Public WithEvents EtiquetaFecha As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents DiseñoNombre As System.Windows.Forms.GroupBox
    Public WithEvents TextoValor As System.Windows.Forms.TextBox
    Public WithEvents TextoValorMulti As System.Windows.Forms.TextBox
    Public WithEvents TextoConcepto As System.Windows.Forms.TextBox
    Public WithEvents TextoEmpleadoValor As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaCorreccion As System.Windows.Forms.Label
    Public WithEvents EtiquetaIngresado As System.Windows.Forms.Label
    Public WithEvents EtiquetaValor As System.Windows.Forms.Label
    Public WithEvents EtiquetaValorMulti As System.Windows.Forms.Label
    Public WithEvents EtiquetaConcepto As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmpleadoValor As System.Windows.Forms.Label
    Public WithEvents DiseñoDatos As System.Windows.Forms.GroupBox
    Public WithEvents BotonDatos As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
#End Region
	''' <summary>
	''' Backing store for the single default instance that the constructor may fill.
	''' </summary>
	Private Shared m_vb6FormDefInstance As GSueldos
	''' <summary>
	''' Checked by the constructor: when True, the form under construction becomes the default
	''' instance.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Dim MarcaConcepto As String
	Dim MarcaEmpleado As String
	Dim ListaEmpleadoIndiceGeneral As Single
	Dim ListaEmpleadoConceptoIndiceGeneral As Single
	Dim OperacionCancelar As Boolean
	Dim ResultadoFormula As Single
    Dim ResultadoFormulaCondicional As Boolean
    Dim ResultadoFuncion As Single
	Dim TotalInvisible As Single
	Dim TotalBruto As Single
	Dim TotalAdicional As Single
	Dim TotalDeduccion As Single
	Dim ConRedondeoNeto As Boolean
	Dim NumeroEscrito As String
	Dim CalculoRealizado As Boolean
	Dim ValoresRealizado As Boolean
	Dim IngresoRealizado As Boolean
	Dim FilaGrillaConcepto As Short
End Class
