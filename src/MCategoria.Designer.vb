Option Strict Off
Option Explicit On

Partial Class MCategoria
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
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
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
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents CombinadaCategoria As System.Windows.Forms.ComboBox
    Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
    Public WithEvents TextoNombre As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaObservacion As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents DiseñoCategoria As System.Windows.Forms.GroupBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaCategoria As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MCategoria))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.BotonEliminar = New System.Windows.Forms.Button
		Me.CombinadaCategoria = New System.Windows.Forms.ComboBox
		Me.DiseñoCategoria = New System.Windows.Forms.GroupBox
		Me.TextoObservacion = New System.Windows.Forms.TextBox
		Me.TextoNombre = New System.Windows.Forms.TextBox
		Me.EtiquetaObservacion = New System.Windows.Forms.Label
		Me.EtiquetaNombre = New System.Windows.Forms.Label
		Me.BotonSalir = New System.Windows.Forms.Button
		Me.BotonRegistrar = New System.Windows.Forms.Button
		Me.Image7 = New System.Windows.Forms.PictureBox
		Me.EtiquetaCategoria = New System.Windows.Forms.Label
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.DisenoComentario = New System.Windows.Forms.GroupBox
		Me.EtiquetaComentario = New System.Windows.Forms.Label
		Me.DiseñoCategoria.SuspendLayout()
		Me.DisenoComentario.SuspendLayout()
		Me.SuspendLayout()
		'
		'BotonEliminar
		'
		Me.BotonEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonEliminar.Enabled = False
		Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonEliminar.Location = New System.Drawing.Point(384, 120)
		Me.BotonEliminar.Name = "BotonEliminar"
		Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonEliminar.Size = New System.Drawing.Size(97, 25)
		Me.BotonEliminar.TabIndex = 9
		Me.BotonEliminar.Text = "&Eliminar"
		'
		'CombinadaCategoria
		'
		Me.CombinadaCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.CombinadaCategoria.BackColor = System.Drawing.SystemColors.Window
		Me.CombinadaCategoria.Cursor = System.Windows.Forms.Cursors.Default
		Me.CombinadaCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CombinadaCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CombinadaCategoria.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CombinadaCategoria.Location = New System.Drawing.Point(152, 16)
		Me.CombinadaCategoria.Name = "CombinadaCategoria"
		Me.CombinadaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CombinadaCategoria.Size = New System.Drawing.Size(193, 22)
		Me.CombinadaCategoria.TabIndex = 8
		'
		'DiseñoCategoria
		'
		Me.DiseñoCategoria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.DiseñoCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoCategoria.Controls.Add(Me.DisenoComentario)
		Me.DiseñoCategoria.Controls.Add(Me.TextoObservacion)
		Me.DiseñoCategoria.Controls.Add(Me.TextoNombre)
		Me.DiseñoCategoria.Controls.Add(Me.EtiquetaObservacion)
		Me.DiseñoCategoria.Controls.Add(Me.EtiquetaNombre)
		Me.DiseñoCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoCategoria.Location = New System.Drawing.Point(8, 40)
		Me.DiseñoCategoria.Name = "DiseñoCategoria"
		Me.DiseñoCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoCategoria.Size = New System.Drawing.Size(361, 193)
		Me.DiseñoCategoria.TabIndex = 2
		Me.DiseñoCategoria.TabStop = False
		Me.DiseñoCategoria.Text = "Categoría a registrar"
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
		Me.TextoObservacion.TabIndex = 4
		Me.TextoObservacion.Text = ""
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
		Me.TextoNombre.TabIndex = 3
		Me.TextoNombre.Text = ""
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
		Me.EtiquetaObservacion.TabIndex = 6
		Me.EtiquetaObservacion.Text = "Observaciones :"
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
		Me.EtiquetaNombre.TabIndex = 5
		Me.EtiquetaNombre.Text = "Nombre (R) :"
		'
		'BotonSalir
		'
		Me.BotonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
		Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonSalir.Location = New System.Drawing.Point(384, 192)
		Me.BotonSalir.Name = "BotonSalir"
		Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
		Me.BotonSalir.TabIndex = 1
		Me.BotonSalir.Text = "&Cerrar ventana"
		'
		'BotonRegistrar
		'
		Me.BotonRegistrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonRegistrar.Enabled = False
		Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonRegistrar.Location = New System.Drawing.Point(384, 48)
		Me.BotonRegistrar.Name = "BotonRegistrar"
		Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonRegistrar.Size = New System.Drawing.Size(97, 25)
		Me.BotonRegistrar.TabIndex = 0
		Me.BotonRegistrar.Text = "&Modificar"
		'
		'Image7
		'
		Me.Image7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image7.Location = New System.Drawing.Point(416, 80)
		Me.Image7.Name = "Image7"
		Me.Image7.Size = New System.Drawing.Size(32, 32)
		Me.Image7.TabIndex = 11
		Me.Image7.TabStop = False
		'
		'EtiquetaCategoria
		'
		Me.EtiquetaCategoria.AutoSize = True
		Me.EtiquetaCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCategoria.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCategoria.Location = New System.Drawing.Point(8, 16)
		Me.EtiquetaCategoria.Name = "EtiquetaCategoria"
		Me.EtiquetaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCategoria.Size = New System.Drawing.Size(132, 16)
		Me.EtiquetaCategoria.TabIndex = 7
		Me.EtiquetaCategoria.Text = "Categorías a seleccionar :"
		'
		'Image2
		'
		Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(416, 152)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 12
		Me.Image2.TabStop = False
		'
		'Image1
		'
		Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(416, 8)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 13
		Me.Image1.TabStop = False
		'
		'DisenoComentario
		'
		Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
		Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DisenoComentario.Location = New System.Drawing.Point(104, 112)
		Me.DisenoComentario.Name = "DisenoComentario"
		Me.DisenoComentario.Size = New System.Drawing.Size(144, 72)
		Me.DisenoComentario.TabIndex = 165
		Me.DisenoComentario.TabStop = False
		'
		'EtiquetaComentario
		'
		Me.EtiquetaComentario.Location = New System.Drawing.Point(8, 14)
		Me.EtiquetaComentario.Name = "EtiquetaComentario"
		Me.EtiquetaComentario.Size = New System.Drawing.Size(123, 50)
		Me.EtiquetaComentario.TabIndex = 143
		Me.EtiquetaComentario.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la v" & _
			"entana."
		'
		'MCategoria
		'
		Me.AcceptButton = Me.BotonRegistrar
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BotonSalir
		Me.ClientSize = New System.Drawing.Size(491, 252)
		Me.Controls.Add(Me.BotonEliminar)
		Me.Controls.Add(Me.CombinadaCategoria)
		Me.Controls.Add(Me.DiseñoCategoria)
		Me.Controls.Add(Me.BotonSalir)
		Me.Controls.Add(Me.BotonRegistrar)
		Me.Controls.Add(Me.Image7)
		Me.Controls.Add(Me.EtiquetaCategoria)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.Image1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Name = "MCategoria"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Modificar/Eliminar categorías"
		Me.DiseñoCategoria.ResumeLayout(False)
		Me.DisenoComentario.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
