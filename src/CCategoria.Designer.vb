Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Class CCategoria
#Region "Windows Form Designer generated code "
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
    Public WithEvents BotonListado As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents TextoNombre As System.Windows.Forms.TextBox
    Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents EtiquetaObservacion As System.Windows.Forms.Label
    Public WithEvents DiseñoCategoria As System.Windows.Forms.GroupBox
    Public WithEvents CombinadaCategoria As System.Windows.Forms.ComboBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaCategoria As System.Windows.Forms.Label
    Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
    Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CCategoria))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonListado = New System.Windows.Forms.Button
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.DiseñoCategoria = New System.Windows.Forms.GroupBox
        Me.TextoNombre = New System.Windows.Forms.TextBox
        Me.TextoObservacion = New System.Windows.Forms.TextBox
        Me.EtiquetaNombre = New System.Windows.Forms.Label
        Me.EtiquetaObservacion = New System.Windows.Forms.Label
        Me.CombinadaCategoria = New System.Windows.Forms.ComboBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.EtiquetaCategoria = New System.Windows.Forms.Label
        Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
        Me.BotonCImpresion = New System.Windows.Forms.Button
        Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
        Me.DiseñoCategoria.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonListado
        '
        Me.BotonListado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonListado.BackColor = System.Drawing.SystemColors.Control
        Me.BotonListado.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonListado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonListado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonListado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonListado.Location = New System.Drawing.Point(392, 80)
        Me.BotonListado.Name = "BotonListado"
        Me.BotonListado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonListado.Size = New System.Drawing.Size(97, 25)
        Me.BotonListado.TabIndex = 8
        Me.BotonListado.Text = "&Listados"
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
        Me.BotonSalir.Location = New System.Drawing.Point(392, 176)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 6
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'DiseñoCategoria
        '
        Me.DiseñoCategoria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiseñoCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoCategoria.Controls.Add(Me.TextoNombre)
        Me.DiseñoCategoria.Controls.Add(Me.TextoObservacion)
        Me.DiseñoCategoria.Controls.Add(Me.EtiquetaNombre)
        Me.DiseñoCategoria.Controls.Add(Me.EtiquetaObservacion)
        Me.DiseñoCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoCategoria.Location = New System.Drawing.Point(16, 32)
        Me.DiseñoCategoria.Name = "DiseñoCategoria"
        Me.DiseñoCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoCategoria.Size = New System.Drawing.Size(361, 193)
        Me.DiseñoCategoria.TabIndex = 1
        Me.DiseñoCategoria.TabStop = False
        Me.DiseñoCategoria.Text = "Categoría a registrar"
        '
        'TextoNombre
        '
        Me.TextoNombre.AcceptsReturn = True
        Me.TextoNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoNombre.AutoSize = False
        Me.TextoNombre.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombre.Location = New System.Drawing.Point(80, 32)
        Me.TextoNombre.MaxLength = 20
        Me.TextoNombre.Name = "TextoNombre"
        Me.TextoNombre.ReadOnly = True
        Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombre.Size = New System.Drawing.Size(264, 19)
        Me.TextoNombre.TabIndex = 3
        Me.TextoNombre.Text = ""
        '
        'TextoObservacion
        '
        Me.TextoObservacion.AcceptsReturn = True
        Me.TextoObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoObservacion.AutoSize = False
        Me.TextoObservacion.BackColor = System.Drawing.SystemColors.Control
        Me.TextoObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObservacion.Location = New System.Drawing.Point(16, 88)
        Me.TextoObservacion.MaxLength = 50
        Me.TextoObservacion.Name = "TextoObservacion"
        Me.TextoObservacion.ReadOnly = True
        Me.TextoObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObservacion.Size = New System.Drawing.Size(329, 19)
        Me.TextoObservacion.TabIndex = 2
        Me.TextoObservacion.Text = ""
        '
        'EtiquetaNombre
        '
        Me.EtiquetaNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaNombre.AutoSize = True
        Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombre.Location = New System.Drawing.Point(16, 32)
        Me.EtiquetaNombre.Name = "EtiquetaNombre"
        Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombre.Size = New System.Drawing.Size(49, 16)
        Me.EtiquetaNombre.TabIndex = 5
        Me.EtiquetaNombre.Text = "Nombre :"
        '
        'EtiquetaObservacion
        '
        Me.EtiquetaObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.EtiquetaObservacion.TabIndex = 4
        Me.EtiquetaObservacion.Text = "Observaciones :"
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
        Me.CombinadaCategoria.Location = New System.Drawing.Point(160, 8)
        Me.CombinadaCategoria.Name = "CombinadaCategoria"
        Me.CombinadaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCategoria.Size = New System.Drawing.Size(193, 22)
        Me.CombinadaCategoria.TabIndex = 0
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(424, 24)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 10
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(424, 136)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 11
        Me.Image2.TabStop = False
        '
        'EtiquetaCategoria
        '
        Me.EtiquetaCategoria.AutoSize = True
        Me.EtiquetaCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCategoria.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCategoria.Location = New System.Drawing.Point(16, 8)
        Me.EtiquetaCategoria.Name = "EtiquetaCategoria"
        Me.EtiquetaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCategoria.Size = New System.Drawing.Size(132, 16)
        Me.EtiquetaCategoria.TabIndex = 7
        Me.EtiquetaCategoria.Text = "Categorías a seleccionar :"
        '
        'PrintDocumento
        '
        '
        'BotonCImpresion
        '
        Me.BotonCImpresion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCImpresion.Location = New System.Drawing.Point(392, 64)
        Me.BotonCImpresion.Name = "BotonCImpresion"
        Me.BotonCImpresion.Size = New System.Drawing.Size(96, 16)
        Me.BotonCImpresion.TabIndex = 55
        Me.BotonCImpresion.Text = "Config. Imp."
        '
        'CheckPrevisualizar
        '
        Me.CheckPrevisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizar.Location = New System.Drawing.Point(400, 104)
        Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
        Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizar.TabIndex = 161
        Me.CheckPrevisualizar.Text = "&Previsualizar"
        '
        'CCategoria
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(498, 238)
        Me.Controls.Add(Me.CheckPrevisualizar)
        Me.Controls.Add(Me.BotonCImpresion)
        Me.Controls.Add(Me.BotonListado)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.DiseñoCategoria)
        Me.Controls.Add(Me.CombinadaCategoria)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.EtiquetaCategoria)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "CCategoria"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Consultar categorías"
        Me.DiseñoCategoria.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
