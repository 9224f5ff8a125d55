Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class NEmpleado
	Inherits System.Windows.Forms.Form
End Class
