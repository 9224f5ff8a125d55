Partial Class NCampoSIJP
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents BotonFormula As System.Windows.Forms.Button
    Public WithEvents TextoValorAlfanumerico As System.Windows.Forms.TextBox
    Public WithEvents TextoValorNumerico As System.Windows.Forms.TextBox
    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
    Public WithEvents TextoNombre As System.Windows.Forms.TextBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents OpcionNumerico As System.Windows.Forms.RadioButton
    Public WithEvents OpcionAlfanumerico As System.Windows.Forms.RadioButton
    Public WithEvents DisenoExpresion As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetaValorAlfanumerico As System.Windows.Forms.Label
    Public WithEvents EtiquetaValorNumerico As System.Windows.Forms.Label
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NCampoSIJP))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonFormula = New System.Windows.Forms.Button
        Me.TextoValorAlfanumerico = New System.Windows.Forms.TextBox
        Me.TextoValorNumerico = New System.Windows.Forms.TextBox
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.TextoNombre = New System.Windows.Forms.TextBox
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.DisenoExpresion = New System.Windows.Forms.GroupBox
        Me.OpcionNumerico = New System.Windows.Forms.RadioButton
        Me.OpcionAlfanumerico = New System.Windows.Forms.RadioButton
        Me.EtiquetaValorAlfanumerico = New System.Windows.Forms.Label
        Me.EtiquetaValorNumerico = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.EtiquetaNombre = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.DisenoExpresion.SuspendLayout()
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonFormula
        '
        Me.BotonFormula.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonFormula.BackColor = System.Drawing.SystemColors.Control
        Me.BotonFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonFormula.Enabled = False
        Me.BotonFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonFormula.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.Location = New System.Drawing.Point(448, 160)
        Me.BotonFormula.Name = "BotonFormula"
        Me.BotonFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonFormula.Size = New System.Drawing.Size(97, 25)
        Me.BotonFormula.TabIndex = 5
        Me.BotonFormula.Text = "&Editar fórmula"
        '
        'TextoValorAlfanumerico
        '
        Me.TextoValorAlfanumerico.AcceptsReturn = True
        Me.TextoValorAlfanumerico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoValorAlfanumerico.AutoSize = False
        Me.TextoValorAlfanumerico.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorAlfanumerico.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorAlfanumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorAlfanumerico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorAlfanumerico.Location = New System.Drawing.Point(152, 88)
        Me.TextoValorAlfanumerico.MaxLength = 200
        Me.TextoValorAlfanumerico.Name = "TextoValorAlfanumerico"
        Me.TextoValorAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorAlfanumerico.Size = New System.Drawing.Size(264, 19)
        Me.TextoValorAlfanumerico.TabIndex = 3
        Me.TextoValorAlfanumerico.Text = ""
        '
        'TextoValorNumerico
        '
        Me.TextoValorNumerico.AcceptsReturn = True
        Me.TextoValorNumerico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoValorNumerico.AutoSize = False
        Me.TextoValorNumerico.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorNumerico.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorNumerico.Enabled = False
        Me.TextoValorNumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorNumerico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorNumerico.Location = New System.Drawing.Point(152, 136)
        Me.TextoValorNumerico.MaxLength = 200
        Me.TextoValorNumerico.Name = "TextoValorNumerico"
        Me.TextoValorNumerico.ReadOnly = True
        Me.TextoValorNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorNumerico.Size = New System.Drawing.Size(264, 19)
        Me.TextoValorNumerico.TabIndex = 4
        Me.TextoValorNumerico.Text = ""
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(560, 56)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrar.TabIndex = 6
        Me.BotonRegistrar.Text = "&Registrar campo"
        '
        'TextoNombre
        '
        Me.TextoNombre.AcceptsReturn = True
        Me.TextoNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoNombre.AutoSize = False
        Me.TextoNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombre.Location = New System.Drawing.Point(128, 32)
        Me.TextoNombre.MaxLength = 50
        Me.TextoNombre.Name = "TextoNombre"
        Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombre.Size = New System.Drawing.Size(417, 19)
        Me.TextoNombre.TabIndex = 0
        Me.TextoNombre.Text = ""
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
        Me.BotonSalir.Location = New System.Drawing.Point(560, 136)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 7
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'DisenoExpresion
        '
        Me.DisenoExpresion.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoExpresion.Controls.Add(Me.OpcionNumerico)
        Me.DisenoExpresion.Controls.Add(Me.OpcionAlfanumerico)
        Me.DisenoExpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoExpresion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoExpresion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoExpresion.Location = New System.Drawing.Point(16, 72)
        Me.DisenoExpresion.Name = "DisenoExpresion"
        Me.DisenoExpresion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoExpresion.Size = New System.Drawing.Size(121, 89)
        Me.DisenoExpresion.TabIndex = 0
        Me.DisenoExpresion.TabStop = False
        Me.DisenoExpresion.Text = "Expresión (R)"
        '
        'OpcionNumerico
        '
        Me.OpcionNumerico.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionNumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionNumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionNumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionNumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionNumerico.Location = New System.Drawing.Point(16, 56)
        Me.OpcionNumerico.Name = "OpcionNumerico"
        Me.OpcionNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionNumerico.Size = New System.Drawing.Size(97, 17)
        Me.OpcionNumerico.TabIndex = 2
        Me.OpcionNumerico.TabStop = True
        Me.OpcionNumerico.Text = "Numérico"
        '
        'OpcionAlfanumerico
        '
        Me.OpcionAlfanumerico.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionAlfanumerico.Checked = True
        Me.OpcionAlfanumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionAlfanumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionAlfanumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionAlfanumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionAlfanumerico.Location = New System.Drawing.Point(16, 24)
        Me.OpcionAlfanumerico.Name = "OpcionAlfanumerico"
        Me.OpcionAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionAlfanumerico.Size = New System.Drawing.Size(97, 17)
        Me.OpcionAlfanumerico.TabIndex = 1
        Me.OpcionAlfanumerico.TabStop = True
        Me.OpcionAlfanumerico.Text = "&Alfa numérico"
        '
        'EtiquetaValorAlfanumerico
        '
        Me.EtiquetaValorAlfanumerico.AutoSize = True
        Me.EtiquetaValorAlfanumerico.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValorAlfanumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValorAlfanumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaValorAlfanumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValorAlfanumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValorAlfanumerico.Location = New System.Drawing.Point(160, 72)
        Me.EtiquetaValorAlfanumerico.Name = "EtiquetaValorAlfanumerico"
        Me.EtiquetaValorAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValorAlfanumerico.Size = New System.Drawing.Size(123, 16)
        Me.EtiquetaValorAlfanumerico.TabIndex = 10
        Me.EtiquetaValorAlfanumerico.Text = "Valor alfa numérico (R) :"
        '
        'EtiquetaValorNumerico
        '
        Me.EtiquetaValorNumerico.AutoSize = True
        Me.EtiquetaValorNumerico.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValorNumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValorNumerico.Enabled = False
        Me.EtiquetaValorNumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaValorNumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValorNumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValorNumerico.Location = New System.Drawing.Point(160, 120)
        Me.EtiquetaValorNumerico.Name = "EtiquetaValorNumerico"
        Me.EtiquetaValorNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValorNumerico.Size = New System.Drawing.Size(102, 16)
        Me.EtiquetaValorNumerico.TabIndex = 7
        Me.EtiquetaValorNumerico.Text = "Valor numérico (R) :"
        '
        'Image3
        '
        Me.Image3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(592, 16)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 13
        Me.Image3.TabStop = False
        '
        'EtiquetaNombre
        '
        Me.EtiquetaNombre.AutoSize = True
        Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombre.Location = New System.Drawing.Point(16, 32)
        Me.EtiquetaNombre.Name = "EtiquetaNombre"
        Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombre.Size = New System.Drawing.Size(104, 16)
        Me.EtiquetaNombre.TabIndex = 5
        Me.EtiquetaNombre.Text = "Nombre campo (R) :"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(592, 96)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 14
        Me.Image2.TabStop = False
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(432, 64)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(114, 82)
        Me.DisenoComentario.TabIndex = 165
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 14)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(107, 64)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la v" & _
            "entana."
        '
        'NCampoSIJP
        '
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(674, 204)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.BotonFormula)
        Me.Controls.Add(Me.TextoValorAlfanumerico)
        Me.Controls.Add(Me.TextoValorNumerico)
        Me.Controls.Add(Me.TextoNombre)
        Me.Controls.Add(Me.EtiquetaValorAlfanumerico)
        Me.Controls.Add(Me.EtiquetaValorNumerico)
        Me.Controls.Add(Me.EtiquetaNombre)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.DisenoExpresion)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.Name = "NCampoSIJP"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Nuevo campo de exportación SICOSS"
        Me.DisenoExpresion.ResumeLayout(False)
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
