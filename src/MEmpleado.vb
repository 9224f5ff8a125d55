' Holds the state of a Windows Forms form as fields: a list-view column sorter, a tooltip, shared
' default-instance fields, two message strings and a set of Boolean flags kept alongside a few
' integer and string fields.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Windows.Forms

Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
#End Region
    Private lvwColumnSorter As ListViewColumnSorter
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

#Region "UpgradeSupport"
    Private Shared m_vb6FormDefInstance As MEmpleado
    Private Shared m_InitializingDefInstance As Boolean
#End Region

    ''' <summary>
    ''' The first string ends in a space and the second begins with a period, so placing a text
    ''' between them forms one sentence followed by the question.
    ''' </summary>
    Private Const LeyendaNoGuardado As String = "No guardó los datos de "
    Private Const LeyendaNoGuardadoPregunta As String = ". ¿Desea guardar los datos?"

    'Variables
    Private GrillaConceptoActualFila, GrillaHijoFila As Integer
    Private BorrarPorCambioNombre As Boolean
    'No utilizar
    Private Numero As Byte
    Private DatosNoGuardados As Boolean
    Private DatosNoGuardadosHijo As Boolean
    Private DatosNoGuardadosConcepto As Boolean
    Private DatosNoGuardadosCampo As Boolean
    Private DatosNoGuardadosModifConcepto As Boolean

    'Variables input con sector
    '1 para todas las comobox
    Private SeleccionEmpleado As String
    Private CancelarCombinada As Boolean

End Class
