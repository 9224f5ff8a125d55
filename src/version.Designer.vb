Partial Class version
#Region "Código generado por el Diseñador de Windows Forms "
	
	'Form reemplaza a Dispose para limpiar la lista de componentes.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents aceptar As System.Windows.Forms.Button
    Public WithEvents EtiquetaEmpresa As System.Windows.Forms.Label
    Public WithEvents _EtiquetaEmail_1 As System.Windows.Forms.Label
    Public WithEvents EtiquetaURL As System.Windows.Forms.Label
    Public WithEvents EtiquetaEstado As System.Windows.Forms.Label
    Public WithEvents _EtiquetaEmail_0 As System.Windows.Forms.Label
    Public WithEvents EtiquetaLugar As System.Windows.Forms.Label
    Public WithEvents EtiquetaVersion As System.Windows.Forms.Label
    Public WithEvents EtiquetaDerecho As System.Windows.Forms.Label
    Public WithEvents EtiquetaTelefono As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents EtiquetaCopy As System.Windows.Forms.Label
    Public WithEvents EtiquetaPrograma As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmail As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents EtiquetaURLVentaTec As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(version))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.aceptar = New System.Windows.Forms.Button
Me.EtiquetaEmpresa = New System.Windows.Forms.Label
Me._EtiquetaEmail_1 = New System.Windows.Forms.Label
Me.EtiquetaURL = New System.Windows.Forms.Label
Me.EtiquetaEstado = New System.Windows.Forms.Label
Me._EtiquetaEmail_0 = New System.Windows.Forms.Label
Me.EtiquetaLugar = New System.Windows.Forms.Label
Me.EtiquetaVersion = New System.Windows.Forms.Label
Me.EtiquetaDerecho = New System.Windows.Forms.Label
Me.EtiquetaTelefono = New System.Windows.Forms.Label
Me.EtiquetaNombre = New System.Windows.Forms.Label
Me.EtiquetaCopy = New System.Windows.Forms.Label
Me.EtiquetaPrograma = New System.Windows.Forms.Label
Me.EtiquetaEmail = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
Me.EtiquetaURLVentaTec = New System.Windows.Forms.Label
CType(Me.EtiquetaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'aceptar
'
Me.aceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
Me.aceptar.BackColor = System.Drawing.SystemColors.Control
Me.aceptar.Cursor = System.Windows.Forms.Cursors.Default
Me.aceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
Me.aceptar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.aceptar.ForeColor = System.Drawing.SystemColors.ControlText
Me.aceptar.Location = New System.Drawing.Point(160, 296)
Me.aceptar.Name = "aceptar"
Me.aceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.aceptar.Size = New System.Drawing.Size(81, 25)
Me.aceptar.TabIndex = 0
Me.aceptar.Text = "&Aceptar"
'
'EtiquetaEmpresa
'
Me.EtiquetaEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaEmpresa.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaEmpresa.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaEmpresa.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaEmpresa.ForeColor = System.Drawing.Color.Black
Me.EtiquetaEmpresa.Location = New System.Drawing.Point(8, 8)
Me.EtiquetaEmpresa.Name = "EtiquetaEmpresa"
Me.EtiquetaEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaEmpresa.Size = New System.Drawing.Size(384, 25)
Me.EtiquetaEmpresa.TabIndex = 12
Me.EtiquetaEmpresa.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_EtiquetaEmail_1
'
Me._EtiquetaEmail_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me._EtiquetaEmail_1.BackColor = System.Drawing.Color.Transparent
Me._EtiquetaEmail_1.Cursor = System.Windows.Forms.Cursors.Hand
Me._EtiquetaEmail_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._EtiquetaEmail_1.ForeColor = System.Drawing.Color.Blue
Me.EtiquetaEmail.SetIndex(Me._EtiquetaEmail_1, CType(1, Short))
Me._EtiquetaEmail_1.Location = New System.Drawing.Point(8, 184)
Me._EtiquetaEmail_1.Name = "_EtiquetaEmail_1"
Me._EtiquetaEmail_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._EtiquetaEmail_1.Size = New System.Drawing.Size(384, 13)
Me._EtiquetaEmail_1.TabIndex = 11
Me._EtiquetaEmail_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaURL
'
Me.EtiquetaURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaURL.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaURL.Cursor = System.Windows.Forms.Cursors.Hand
Me.EtiquetaURL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaURL.ForeColor = System.Drawing.Color.Blue
Me.EtiquetaURL.Location = New System.Drawing.Point(8, 216)
Me.EtiquetaURL.Name = "EtiquetaURL"
Me.EtiquetaURL.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaURL.Size = New System.Drawing.Size(384, 13)
Me.EtiquetaURL.TabIndex = 10
Me.EtiquetaURL.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaEstado
'
Me.EtiquetaEstado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaEstado.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaEstado.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaEstado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaEstado.ForeColor = System.Drawing.SystemColors.ControlText
Me.EtiquetaEstado.Location = New System.Drawing.Point(0, 80)
Me.EtiquetaEstado.Name = "EtiquetaEstado"
Me.EtiquetaEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaEstado.Size = New System.Drawing.Size(392, 17)
Me.EtiquetaEstado.TabIndex = 9
Me.EtiquetaEstado.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_EtiquetaEmail_0
'
Me._EtiquetaEmail_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me._EtiquetaEmail_0.BackColor = System.Drawing.Color.Transparent
Me._EtiquetaEmail_0.Cursor = System.Windows.Forms.Cursors.Hand
Me._EtiquetaEmail_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._EtiquetaEmail_0.ForeColor = System.Drawing.Color.Blue
Me.EtiquetaEmail.SetIndex(Me._EtiquetaEmail_0, CType(0, Short))
Me._EtiquetaEmail_0.Location = New System.Drawing.Point(12, 200)
Me._EtiquetaEmail_0.Name = "_EtiquetaEmail_0"
Me._EtiquetaEmail_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._EtiquetaEmail_0.Size = New System.Drawing.Size(380, 13)
Me._EtiquetaEmail_0.TabIndex = 8
Me._EtiquetaEmail_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaLugar
'
Me.EtiquetaLugar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaLugar.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaLugar.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaLugar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaLugar.ForeColor = System.Drawing.SystemColors.ControlText
Me.EtiquetaLugar.Location = New System.Drawing.Point(8, 280)
Me.EtiquetaLugar.Name = "EtiquetaLugar"
Me.EtiquetaLugar.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaLugar.Size = New System.Drawing.Size(384, 17)
Me.EtiquetaLugar.TabIndex = 7
Me.EtiquetaLugar.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaVersion
'
Me.EtiquetaVersion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaVersion.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaVersion.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaVersion.ForeColor = System.Drawing.SystemColors.ControlText
Me.EtiquetaVersion.Location = New System.Drawing.Point(8, 104)
Me.EtiquetaVersion.Name = "EtiquetaVersion"
Me.EtiquetaVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaVersion.Size = New System.Drawing.Size(384, 17)
Me.EtiquetaVersion.TabIndex = 6
Me.EtiquetaVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaDerecho
'
Me.EtiquetaDerecho.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaDerecho.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaDerecho.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaDerecho.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaDerecho.ForeColor = System.Drawing.Color.Black
Me.EtiquetaDerecho.Location = New System.Drawing.Point(8, 256)
Me.EtiquetaDerecho.Name = "EtiquetaDerecho"
Me.EtiquetaDerecho.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaDerecho.Size = New System.Drawing.Size(384, 17)
Me.EtiquetaDerecho.TabIndex = 5
Me.EtiquetaDerecho.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaTelefono
'
Me.EtiquetaTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaTelefono.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaTelefono.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaTelefono.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaTelefono.ForeColor = System.Drawing.Color.Black
Me.EtiquetaTelefono.Location = New System.Drawing.Point(0, 168)
Me.EtiquetaTelefono.Name = "EtiquetaTelefono"
Me.EtiquetaTelefono.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaTelefono.Size = New System.Drawing.Size(392, 17)
Me.EtiquetaTelefono.TabIndex = 4
Me.EtiquetaTelefono.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaNombre
'
Me.EtiquetaNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaNombre.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaNombre.ForeColor = System.Drawing.Color.Black
Me.EtiquetaNombre.Location = New System.Drawing.Point(8, 144)
Me.EtiquetaNombre.Name = "EtiquetaNombre"
Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaNombre.Size = New System.Drawing.Size(384, 17)
Me.EtiquetaNombre.TabIndex = 3
Me.EtiquetaNombre.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaCopy
'
Me.EtiquetaCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaCopy.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaCopy.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaCopy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaCopy.ForeColor = System.Drawing.Color.Black
Me.EtiquetaCopy.Location = New System.Drawing.Point(8, 128)
Me.EtiquetaCopy.Name = "EtiquetaCopy"
Me.EtiquetaCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaCopy.Size = New System.Drawing.Size(384, 17)
Me.EtiquetaCopy.TabIndex = 2
Me.EtiquetaCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaPrograma
'
Me.EtiquetaPrograma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaPrograma.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaPrograma.Cursor = System.Windows.Forms.Cursors.Default
Me.EtiquetaPrograma.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaPrograma.ForeColor = System.Drawing.Color.Black
Me.EtiquetaPrograma.Location = New System.Drawing.Point(8, 48)
Me.EtiquetaPrograma.Name = "EtiquetaPrograma"
Me.EtiquetaPrograma.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaPrograma.Size = New System.Drawing.Size(384, 25)
Me.EtiquetaPrograma.TabIndex = 1
Me.EtiquetaPrograma.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'EtiquetaURLVentaTec
'
Me.EtiquetaURLVentaTec.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.EtiquetaURLVentaTec.BackColor = System.Drawing.Color.Transparent
Me.EtiquetaURLVentaTec.Cursor = System.Windows.Forms.Cursors.Hand
Me.EtiquetaURLVentaTec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.EtiquetaURLVentaTec.ForeColor = System.Drawing.Color.Blue
Me.EtiquetaURLVentaTec.Location = New System.Drawing.Point(8, 232)
Me.EtiquetaURLVentaTec.Name = "EtiquetaURLVentaTec"
Me.EtiquetaURLVentaTec.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EtiquetaURLVentaTec.Size = New System.Drawing.Size(384, 13)
Me.EtiquetaURLVentaTec.TabIndex = 13
Me.EtiquetaURLVentaTec.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'version
'
Me.AcceptButton = Me.aceptar
Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
Me.BackColor = System.Drawing.SystemColors.Control
Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
Me.ClientSize = New System.Drawing.Size(395, 324)
Me.Controls.Add(Me.EtiquetaURLVentaTec)
Me.Controls.Add(Me.aceptar)
Me.Controls.Add(Me.EtiquetaEmpresa)
Me.Controls.Add(Me._EtiquetaEmail_1)
Me.Controls.Add(Me.EtiquetaURL)
Me.Controls.Add(Me.EtiquetaEstado)
Me.Controls.Add(Me._EtiquetaEmail_0)
Me.Controls.Add(Me.EtiquetaLugar)
Me.Controls.Add(Me.EtiquetaVersion)
Me.Controls.Add(Me.EtiquetaDerecho)
Me.Controls.Add(Me.EtiquetaTelefono)
Me.Controls.Add(Me.EtiquetaNombre)
Me.Controls.Add(Me.EtiquetaCopy)
Me.Controls.Add(Me.EtiquetaPrograma)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(191, 175)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "version"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Acerca de TelteRix LanbeRen.."
CType(Me.EtiquetaEmail, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
#End Region
End Class
