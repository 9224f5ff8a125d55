Partial Class NEstado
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DisenoDato = New System.Windows.Forms.GroupBox
        Me.TextoRaiz = New System.Windows.Forms.TextBox
        Me.CombinadaEmpleador = New System.Windows.Forms.ComboBox
        Me.TextoVersion = New System.Windows.Forms.TextBox
        Me.TextoCodigo = New System.Windows.Forms.TextBox
        Me.EtiquetaPrueba = New System.Windows.Forms.Label
        Me.EtiquetaEmail = New System.Windows.Forms.Label
        Me.EtiquetaEmpleador = New System.Windows.Forms.Label
        Me.EtiquetaNota = New System.Windows.Forms.Label
        Me.EtiquetaClave = New System.Windows.Forms.Label
        Me.EtiquetaCodigo = New System.Windows.Forms.Label
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.DisenoDato.SuspendLayout()
        Me.SuspendLayout()
        '
        'DisenoDato
        '
        Me.DisenoDato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DisenoDato.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoDato.Controls.Add(Me.TextoRaiz)
        Me.DisenoDato.Controls.Add(Me.CombinadaEmpleador)
        Me.DisenoDato.Controls.Add(Me.TextoVersion)
        Me.DisenoDato.Controls.Add(Me.TextoCodigo)
        Me.DisenoDato.Controls.Add(Me.EtiquetaPrueba)
        Me.DisenoDato.Controls.Add(Me.EtiquetaEmail)
        Me.DisenoDato.Controls.Add(Me.EtiquetaEmpleador)
        Me.DisenoDato.Controls.Add(Me.EtiquetaNota)
        Me.DisenoDato.Controls.Add(Me.EtiquetaClave)
        Me.DisenoDato.Controls.Add(Me.EtiquetaCodigo)
        Me.DisenoDato.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoDato.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoDato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoDato.Location = New System.Drawing.Point(8, 16)
        Me.DisenoDato.Name = "DisenoDato"
        Me.DisenoDato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoDato.Size = New System.Drawing.Size(321, 273)
        Me.DisenoDato.TabIndex = 2
        Me.DisenoDato.TabStop = False
        Me.DisenoDato.Text = "Datos"
        '
        'TextoRaiz
        '
        Me.TextoRaiz.AcceptsReturn = True
        Me.TextoRaiz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoRaiz.AutoSize = False
        Me.TextoRaiz.BackColor = System.Drawing.SystemColors.Control
        Me.TextoRaiz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoRaiz.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoRaiz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoRaiz.Location = New System.Drawing.Point(208, 48)
        Me.TextoRaiz.MaxLength = 0
        Me.TextoRaiz.Name = "TextoRaiz"
        Me.TextoRaiz.ReadOnly = True
        Me.TextoRaiz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoRaiz.Size = New System.Drawing.Size(97, 19)
        Me.TextoRaiz.TabIndex = 12
        Me.TextoRaiz.Text = ""
        Me.TextoRaiz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CombinadaEmpleador
        '
        Me.CombinadaEmpleador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CombinadaEmpleador.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleador.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleador.ItemHeight = 14
        Me.CombinadaEmpleador.Location = New System.Drawing.Point(80, 24)
        Me.CombinadaEmpleador.Name = "CombinadaEmpleador"
        Me.CombinadaEmpleador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaEmpleador.Size = New System.Drawing.Size(225, 22)
        Me.CombinadaEmpleador.TabIndex = 0
        '
        'TextoVersion
        '
        Me.TextoVersion.AcceptsReturn = True
        Me.TextoVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoVersion.AutoSize = False
        Me.TextoVersion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoVersion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoVersion.Location = New System.Drawing.Point(128, 120)
        Me.TextoVersion.MaxLength = 0
        Me.TextoVersion.Name = "TextoVersion"
        Me.TextoVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoVersion.Size = New System.Drawing.Size(177, 19)
        Me.TextoVersion.TabIndex = 1
        Me.TextoVersion.Text = ""
        '
        'TextoCodigo
        '
        Me.TextoCodigo.AcceptsReturn = True
        Me.TextoCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoCodigo.AutoSize = False
        Me.TextoCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoCodigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCodigo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCodigo.Location = New System.Drawing.Point(128, 80)
        Me.TextoCodigo.MaxLength = 0
        Me.TextoCodigo.Name = "TextoCodigo"
        Me.TextoCodigo.ReadOnly = True
        Me.TextoCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCodigo.Size = New System.Drawing.Size(177, 19)
        Me.TextoCodigo.TabIndex = 3
        Me.TextoCodigo.Text = ""
        '
        'EtiquetaPrueba
        '
        Me.EtiquetaPrueba.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaPrueba.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaPrueba.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaPrueba.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaPrueba.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaPrueba.Location = New System.Drawing.Point(8, 216)
        Me.EtiquetaPrueba.Name = "EtiquetaPrueba"
        Me.EtiquetaPrueba.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaPrueba.Size = New System.Drawing.Size(305, 41)
        Me.EtiquetaPrueba.TabIndex = 13
        Me.EtiquetaPrueba.Text = "Registre gratis LanbeRen 2010 a su estado Profesional modo de prueba, por un laps" & _
            "o de 1 mes, sobre la empresa raíz, para su evaluación."
        '
        'EtiquetaEmail
        '
        Me.EtiquetaEmail.AutoSize = True
        Me.EtiquetaEmail.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EtiquetaEmail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmail.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetaEmail.Location = New System.Drawing.Point(168, 166)
        Me.EtiquetaEmail.Name = "EtiquetaEmail"
        Me.EtiquetaEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmail.Size = New System.Drawing.Size(121, 16)
        Me.EtiquetaEmail.TabIndex = 10
        Me.EtiquetaEmail.Text = "info@vendedor.example"
        Me.EtiquetaEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EtiquetaEmpleador
        '
        Me.EtiquetaEmpleador.AutoSize = True
        Me.EtiquetaEmpleador.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleador.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaEmpleador.Name = "EtiquetaEmpleador"
        Me.EtiquetaEmpleador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleador.Size = New System.Drawing.Size(63, 16)
        Me.EtiquetaEmpleador.TabIndex = 9
        Me.EtiquetaEmpleador.Text = "Empleador :"
        '
        'EtiquetaNota
        '
        Me.EtiquetaNota.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNota.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNota.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNota.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNota.Location = New System.Drawing.Point(8, 152)
        Me.EtiquetaNota.Name = "EtiquetaNota"
        Me.EtiquetaNota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNota.Size = New System.Drawing.Size(305, 56)
        Me.EtiquetaNota.TabIndex = 7
        Me.EtiquetaNota.Text = "Para adquirir el estado Profesional llame al teléfono +54 +11 +15-0000-0000 o env" & _
            "íe un e-mail a info@vendedor.example   indicando su Código de estado, determinado " & _
            "para cada Empresa."
        '
        'EtiquetaClave
        '
        Me.EtiquetaClave.AutoSize = True
        Me.EtiquetaClave.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaClave.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaClave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaClave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaClave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaClave.Location = New System.Drawing.Point(16, 120)
        Me.EtiquetaClave.Name = "EtiquetaClave"
        Me.EtiquetaClave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaClave.Size = New System.Drawing.Size(90, 16)
        Me.EtiquetaClave.TabIndex = 6
        Me.EtiquetaClave.Text = "Clave de estado :"
        '
        'EtiquetaCodigo
        '
        Me.EtiquetaCodigo.AutoSize = True
        Me.EtiquetaCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCodigo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCodigo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCodigo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCodigo.Location = New System.Drawing.Point(16, 80)
        Me.EtiquetaCodigo.Name = "EtiquetaCodigo"
        Me.EtiquetaCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCodigo.Size = New System.Drawing.Size(96, 16)
        Me.EtiquetaCodigo.TabIndex = 4
        Me.EtiquetaCodigo.Text = "Código de estado :"
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(344, 48)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrar.TabIndex = 2
        Me.BotonRegistrar.Text = "&Registrar"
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
        Me.BotonSalir.Location = New System.Drawing.Point(344, 120)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 3
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'Image3
        '
        Me.Image3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(376, 8)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 12
        Me.Image3.TabStop = False
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(376, 80)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 13
        Me.Image2.TabStop = False
        '
        'NEstado
        '
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(450, 303)
        Me.Controls.Add(Me.DisenoDato)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "NEstado"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Activación"
        Me.DisenoDato.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents TextoVersion As System.Windows.Forms.TextBox
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents DisenoDato As System.Windows.Forms.GroupBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaPrueba As System.Windows.Forms.Label
    Public WithEvents TextoCodigo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaCodigo As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmail As System.Windows.Forms.Label
    Public WithEvents TextoRaiz As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaEmpleador As System.Windows.Forms.Label
    Public WithEvents CombinadaEmpleador As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaNota As System.Windows.Forms.Label
	Public WithEvents EtiquetaClave As System.Windows.Forms.Label
    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
#End Region 
End Class
