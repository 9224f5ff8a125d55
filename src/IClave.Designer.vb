Partial Class IClave
#Region "Código generado por el Diseñador de Windows Forms "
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(IClave))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.BotonCancelar = New System.Windows.Forms.Button
        Me._BotonNumero_9 = New System.Windows.Forms.Button
        Me._BotonNumero_8 = New System.Windows.Forms.Button
        Me._BotonNumero_7 = New System.Windows.Forms.Button
        Me._BotonNumero_6 = New System.Windows.Forms.Button
        Me._BotonNumero_5 = New System.Windows.Forms.Button
        Me._BotonNumero_4 = New System.Windows.Forms.Button
        Me._BotonNumero_3 = New System.Windows.Forms.Button
        Me._BotonNumero_2 = New System.Windows.Forms.Button
        Me._BotonNumero_1 = New System.Windows.Forms.Button
        Me._BotonNumero_0 = New System.Windows.Forms.Button
        Me.BotonAceptar = New System.Windows.Forms.Button
        Me.TextoClave = New System.Windows.Forms.TextBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.EtiquetaClaveDefecto = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.EtiquetaClave = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.BotonNumero = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.EtiquetaNumero = New System.Windows.Forms.Label
        CType(Me.BotonNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BotonCancelar.Location = New System.Drawing.Point(224, 120)
        Me.BotonCancelar.Name = "BotonCancelar"
        Me.BotonCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCancelar.Size = New System.Drawing.Size(97, 25)
        Me.BotonCancelar.TabIndex = 14
        Me.BotonCancelar.Text = "&Cancelar"
        '
        '_BotonNumero_9
        '
        Me._BotonNumero_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_9.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_9, CType(9, Short))
        Me._BotonNumero_9.Location = New System.Drawing.Point(168, 112)
        Me._BotonNumero_9.Name = "_BotonNumero_9"
        Me._BotonNumero_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_9.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_9.TabIndex = 13
        Me._BotonNumero_9.Text = "&9"
        '
        '_BotonNumero_8
        '
        Me._BotonNumero_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_8.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_8, CType(8, Short))
        Me._BotonNumero_8.Location = New System.Drawing.Point(152, 112)
        Me._BotonNumero_8.Name = "_BotonNumero_8"
        Me._BotonNumero_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_8.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_8.TabIndex = 12
        Me._BotonNumero_8.Text = "&8"
        '
        '_BotonNumero_7
        '
        Me._BotonNumero_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_7.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_7, CType(7, Short))
        Me._BotonNumero_7.Location = New System.Drawing.Point(136, 112)
        Me._BotonNumero_7.Name = "_BotonNumero_7"
        Me._BotonNumero_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_7.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_7.TabIndex = 11
        Me._BotonNumero_7.Text = "&7"
        '
        '_BotonNumero_6
        '
        Me._BotonNumero_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_6.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_6, CType(6, Short))
        Me._BotonNumero_6.Location = New System.Drawing.Point(120, 112)
        Me._BotonNumero_6.Name = "_BotonNumero_6"
        Me._BotonNumero_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_6.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_6.TabIndex = 10
        Me._BotonNumero_6.Text = "&6"
        '
        '_BotonNumero_5
        '
        Me._BotonNumero_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_5.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_5, CType(5, Short))
        Me._BotonNumero_5.Location = New System.Drawing.Point(104, 112)
        Me._BotonNumero_5.Name = "_BotonNumero_5"
        Me._BotonNumero_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_5.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_5.TabIndex = 9
        Me._BotonNumero_5.Text = "&5"
        '
        '_BotonNumero_4
        '
        Me._BotonNumero_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_4.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_4, CType(4, Short))
        Me._BotonNumero_4.Location = New System.Drawing.Point(88, 112)
        Me._BotonNumero_4.Name = "_BotonNumero_4"
        Me._BotonNumero_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_4.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_4.TabIndex = 8
        Me._BotonNumero_4.Text = "&4"
        '
        '_BotonNumero_3
        '
        Me._BotonNumero_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_3.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_3, CType(3, Short))
        Me._BotonNumero_3.Location = New System.Drawing.Point(72, 112)
        Me._BotonNumero_3.Name = "_BotonNumero_3"
        Me._BotonNumero_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_3.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_3.TabIndex = 7
        Me._BotonNumero_3.Text = "&3"
        '
        '_BotonNumero_2
        '
        Me._BotonNumero_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_2.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_2, CType(2, Short))
        Me._BotonNumero_2.Location = New System.Drawing.Point(56, 112)
        Me._BotonNumero_2.Name = "_BotonNumero_2"
        Me._BotonNumero_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_2.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_2.TabIndex = 6
        Me._BotonNumero_2.Text = "&2"
        '
        '_BotonNumero_1
        '
        Me._BotonNumero_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_1.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_1, CType(1, Short))
        Me._BotonNumero_1.Location = New System.Drawing.Point(40, 112)
        Me._BotonNumero_1.Name = "_BotonNumero_1"
        Me._BotonNumero_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_1.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_1.TabIndex = 5
        Me._BotonNumero_1.Text = "&1"
        '
        '_BotonNumero_0
        '
        Me._BotonNumero_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._BotonNumero_0.BackColor = System.Drawing.SystemColors.Control
        Me._BotonNumero_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonNumero_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonNumero_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonNumero_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNumero.SetIndex(Me._BotonNumero_0, CType(0, Short))
        Me._BotonNumero_0.Location = New System.Drawing.Point(24, 112)
        Me._BotonNumero_0.Name = "_BotonNumero_0"
        Me._BotonNumero_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonNumero_0.Size = New System.Drawing.Size(17, 25)
        Me._BotonNumero_0.TabIndex = 4
        Me._BotonNumero_0.Text = "&0"
        '
        'BotonAceptar
        '
        Me.BotonAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonAceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonAceptar.Location = New System.Drawing.Point(224, 48)
        Me.BotonAceptar.Name = "BotonAceptar"
        Me.BotonAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonAceptar.Size = New System.Drawing.Size(97, 25)
        Me.BotonAceptar.TabIndex = 2
        Me.BotonAceptar.Text = "&Aceptar"
        '
        'TextoClave
        '
        Me.TextoClave.AcceptsReturn = True
        Me.TextoClave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoClave.AutoSize = False
        Me.TextoClave.BackColor = System.Drawing.SystemColors.Window
        Me.TextoClave.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoClave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoClave.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoClave.Location = New System.Drawing.Point(144, 32)
        Me.TextoClave.MaxLength = 4
        Me.TextoClave.Name = "TextoClave"
        Me.TextoClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.TextoClave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoClave.Size = New System.Drawing.Size(65, 19)
        Me.TextoClave.TabIndex = 0
        Me.TextoClave.Text = ""
        '
        'Image3
        '
        Me.Image3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(256, 80)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 15
        Me.Image3.TabStop = False
        '
        'EtiquetaClaveDefecto
        '
        Me.EtiquetaClaveDefecto.AutoSize = True
        Me.EtiquetaClaveDefecto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaClaveDefecto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaClaveDefecto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaClaveDefecto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaClaveDefecto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaClaveDefecto.Location = New System.Drawing.Point(64, 64)
        Me.EtiquetaClaveDefecto.Name = "EtiquetaClaveDefecto"
        Me.EtiquetaClaveDefecto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaClaveDefecto.Size = New System.Drawing.Size(146, 16)
        Me.EtiquetaClaveDefecto.TabIndex = 3
        Me.EtiquetaClaveDefecto.Text = "Clave predeterminada : 1111"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(256, 8)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 16
        Me.Image2.TabStop = False
        '
        'EtiquetaClave
        '
        Me.EtiquetaClave.AutoSize = True
        Me.EtiquetaClave.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaClave.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaClave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaClave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaClave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaClave.Location = New System.Drawing.Point(48, 32)
        Me.EtiquetaClave.Name = "EtiquetaClave"
        Me.EtiquetaClave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaClave.Size = New System.Drawing.Size(86, 16)
        Me.EtiquetaClave.TabIndex = 1
        Me.EtiquetaClave.Text = "Clave numérica :"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(8, 24)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 17
        Me.Image1.TabStop = False
        '
        'EtiquetaNumero
        '
        Me.EtiquetaNumero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaNumero.AutoSize = True
        Me.EtiquetaNumero.Location = New System.Drawing.Point(32, 96)
        Me.EtiquetaNumero.Name = "EtiquetaNumero"
        Me.EtiquetaNumero.Size = New System.Drawing.Size(132, 16)
        Me.EtiquetaNumero.TabIndex = 43
        Me.EtiquetaNumero.Text = "Números clave numérica :"
        '
        'IClave
        '
        Me.AcceptButton = Me.BotonAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonCancelar
        Me.ClientSize = New System.Drawing.Size(338, 158)
        Me.Controls.Add(Me.EtiquetaNumero)
        Me.Controls.Add(Me.BotonCancelar)
        Me.Controls.Add(Me._BotonNumero_9)
        Me.Controls.Add(Me._BotonNumero_8)
        Me.Controls.Add(Me._BotonNumero_7)
        Me.Controls.Add(Me._BotonNumero_6)
        Me.Controls.Add(Me._BotonNumero_5)
        Me.Controls.Add(Me._BotonNumero_4)
        Me.Controls.Add(Me._BotonNumero_3)
        Me.Controls.Add(Me._BotonNumero_2)
        Me.Controls.Add(Me._BotonNumero_1)
        Me.Controls.Add(Me._BotonNumero_0)
        Me.Controls.Add(Me.BotonAceptar)
        Me.Controls.Add(Me.TextoClave)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.EtiquetaClaveDefecto)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.EtiquetaClave)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IClave"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ingresar clave"
        CType(Me.BotonNumero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BotonCancelar As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_9 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_8 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_7 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_6 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_5 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_4 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_3 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_2 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_1 As System.Windows.Forms.Button
    Public WithEvents _BotonNumero_0 As System.Windows.Forms.Button
    Public WithEvents BotonAceptar As System.Windows.Forms.Button
    Public WithEvents TextoClave As System.Windows.Forms.TextBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaClaveDefecto As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaClave As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents BotonNumero As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents EtiquetaNumero As System.Windows.Forms.Label
#End Region
End Class
