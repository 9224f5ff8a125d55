' Declares part of a Windows form whose constructor records a shared default instance, builds the
' designer controls and gives both concept list views one column sorter. It then makes the form an
' MDI child of LanbeRen's default instance and shows both windows.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FB = System.Windows.Forms.Form

Partial Friend Class NEmpleado
	Inherits System.Windows.Forms.Form
	
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    Public WithEvents TextoApellido As System.Windows.Forms.TextBox
    Public WithEvents TextoLegajo As System.Windows.Forms.TextBox
	Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Set only while still Nothing: by the instance created while m_InitializingDefInstance is
    ''' True, or when this form's type declares the assembly entry point.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As NEmpleado
    Private Shared m_InitializingDefInstance As Boolean
    Const LeyendaNoGuardado As String = "No guardó los datos de " 'Texto 0001
    Const LeyendaNoGuardadoPregunta As String = ". ¿Desea guardar los datos?" 'Texto 0002
	Dim ContratacionTipo As String
	Dim JubilacionTipo As String
	Dim GrillaConceptoDisponibleFila As Integer
	Dim GrillaConceptoNuevoFila As Integer
	Dim NombreCombinadaCategoria As String
	Dim Numero As Byte

    Dim DatosNoGuardados As Boolean
    Dim DatosNoGuardadosHijo As Boolean
    Dim DatosNoGuardadosConcepto As Boolean

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' The empty Catch means a failure reading the entry point leaves no default
                ' instance recorded.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Both list views share one sorter object, so sort state set on it applies to whichever
        ' view sorts next.
        lvwColumnSorter = New ListViewColumnSorter()
        TablaConceptoDisponible.ListViewItemSorter = lvwColumnSorter
        TablaConceptoNuevo.ListViewItemSorter = lvwColumnSorter

        'Asigna la Ventana al MDI Manager
        Me.MdiParent = GalveTor.LanbeRen.DefInstance
        ' The parent is shown first, then this form, so constructing an instance displays it at
        ' once.
        LanbeRen.DefInstance.Show()
        Me.Show()

    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region
End Class
