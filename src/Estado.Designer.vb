Option Strict Off
Option Explicit On

Partial Class Estado
#Region "Código generado por el Diseñador de Windows Forms "
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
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
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
	Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
	Public WithEvents EtiquetaEstado As System.Windows.Forms.Label
	Public WithEvents DisenoEstado As System.Windows.Forms.GroupBox
	'UPGRADE_NOTE: El objeto Estado no se puede borrar. Haga clic aquí para obtener más información: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.DisenoEstado = New System.Windows.Forms.GroupBox
		Me.EtiquetaNombre = New System.Windows.Forms.Label
		Me.EtiquetaEmpleado = New System.Windows.Forms.Label
		Me.EtiquetaEstado = New System.Windows.Forms.Label
		Me.BotonCancelar = New System.Windows.Forms.Button
		Me.DisenoEstado.SuspendLayout()
		Me.SuspendLayout()
		Me.DisenoEstado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.DisenoEstado.BackColor = System.Drawing.SystemColors.Control
		Me.DisenoEstado.Controls.Add(Me.EtiquetaNombre)
		Me.DisenoEstado.Controls.Add(Me.EtiquetaEmpleado)
		Me.DisenoEstado.Controls.Add(Me.EtiquetaEstado)
		Me.DisenoEstado.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DisenoEstado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DisenoEstado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisenoEstado.Location = New System.Drawing.Point(8, 8)
		Me.DisenoEstado.Name = "DisenoEstado"
		Me.DisenoEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisenoEstado.Size = New System.Drawing.Size(313, 113)
		Me.DisenoEstado.TabIndex = 1
		Me.DisenoEstado.TabStop = False
		Me.EtiquetaNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNombre.Location = New System.Drawing.Point(88, 72)
		Me.EtiquetaNombre.Name = "EtiquetaNombre"
		Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNombre.Size = New System.Drawing.Size(216, 23)
		Me.EtiquetaNombre.TabIndex = 4
		Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 72)
		Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
		Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEmpleado.Size = New System.Drawing.Size(57, 17)
		Me.EtiquetaEmpleado.TabIndex = 3
		Me.EtiquetaEmpleado.Text = "Empleado :"
		Me.EtiquetaEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.EtiquetaEstado.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaEstado.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaEstado.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEstado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEstado.Location = New System.Drawing.Point(16, 24)
		Me.EtiquetaEstado.Name = "EtiquetaEstado"
		Me.EtiquetaEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEstado.Size = New System.Drawing.Size(288, 16)
		Me.EtiquetaEstado.TabIndex = 2
		Me.EtiquetaEstado.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.BotonCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.BotonCancelar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonCancelar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BotonCancelar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonCancelar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonCancelar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonCancelar.Location = New System.Drawing.Point(120, 136)
		Me.BotonCancelar.Name = "BotonCancelar"
		Me.BotonCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonCancelar.Size = New System.Drawing.Size(89, 25)
		Me.BotonCancelar.TabIndex = 0
		Me.BotonCancelar.Text = "&Cancelar"
		Me.AcceptButton = Me.BotonCancelar
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BotonCancelar
		Me.ClientSize = New System.Drawing.Size(330, 172)
		Me.ControlBox = False
		Me.Controls.Add(Me.DisenoEstado)
		Me.Controls.Add(Me.BotonCancelar)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Estado"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Estado..."
		Me.DisenoEstado.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public Shared Property DefInstance() As Estado
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Estado()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Private Shared m_vb6FormDefInstance As Estado
	Private Shared m_InitializingDefInstance As Boolean
#End Region 
	Public WithEvents BotonCancelar As System.Windows.Forms.Button
End Class
