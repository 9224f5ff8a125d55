Partial Friend Class LanbeRen
	Inherits System.Windows.Forms.Form

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

#Region "Declaraciones automáticas de variables"
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents Ayuda As System.Windows.Forms.HelpProvider
	Friend WithEvents BarraEstado As System.Windows.Forms.StatusBar
	Friend WithEvents Seccion1 As System.Windows.Forms.StatusBarPanel
#End Region

	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Se puede modificar mediante el Diseñador de Windows Forms.
	'No lo modifique mediante el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LanbeRen))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.MainMenu1 = New System.Windows.Forms.MainMenu()
		Me.Ayuda = New System.Windows.Forms.HelpProvider()
		Me.BarraEstado = New System.Windows.Forms.StatusBar()
		Me.Seccion1 = New System.Windows.Forms.StatusBarPanel()
		CType(Me.Seccion1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BarraEstado
		'
		Me.BarraEstado.Location = New System.Drawing.Point(0, 357)
		Me.BarraEstado.Name = "BarraEstado"
		Me.BarraEstado.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Seccion1})
		Me.BarraEstado.ShowPanels = True
		Me.BarraEstado.Size = New System.Drawing.Size(586, 24)
		Me.BarraEstado.TabIndex = 4
		'
		'Seccion1
		'
		Me.Seccion1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
		Me.Seccion1.Width = 570
		'
		'LanbeRen
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = New System.Drawing.Size(586, 381)
		Me.Controls.Add(Me.BarraEstado)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IsMdiContainer = True
		Me.Location = New System.Drawing.Point(11, 30)
		Me.Menu = Me.MainMenu1
		Me.Name = "LanbeRen"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		CType(Me.Seccion1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
