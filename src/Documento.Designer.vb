Option Strict Off
Option Explicit On
Partial Class Documento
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
		Me.Show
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
	Public WithEvents BotonSalir As System.Windows.Forms.Button
	Public WithEvents BotonRegistrar As System.Windows.Forms.Button
	Public WithEvents _TextoDoc_7 As System.Windows.Forms.TextBox
	Public WithEvents _TextoDoc_6 As System.Windows.Forms.TextBox
	Public WithEvents _TextoDoc_5 As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaDoc3E As System.Windows.Forms.Label
	Public WithEvents EtiquetaDoc2E As System.Windows.Forms.Label
	Public WithEvents EtiquetaDoc1E As System.Windows.Forms.Label
	Public WithEvents DisenoEmpleador As System.Windows.Forms.GroupBox
	Public WithEvents _TextoDoc_4 As System.Windows.Forms.TextBox
	Public WithEvents _TextoDoc_3 As System.Windows.Forms.TextBox
	Public WithEvents _TextoDoc_2 As System.Windows.Forms.TextBox
	Public WithEvents _TextoDoc_1 As System.Windows.Forms.TextBox
	Public WithEvents _TextoDoc_0 As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaDocA As System.Windows.Forms.Label
	Public WithEvents EtiquetaDoc4 As System.Windows.Forms.Label
	Public WithEvents EtiquetaDoc3 As System.Windows.Forms.Label
	Public WithEvents EtiquetaDoc2 As System.Windows.Forms.Label
	Public WithEvents EtiquetaDoc1 As System.Windows.Forms.Label
	Public WithEvents DisenoEmpleado As System.Windows.Forms.GroupBox
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Image7 As System.Windows.Forms.PictureBox
	Public WithEvents TextoDoc As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Documento))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.DisenoEmpleador = New System.Windows.Forms.GroupBox
        Me._TextoDoc_7 = New System.Windows.Forms.TextBox
        Me._TextoDoc_6 = New System.Windows.Forms.TextBox
        Me._TextoDoc_5 = New System.Windows.Forms.TextBox
        Me.EtiquetaDoc3E = New System.Windows.Forms.Label
        Me.EtiquetaDoc2E = New System.Windows.Forms.Label
        Me.EtiquetaDoc1E = New System.Windows.Forms.Label
        Me.DisenoEmpleado = New System.Windows.Forms.GroupBox
        Me._TextoDoc_4 = New System.Windows.Forms.TextBox
        Me._TextoDoc_3 = New System.Windows.Forms.TextBox
        Me._TextoDoc_2 = New System.Windows.Forms.TextBox
        Me._TextoDoc_1 = New System.Windows.Forms.TextBox
        Me._TextoDoc_0 = New System.Windows.Forms.TextBox
        Me.EtiquetaDocA = New System.Windows.Forms.Label
        Me.EtiquetaDoc4 = New System.Windows.Forms.Label
        Me.EtiquetaDoc3 = New System.Windows.Forms.Label
        Me.EtiquetaDoc2 = New System.Windows.Forms.Label
        Me.EtiquetaDoc1 = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.TextoDoc = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.DisenoEmpleador.SuspendLayout()
        Me.DisenoEmpleado.SuspendLayout()
        CType(Me.TextoDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BotonSalir.Location = New System.Drawing.Point(448, 136)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(105, 25)
        Me.BotonSalir.TabIndex = 3
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(448, 48)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(105, 33)
        Me.BotonRegistrar.TabIndex = 2
        Me.BotonRegistrar.Text = "&Registrar Documentación"
        '
        'DisenoEmpleador
        '
        Me.DisenoEmpleador.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoEmpleador.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoEmpleador.Controls.Add(Me._TextoDoc_7)
        Me.DisenoEmpleador.Controls.Add(Me._TextoDoc_6)
        Me.DisenoEmpleador.Controls.Add(Me._TextoDoc_5)
        Me.DisenoEmpleador.Controls.Add(Me.EtiquetaDoc3E)
        Me.DisenoEmpleador.Controls.Add(Me.EtiquetaDoc2E)
        Me.DisenoEmpleador.Controls.Add(Me.EtiquetaDoc1E)
        Me.DisenoEmpleador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoEmpleador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoEmpleador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoEmpleador.Location = New System.Drawing.Point(200, 8)
        Me.DisenoEmpleador.Name = "DisenoEmpleador"
        Me.DisenoEmpleador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoEmpleador.Size = New System.Drawing.Size(233, 217)
        Me.DisenoEmpleador.TabIndex = 1
        Me.DisenoEmpleador.TabStop = False
        Me.DisenoEmpleador.Text = "Empleador"
        '
        '_TextoDoc_7
        '
        Me._TextoDoc_7.AcceptsReturn = True
        Me._TextoDoc_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._TextoDoc_7.AutoSize = False
        Me._TextoDoc_7.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_7, CType(7, Short))
        Me._TextoDoc_7.Location = New System.Drawing.Point(88, 136)
        Me._TextoDoc_7.MaxLength = 20
        Me._TextoDoc_7.Name = "_TextoDoc_7"
        Me._TextoDoc_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_7.Size = New System.Drawing.Size(129, 19)
        Me._TextoDoc_7.TabIndex = 17
        Me._TextoDoc_7.Text = ""
        '
        '_TextoDoc_6
        '
        Me._TextoDoc_6.AcceptsReturn = True
        Me._TextoDoc_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._TextoDoc_6.AutoSize = False
        Me._TextoDoc_6.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_6, CType(6, Short))
        Me._TextoDoc_6.Location = New System.Drawing.Point(88, 104)
        Me._TextoDoc_6.MaxLength = 20
        Me._TextoDoc_6.Name = "_TextoDoc_6"
        Me._TextoDoc_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_6.Size = New System.Drawing.Size(129, 19)
        Me._TextoDoc_6.TabIndex = 16
        Me._TextoDoc_6.Text = ""
        '
        '_TextoDoc_5
        '
        Me._TextoDoc_5.AcceptsReturn = True
        Me._TextoDoc_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._TextoDoc_5.AutoSize = False
        Me._TextoDoc_5.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_5, CType(5, Short))
        Me._TextoDoc_5.Location = New System.Drawing.Point(88, 72)
        Me._TextoDoc_5.MaxLength = 20
        Me._TextoDoc_5.Name = "_TextoDoc_5"
        Me._TextoDoc_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_5.Size = New System.Drawing.Size(129, 19)
        Me._TextoDoc_5.TabIndex = 15
        Me._TextoDoc_5.Text = ""
        '
        'EtiquetaDoc3E
        '
        Me.EtiquetaDoc3E.AutoSize = True
        Me.EtiquetaDoc3E.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDoc3E.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDoc3E.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDoc3E.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDoc3E.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDoc3E.Location = New System.Drawing.Point(8, 136)
        Me.EtiquetaDoc3E.Name = "EtiquetaDoc3E"
        Me.EtiquetaDoc3E.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDoc3E.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaDoc3E.TabIndex = 14
        Me.EtiquetaDoc3E.Text = "Documento 3 :"
        '
        'EtiquetaDoc2E
        '
        Me.EtiquetaDoc2E.AutoSize = True
        Me.EtiquetaDoc2E.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDoc2E.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDoc2E.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDoc2E.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDoc2E.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDoc2E.Location = New System.Drawing.Point(8, 104)
        Me.EtiquetaDoc2E.Name = "EtiquetaDoc2E"
        Me.EtiquetaDoc2E.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDoc2E.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaDoc2E.TabIndex = 13
        Me.EtiquetaDoc2E.Text = "Documento 2 :"
        '
        'EtiquetaDoc1E
        '
        Me.EtiquetaDoc1E.AutoSize = True
        Me.EtiquetaDoc1E.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDoc1E.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDoc1E.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDoc1E.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDoc1E.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDoc1E.Location = New System.Drawing.Point(8, 72)
        Me.EtiquetaDoc1E.Name = "EtiquetaDoc1E"
        Me.EtiquetaDoc1E.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDoc1E.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaDoc1E.TabIndex = 12
        Me.EtiquetaDoc1E.Text = "Documento 1 :"
        '
        'DisenoEmpleado
        '
        Me.DisenoEmpleado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DisenoEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoEmpleado.Controls.Add(Me._TextoDoc_4)
        Me.DisenoEmpleado.Controls.Add(Me._TextoDoc_3)
        Me.DisenoEmpleado.Controls.Add(Me._TextoDoc_2)
        Me.DisenoEmpleado.Controls.Add(Me._TextoDoc_1)
        Me.DisenoEmpleado.Controls.Add(Me._TextoDoc_0)
        Me.DisenoEmpleado.Controls.Add(Me.EtiquetaDocA)
        Me.DisenoEmpleado.Controls.Add(Me.EtiquetaDoc4)
        Me.DisenoEmpleado.Controls.Add(Me.EtiquetaDoc3)
        Me.DisenoEmpleado.Controls.Add(Me.EtiquetaDoc2)
        Me.DisenoEmpleado.Controls.Add(Me.EtiquetaDoc1)
        Me.DisenoEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoEmpleado.Location = New System.Drawing.Point(8, 8)
        Me.DisenoEmpleado.Name = "DisenoEmpleado"
        Me.DisenoEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoEmpleado.Size = New System.Drawing.Size(177, 217)
        Me.DisenoEmpleado.TabIndex = 0
        Me.DisenoEmpleado.TabStop = False
        Me.DisenoEmpleado.Text = "Empleado"
        '
        '_TextoDoc_4
        '
        Me._TextoDoc_4.AcceptsReturn = True
        Me._TextoDoc_4.AutoSize = False
        Me._TextoDoc_4.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_4, CType(4, Short))
        Me._TextoDoc_4.Location = New System.Drawing.Point(88, 184)
        Me._TextoDoc_4.MaxLength = 6
        Me._TextoDoc_4.Name = "_TextoDoc_4"
        Me._TextoDoc_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_4.Size = New System.Drawing.Size(73, 19)
        Me._TextoDoc_4.TabIndex = 18
        Me._TextoDoc_4.Text = ""
        '
        '_TextoDoc_3
        '
        Me._TextoDoc_3.AcceptsReturn = True
        Me._TextoDoc_3.AutoSize = False
        Me._TextoDoc_3.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_3, CType(3, Short))
        Me._TextoDoc_3.Location = New System.Drawing.Point(88, 136)
        Me._TextoDoc_3.MaxLength = 6
        Me._TextoDoc_3.Name = "_TextoDoc_3"
        Me._TextoDoc_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_3.Size = New System.Drawing.Size(73, 19)
        Me._TextoDoc_3.TabIndex = 11
        Me._TextoDoc_3.Text = ""
        '
        '_TextoDoc_2
        '
        Me._TextoDoc_2.AcceptsReturn = True
        Me._TextoDoc_2.AutoSize = False
        Me._TextoDoc_2.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_2, CType(2, Short))
        Me._TextoDoc_2.Location = New System.Drawing.Point(88, 104)
        Me._TextoDoc_2.MaxLength = 6
        Me._TextoDoc_2.Name = "_TextoDoc_2"
        Me._TextoDoc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_2.Size = New System.Drawing.Size(73, 19)
        Me._TextoDoc_2.TabIndex = 10
        Me._TextoDoc_2.Text = ""
        '
        '_TextoDoc_1
        '
        Me._TextoDoc_1.AcceptsReturn = True
        Me._TextoDoc_1.AutoSize = False
        Me._TextoDoc_1.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_1, CType(1, Short))
        Me._TextoDoc_1.Location = New System.Drawing.Point(88, 72)
        Me._TextoDoc_1.MaxLength = 6
        Me._TextoDoc_1.Name = "_TextoDoc_1"
        Me._TextoDoc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_1.Size = New System.Drawing.Size(73, 19)
        Me._TextoDoc_1.TabIndex = 9
        Me._TextoDoc_1.Text = ""
        '
        '_TextoDoc_0
        '
        Me._TextoDoc_0.AcceptsReturn = True
        Me._TextoDoc_0.AutoSize = False
        Me._TextoDoc_0.BackColor = System.Drawing.SystemColors.Window
        Me._TextoDoc_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._TextoDoc_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TextoDoc_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDoc.SetIndex(Me._TextoDoc_0, CType(0, Short))
        Me._TextoDoc_0.Location = New System.Drawing.Point(88, 40)
        Me._TextoDoc_0.MaxLength = 6
        Me._TextoDoc_0.Name = "_TextoDoc_0"
        Me._TextoDoc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TextoDoc_0.Size = New System.Drawing.Size(73, 19)
        Me._TextoDoc_0.TabIndex = 8
        Me._TextoDoc_0.Text = ""
        '
        'EtiquetaDocA
        '
        Me.EtiquetaDocA.AutoSize = True
        Me.EtiquetaDocA.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDocA.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDocA.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDocA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDocA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDocA.Location = New System.Drawing.Point(8, 184)
        Me.EtiquetaDocA.Name = "EtiquetaDocA"
        Me.EtiquetaDocA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDocA.Size = New System.Drawing.Size(77, 16)
        Me.EtiquetaDocA.TabIndex = 19
        Me.EtiquetaDocA.Text = "Documento A :"
        '
        'EtiquetaDoc4
        '
        Me.EtiquetaDoc4.AutoSize = True
        Me.EtiquetaDoc4.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDoc4.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDoc4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDoc4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDoc4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDoc4.Location = New System.Drawing.Point(8, 136)
        Me.EtiquetaDoc4.Name = "EtiquetaDoc4"
        Me.EtiquetaDoc4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDoc4.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaDoc4.TabIndex = 7
        Me.EtiquetaDoc4.Text = "Documento 4 :"
        '
        'EtiquetaDoc3
        '
        Me.EtiquetaDoc3.AutoSize = True
        Me.EtiquetaDoc3.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDoc3.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDoc3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDoc3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDoc3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDoc3.Location = New System.Drawing.Point(8, 104)
        Me.EtiquetaDoc3.Name = "EtiquetaDoc3"
        Me.EtiquetaDoc3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDoc3.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaDoc3.TabIndex = 6
        Me.EtiquetaDoc3.Text = "Documento 3 :"
        '
        'EtiquetaDoc2
        '
        Me.EtiquetaDoc2.AutoSize = True
        Me.EtiquetaDoc2.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDoc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDoc2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDoc2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDoc2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDoc2.Location = New System.Drawing.Point(8, 72)
        Me.EtiquetaDoc2.Name = "EtiquetaDoc2"
        Me.EtiquetaDoc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDoc2.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaDoc2.TabIndex = 5
        Me.EtiquetaDoc2.Text = "Documento 2 :"
        '
        'EtiquetaDoc1
        '
        Me.EtiquetaDoc1.AutoSize = True
        Me.EtiquetaDoc1.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDoc1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDoc1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDoc1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDoc1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDoc1.Location = New System.Drawing.Point(8, 40)
        Me.EtiquetaDoc1.Name = "EtiquetaDoc1"
        Me.EtiquetaDoc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDoc1.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaDoc1.TabIndex = 4
        Me.EtiquetaDoc1.Text = "Documento 1 :"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(488, 96)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 21
        Me.Image2.TabStop = False
        '
        'Image7
        '
        Me.Image7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(488, 8)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 22
        Me.Image7.TabStop = False
        '
        'Documento
        '
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(561, 238)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.DisenoEmpleador)
        Me.Controls.Add(Me.DisenoEmpleado)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image7)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "Documento"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Documentación"
        Me.DisenoEmpleador.ResumeLayout(False)
        Me.DisenoEmpleado.ResumeLayout(False)
        CType(Me.TextoDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Documento
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As Documento
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Documento()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			 m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
End Class
