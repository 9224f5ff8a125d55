Partial Class IMFConcepto
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(IMFConcepto))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.TextoOrden = New System.Windows.Forms.TextBox
        Me.TextoValor = New System.Windows.Forms.TextBox
        Me.TextoMulti = New System.Windows.Forms.TextBox
        Me._BotonFormula_1 = New System.Windows.Forms.Button
        Me._BotonFormula_0 = New System.Windows.Forms.Button
        Me.BotonAceptar = New System.Windows.Forms.Button
        Me.BotonCancelar = New System.Windows.Forms.Button
        Me.EtiquetaOrden = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.EtiquetaValor = New System.Windows.Forms.Label
        Me.EtiquetaMultiplicador = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.BotonFormula = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextoOrden
        '
        Me.TextoOrden.AcceptsReturn = True
        Me.TextoOrden.AutoSize = False
        Me.TextoOrden.BackColor = System.Drawing.SystemColors.Window
        Me.TextoOrden.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoOrden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoOrden.Location = New System.Drawing.Point(80, 120)
        Me.TextoOrden.MaxLength = 0
        Me.TextoOrden.Name = "TextoOrden"
        Me.TextoOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrden.Size = New System.Drawing.Size(81, 19)
        Me.TextoOrden.TabIndex = 9
        Me.TextoOrden.Text = ""
		'
		'TextoValor
		'
        Me.TextoValor.AcceptsReturn = True
        Me.TextoValor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoValor.AutoSize = False
        Me.TextoValor.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValor.Location = New System.Drawing.Point(16, 88)
        Me.TextoValor.MaxLength = 200
        Me.TextoValor.Name = "TextoValor"
        Me.TextoValor.ReadOnly = True
        Me.TextoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValor.Size = New System.Drawing.Size(457, 19)
        Me.TextoValor.TabIndex = 5
        Me.TextoValor.Text = ""
		'
		'TextoMulti
		'
        Me.TextoMulti.AcceptsReturn = True
        Me.TextoMulti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoMulti.AutoSize = False
        Me.TextoMulti.BackColor = System.Drawing.SystemColors.Window
        Me.TextoMulti.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMulti.Enabled = False
        Me.TextoMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMulti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMulti.Location = New System.Drawing.Point(16, 32)
        Me.TextoMulti.MaxLength = 200
        Me.TextoMulti.Name = "TextoMulti"
        Me.TextoMulti.ReadOnly = True
        Me.TextoMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMulti.Size = New System.Drawing.Size(457, 19)
        Me.TextoMulti.TabIndex = 4
        Me.TextoMulti.Text = ""
        '
        '_BotonFormula_1
        '
        Me._BotonFormula_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._BotonFormula_1.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_1, CType(1, Short))
        Me._BotonFormula_1.Location = New System.Drawing.Point(480, 80)
        Me._BotonFormula_1.Name = "_BotonFormula_1"
        Me._BotonFormula_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_1.Size = New System.Drawing.Size(129, 25)
        Me._BotonFormula_1.TabIndex = 3
        Me._BotonFormula_1.Text = "Editar fórmula &Valor"
        '
        '_BotonFormula_0
        '
        Me._BotonFormula_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._BotonFormula_0.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_0.Enabled = False
        Me._BotonFormula_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_0, CType(0, Short))
        Me._BotonFormula_0.Location = New System.Drawing.Point(480, 24)
        Me._BotonFormula_0.Name = "_BotonFormula_0"
        Me._BotonFormula_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_0.Size = New System.Drawing.Size(129, 25)
        Me._BotonFormula_0.TabIndex = 2
        Me._BotonFormula_0.Text = "Editar Fórmula &Multi."
        '
        'BotonAceptar
		'
        Me.BotonAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonAceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonAceptar.Location = New System.Drawing.Point(632, 48)
        Me.BotonAceptar.Name = "BotonAceptar"
        Me.BotonAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonAceptar.Size = New System.Drawing.Size(89, 25)
        Me.BotonAceptar.TabIndex = 1
        Me.BotonAceptar.Text = "&Aceptar"
		'
		'BotonCancelar
		'
        Me.BotonCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCancelar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonCancelar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCancelar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCancelar.Location = New System.Drawing.Point(632, 128)
        Me.BotonCancelar.Name = "BotonCancelar"
        Me.BotonCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCancelar.Size = New System.Drawing.Size(89, 25)
        Me.BotonCancelar.TabIndex = 0
        Me.BotonCancelar.Text = "&Cancelar"
		'
		'EtiquetaOrden
		'
        Me.EtiquetaOrden.AutoSize = True
        Me.EtiquetaOrden.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaOrden.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaOrden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaOrden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaOrden.Location = New System.Drawing.Point(16, 120)
        Me.EtiquetaOrden.Name = "EtiquetaOrden"
        Me.EtiquetaOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaOrden.Size = New System.Drawing.Size(41, 16)
        Me.EtiquetaOrden.TabIndex = 10
        Me.EtiquetaOrden.Text = "Orden :"
		'
		'Label1
		'
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(457, 56)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Atención: Recuerde que aqui solamente cambiará la sintaxis de la ecuación. Para r" & _
            "ecalcular los valores puede presionar el botón Recalcular de la ventana Consulta" & _
            "/Impresión de sueldos. A partir de la versión 3.00 el programa realiza un calcul" & _
            "o automático luego, de aceptar los cambios."
		'
		'EtiquetaValor
		'
        Me.EtiquetaValor.AutoSize = True
        Me.EtiquetaValor.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValor.Location = New System.Drawing.Point(16, 72)
        Me.EtiquetaValor.Name = "EtiquetaValor"
        Me.EtiquetaValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValor.Size = New System.Drawing.Size(93, 16)
        Me.EtiquetaValor.TabIndex = 7
        Me.EtiquetaValor.Text = "Valor a modificar :"
		'
		'EtiquetaMultiplicador
		'
        Me.EtiquetaMultiplicador.AutoSize = True
        Me.EtiquetaMultiplicador.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaMultiplicador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaMultiplicador.Enabled = False
        Me.EtiquetaMultiplicador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaMultiplicador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaMultiplicador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaMultiplicador.Location = New System.Drawing.Point(16, 16)
        Me.EtiquetaMultiplicador.Name = "EtiquetaMultiplicador"
        Me.EtiquetaMultiplicador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaMultiplicador.Size = New System.Drawing.Size(129, 16)
        Me.EtiquetaMultiplicador.TabIndex = 6
        Me.EtiquetaMultiplicador.Text = "Multiplicador a modificar :"
		'
		'Image1
		'
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(664, 8)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 11
		Me.Image1.TabStop = False
		'
		'Image2
		'
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(664, 88)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 12
		Me.Image2.TabStop = False
		'
		'IMFConcepto
		'
        Me.AcceptButton = Me.BotonAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonCancelar
        Me.ClientSize = New System.Drawing.Size(734, 213)
        Me.Controls.Add(Me.TextoOrden)
        Me.Controls.Add(Me.TextoValor)
        Me.Controls.Add(Me.TextoMulti)
        Me.Controls.Add(Me.EtiquetaOrden)
        Me.Controls.Add(Me.EtiquetaValor)
        Me.Controls.Add(Me.EtiquetaMultiplicador)
        Me.Controls.Add(Me._BotonFormula_1)
        Me.Controls.Add(Me._BotonFormula_0)
        Me.Controls.Add(Me.BotonAceptar)
        Me.Controls.Add(Me.BotonCancelar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IMFConcepto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modificar concepto"
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region

    Public WithEvents TextoOrden As System.Windows.Forms.TextBox
    Public WithEvents TextoValor As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents EtiquetaOrden As System.Windows.Forms.Label
    Public WithEvents EtiquetaValor As System.Windows.Forms.Label
    Public WithEvents _BotonFormula_1 As System.Windows.Forms.Button
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaMultiplicador As System.Windows.Forms.Label
    Public WithEvents BotonAceptar As System.Windows.Forms.Button
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents TextoMulti As System.Windows.Forms.TextBox
    Public WithEvents _BotonFormula_0 As System.Windows.Forms.Button
    Public WithEvents BotonCancelar As System.Windows.Forms.Button
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents BotonFormula As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
End Class
