Partial Class NCategoria
#Region "Código generado por el Diseñador de Windows Forms "
	'Form reemplaza a Dispose para limpiar la lista de componentes.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents BotonRegistrar As System.Windows.Forms.Button
	Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
	Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents TextoNombre As System.Windows.Forms.TextBox
	Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
	Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
	Public WithEvents DiseñoCategoria As System.Windows.Forms.GroupBox
	Public WithEvents BotonSalir As System.Windows.Forms.Button
	Public WithEvents EtiquetaObservacion As System.Windows.Forms.Label
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.BotonRegistrar = New System.Windows.Forms.Button
		Me.BotonSalir = New System.Windows.Forms.Button
		Me.DiseñoCategoria = New System.Windows.Forms.GroupBox
		Me.TextoNombre = New System.Windows.Forms.TextBox
		Me.TextoObservacion = New System.Windows.Forms.TextBox
		Me.EtiquetaNombre = New System.Windows.Forms.Label
		Me.EtiquetaObservacion = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.DisenoComentario = New System.Windows.Forms.GroupBox
		Me.EtiquetaComentario = New System.Windows.Forms.Label
		Me.DiseñoCategoria.SuspendLayout()
		Me.DisenoComentario.SuspendLayout()
		Me.SuspendLayout()
		'
		'BotonRegistrar
		'
		Me.BotonRegistrar.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
		Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonRegistrar.Location = New System.Drawing.Point(384, 48)
		Me.BotonRegistrar.Name = "BotonRegistrar"
		Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonRegistrar.Size = New System.Drawing.Size(97, 25)
		Me.BotonRegistrar.TabIndex = 2
		Me.BotonRegistrar.Text = "&Registrar"
		'
		'BotonSalir
		'
		Me.BotonSalir.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
		Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
		Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonSalir.Location = New System.Drawing.Point(384, 128)
		Me.BotonSalir.Name = "BotonSalir"
		Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
		Me.BotonSalir.TabIndex = 3
		Me.BotonSalir.Text = "&Cerrar ventana"
		'
		'DiseñoCategoria
		'
		Me.DiseñoCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.DiseñoCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoCategoria.Controls.Add(Me.DisenoComentario)
		Me.DiseñoCategoria.Controls.Add(Me.TextoNombre)
		Me.DiseñoCategoria.Controls.Add(Me.TextoObservacion)
		Me.DiseñoCategoria.Controls.Add(Me.EtiquetaNombre)
		Me.DiseñoCategoria.Controls.Add(Me.EtiquetaObservacion)
		Me.DiseñoCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoCategoria.Location = New System.Drawing.Point(8, 8)
		Me.DiseñoCategoria.Name = "DiseñoCategoria"
		Me.DiseñoCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoCategoria.Size = New System.Drawing.Size(361, 193)
		Me.DiseñoCategoria.TabIndex = 4
		Me.DiseñoCategoria.TabStop = False
		Me.DiseñoCategoria.Text = "Categoría a registrar"
		'
		'TextoNombre
		'
		Me.TextoNombre.AcceptsReturn = True
		Me.TextoNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TextoNombre.AutoSize = False
		Me.TextoNombre.BackColor = System.Drawing.SystemColors.Window
		Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNombre.Location = New System.Drawing.Point(96, 32)
		Me.TextoNombre.MaxLength = 20
		Me.TextoNombre.Name = "TextoNombre"
		Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNombre.Size = New System.Drawing.Size(248, 19)
		Me.TextoNombre.TabIndex = 0
		Me.TextoNombre.Text = ""
		'
		'TextoObservacion
		'
		Me.TextoObservacion.AcceptsReturn = True
		Me.TextoObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TextoObservacion.AutoSize = False
		Me.TextoObservacion.BackColor = System.Drawing.SystemColors.Window
		Me.TextoObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoObservacion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoObservacion.Location = New System.Drawing.Point(16, 88)
		Me.TextoObservacion.MaxLength = 50
		Me.TextoObservacion.Name = "TextoObservacion"
		Me.TextoObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoObservacion.Size = New System.Drawing.Size(329, 19)
		Me.TextoObservacion.TabIndex = 1
		Me.TextoObservacion.Text = ""
		'
		'EtiquetaNombre
		'
		Me.EtiquetaNombre.AutoSize = True
		Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNombre.Location = New System.Drawing.Point(16, 32)
		Me.EtiquetaNombre.Name = "EtiquetaNombre"
		Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNombre.Size = New System.Drawing.Size(68, 16)
		Me.EtiquetaNombre.TabIndex = 6
		Me.EtiquetaNombre.Text = "Nombre (R) :"
		'
		'EtiquetaObservacion
		'
		Me.EtiquetaObservacion.AutoSize = True
		Me.EtiquetaObservacion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaObservacion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaObservacion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaObservacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaObservacion.Location = New System.Drawing.Point(16, 72)
		Me.EtiquetaObservacion.Name = "EtiquetaObservacion"
		Me.EtiquetaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaObservacion.Size = New System.Drawing.Size(83, 16)
		Me.EtiquetaObservacion.TabIndex = 5
		Me.EtiquetaObservacion.Text = "Observaciones :"
		'
		'Image1
		'
		Me.Image1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(416, 8)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 8
		Me.Image1.TabStop = False
		'
		'Image2
		'
		Me.Image2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(416, 88)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 9
		Me.Image2.TabStop = False
		'
		'DisenoComentario
		'
		Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
		Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DisenoComentario.Location = New System.Drawing.Point(112, 112)
		Me.DisenoComentario.Name = "DisenoComentario"
		Me.DisenoComentario.Size = New System.Drawing.Size(144, 72)
		Me.DisenoComentario.TabIndex = 165
		Me.DisenoComentario.TabStop = False
		'
		'EtiquetaComentario
		'
		Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 14)
		Me.EtiquetaComentario.Name = "EtiquetaComentario"
		Me.EtiquetaComentario.Size = New System.Drawing.Size(131, 50)
		Me.EtiquetaComentario.TabIndex = 143
		Me.EtiquetaComentario.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la v" & _
			"entana."
		'
		'NCategoria
		'
		Me.AcceptButton = Me.BotonRegistrar
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BotonSalir
		Me.ClientSize = New System.Drawing.Size(491, 214)
		Me.Controls.Add(Me.BotonRegistrar)
		Me.Controls.Add(Me.BotonSalir)
		Me.Controls.Add(Me.DiseñoCategoria)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Image2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Name = "NCategoria"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Nueva categoría"
		Me.DiseñoCategoria.ResumeLayout(False)
		Me.DisenoComentario.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
