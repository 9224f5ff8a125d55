Partial Class CompactarBD
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CompactarBD))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.CheckEmpresa = New System.Windows.Forms.CheckBox
		Me.ListaEmpresa = New System.Windows.Forms.ListBox
		Me.BotonCompactar = New System.Windows.Forms.Button
		Me.BotonSalir = New System.Windows.Forms.Button
		Me.EtiquetaEmpresa = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.DisenoNota = New System.Windows.Forms.GroupBox
		Me.EtiquetaCompactar = New System.Windows.Forms.Label
		Me.EtiquetaReparar = New System.Windows.Forms.Label
		Me.DisenoNota.SuspendLayout()
		Me.SuspendLayout()
		'
		'CheckEmpresa
		'
		Me.CheckEmpresa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.CheckEmpresa.BackColor = System.Drawing.SystemColors.Control
		Me.CheckEmpresa.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckEmpresa.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckEmpresa.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckEmpresa.Location = New System.Drawing.Point(16, 256)
		Me.CheckEmpresa.Name = "CheckEmpresa"
		Me.CheckEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckEmpresa.Size = New System.Drawing.Size(225, 17)
		Me.CheckEmpresa.TabIndex = 1
		Me.CheckEmpresa.Text = "&Todas las bases de datos de empresas"
		'
		'ListaEmpresa
		'
		Me.ListaEmpresa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ListaEmpresa.BackColor = System.Drawing.SystemColors.Window
		Me.ListaEmpresa.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListaEmpresa.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListaEmpresa.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListaEmpresa.ItemHeight = 14
		Me.ListaEmpresa.Location = New System.Drawing.Point(16, 32)
		Me.ListaEmpresa.Name = "ListaEmpresa"
		Me.ListaEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListaEmpresa.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
		Me.ListaEmpresa.Size = New System.Drawing.Size(225, 214)
		Me.ListaEmpresa.TabIndex = 0
		'
		'BotonCompactar
		'
		Me.BotonCompactar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BotonCompactar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonCompactar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonCompactar.Enabled = False
		Me.BotonCompactar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonCompactar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonCompactar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonCompactar.Location = New System.Drawing.Point(456, 56)
		Me.BotonCompactar.Name = "BotonCompactar"
		Me.BotonCompactar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonCompactar.Size = New System.Drawing.Size(97, 40)
		Me.BotonCompactar.TabIndex = 2
		Me.BotonCompactar.Text = "&Compactar Reparar"
		'
		'BotonSalir
		'
		Me.BotonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
		Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonSalir.Location = New System.Drawing.Point(456, 152)
		Me.BotonSalir.Name = "BotonSalir"
		Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
		Me.BotonSalir.TabIndex = 3
		Me.BotonSalir.Text = "&Cerrar ventana"
		'
		'EtiquetaEmpresa
		'
		Me.EtiquetaEmpresa.AutoSize = True
		Me.EtiquetaEmpresa.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaEmpresa.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaEmpresa.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaEmpresa.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEmpresa.Location = New System.Drawing.Point(16, 16)
		Me.EtiquetaEmpresa.Name = "EtiquetaEmpresa"
		Me.EtiquetaEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEmpresa.Size = New System.Drawing.Size(212, 16)
		Me.EtiquetaEmpresa.TabIndex = 4
		Me.EtiquetaEmpresa.Text = "Seleccionar bases de datos de empresas :"
		'
		'Image1
		'
		Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(488, 16)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 11
		Me.Image1.TabStop = False
		'
		'Image2
		'
		Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(488, 112)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 12
		Me.Image2.TabStop = False
		'
		'DisenoNota
		'
		Me.DisenoNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.DisenoNota.BackColor = System.Drawing.SystemColors.Control
		Me.DisenoNota.Controls.Add(Me.EtiquetaCompactar)
		Me.DisenoNota.Controls.Add(Me.EtiquetaReparar)
		Me.DisenoNota.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DisenoNota.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DisenoNota.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisenoNota.Location = New System.Drawing.Point(248, 0)
		Me.DisenoNota.Name = "DisenoNota"
		Me.DisenoNota.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisenoNota.Size = New System.Drawing.Size(192, 280)
		Me.DisenoNota.TabIndex = 13
		Me.DisenoNota.TabStop = False
		Me.DisenoNota.Text = "Nota"
		'
		'EtiquetaCompactar
		'
		Me.EtiquetaCompactar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.EtiquetaCompactar.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCompactar.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCompactar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCompactar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCompactar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCompactar.Location = New System.Drawing.Point(8, 16)
		Me.EtiquetaCompactar.Name = "EtiquetaCompactar"
		Me.EtiquetaCompactar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCompactar.Size = New System.Drawing.Size(176, 176)
		Me.EtiquetaCompactar.TabIndex = 8
		Me.EtiquetaCompactar.Text = "Compactar base de datos : En forma periódica realice una compactación de bases de" & _
				" datos dependiendo de su uso. La compactación defragmenta, minimiza el tamaño del" & _
				" archivo, y agiliza el acceso de datos. Si el proceso se interrumpe de repente, s" & _
				"e generarán errores irreparables en la base de datos. Para minimizar los riesgos," & _
				" se realiza una copia de seguridad automática."
		'
		'EtiquetaReparar
		'
		Me.EtiquetaReparar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.EtiquetaReparar.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaReparar.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaReparar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaReparar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaReparar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaReparar.Location = New System.Drawing.Point(8, 192)
		Me.EtiquetaReparar.Name = "EtiquetaReparar"
		Me.EtiquetaReparar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaReparar.Size = New System.Drawing.Size(176, 81)
		Me.EtiquetaReparar.TabIndex = 7
		Me.EtiquetaReparar.Text = "Reparar base de datos : Si percibe que una determinada base de datos genera algún " & _
				"tipo de error o anomalía al acceder a sus datos o compactación, realice una repar" & _
				"ación de la misma."
		'
		'CompactarBD
		'
		Me.AcceptButton = Me.BotonCompactar
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BotonSalir
		Me.ClientSize = New System.Drawing.Size(569, 293)
		Me.Controls.Add(Me.DisenoNota)
		Me.Controls.Add(Me.CheckEmpresa)
		Me.Controls.Add(Me.ListaEmpresa)
		Me.Controls.Add(Me.BotonCompactar)
		Me.Controls.Add(Me.BotonSalir)
		Me.Controls.Add(Me.EtiquetaEmpresa)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Image2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.MaximizeBox = False
		Me.Name = "CompactarBD"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Compactar Bases de Datos"
		Me.DisenoNota.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region
	Private components As System.ComponentModel.IContainer
	Public WithEvents CheckEmpresa As System.Windows.Forms.CheckBox
	Public WithEvents ListaEmpresa As System.Windows.Forms.ListBox
	Public WithEvents BotonCompactar As System.Windows.Forms.Button
	Public WithEvents BotonSalir As System.Windows.Forms.Button
	Public WithEvents EtiquetaEmpresa As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents DisenoNota As System.Windows.Forms.GroupBox
	Public WithEvents EtiquetaCompactar As System.Windows.Forms.Label
	Public WithEvents EtiquetaReparar As System.Windows.Forms.Label
End Class
