' Keeps one shared LSueldos form available through DefInstance, and creates a new one whenever
' none exists yet or the previous form has been disposed.
Option Strict Off
Option Explicit On

Imports ADODB
Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Shared Property DefInstance() As LSueldos
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' m_InitializingDefInstance is True only while the constructor call below runs.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New LSueldos()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As LSueldos)
			m_vb6FormDefInstance = Value
		End Set
	End Property

#End Region

End Class
