Option Strict Off
Option Explicit On
Partial Friend Class Maestro
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Maestro))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._Diseno_2 = New System.Windows.Forms.GroupBox
        Me.BotonEstructuraSIJP = New System.Windows.Forms.Button
        Me.BotonCamposSIJP = New System.Windows.Forms.Button
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.Image6 = New System.Windows.Forms.PictureBox
        Me._Diseno_1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BotonLSueldo = New System.Windows.Forms.Button
        Me.BotonISueldo = New System.Windows.Forms.Button
        Me.BotonGSueldo = New System.Windows.Forms.Button
        Me.Image11 = New System.Windows.Forms.PictureBox
        Me.Image10 = New System.Windows.Forms.PictureBox
        Me._Diseno_0 = New System.Windows.Forms.GroupBox
        Me.BotonNCategoria = New System.Windows.Forms.Button
        Me.BotonMConcepto = New System.Windows.Forms.Button
        Me.BotonNConcepto = New System.Windows.Forms.Button
        Me.BotonMAConcepto = New System.Windows.Forms.Button
        Me.BotonMEmpleado = New System.Windows.Forms.Button
        Me.BotonNEmpleado = New System.Windows.Forms.Button
        Me.Image9 = New System.Windows.Forms.PictureBox
        Me.Image8 = New System.Windows.Forms.PictureBox
        Me.Image5 = New System.Windows.Forms.PictureBox
        Me.Image4 = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.EtiquetaDiasPrueba = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Diseno = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonAcerca = New System.Windows.Forms.Button
        Me.EtiquetaNota = New System.Windows.Forms.Label
        Me.EtiquetaEmail = New System.Windows.Forms.Label
        Me._Diseno_2.SuspendLayout()
        Me._Diseno_1.SuspendLayout()
        Me._Diseno_0.SuspendLayout()
        CType(Me.Diseno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Diseno_2
        '
        Me._Diseno_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Diseno_2.BackColor = System.Drawing.SystemColors.Control
        Me._Diseno_2.Controls.Add(Me.BotonEstructuraSIJP)
        Me._Diseno_2.Controls.Add(Me.BotonCamposSIJP)
        Me._Diseno_2.Controls.Add(Me.Image7)
        Me._Diseno_2.Controls.Add(Me.Image6)
        Me._Diseno_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Diseno_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Diseno_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Diseno.SetIndex(Me._Diseno_2, CType(2, Short))
        Me._Diseno_2.Location = New System.Drawing.Point(264, 192)
        Me._Diseno_2.Name = "_Diseno_2"
        Me._Diseno_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Diseno_2.Size = New System.Drawing.Size(225, 129)
        Me._Diseno_2.TabIndex = 13
        Me._Diseno_2.TabStop = False
        Me._Diseno_2.Text = "Datos"
        '
        'BotonEstructuraSIJP
        '
        Me.BotonEstructuraSIJP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonEstructuraSIJP.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEstructuraSIJP.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEstructuraSIJP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEstructuraSIJP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEstructuraSIJP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEstructuraSIJP.Location = New System.Drawing.Point(56, 72)
        Me.BotonEstructuraSIJP.Name = "BotonEstructuraSIJP"
        Me.BotonEstructuraSIJP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEstructuraSIJP.Size = New System.Drawing.Size(161, 33)
        Me.BotonEstructuraSIJP.TabIndex = 11
        Me.BotonEstructuraSIJP.Text = "Estructura de datos de Archivos S&ICOSS"
        '
        'BotonCamposSIJP
        '
        Me.BotonCamposSIJP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCamposSIJP.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCamposSIJP.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCamposSIJP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCamposSIJP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCamposSIJP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCamposSIJP.Location = New System.Drawing.Point(56, 24)
        Me.BotonCamposSIJP.Name = "BotonCamposSIJP"
        Me.BotonCamposSIJP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCamposSIJP.Size = New System.Drawing.Size(161, 33)
        Me.BotonCamposSIJP.TabIndex = 10
        Me.BotonCamposSIJP.Text = "Maestro &de campos SICOSS"
        '
        'Image7
        '
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Image = CType(resources.GetObject("Image7.Image"), System.Drawing.Image)
        Me.Image7.Location = New System.Drawing.Point(8, 24)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 12
        Me.Image7.TabStop = False
        '
        'Image6
        '
        Me.Image6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image6.Image = CType(resources.GetObject("Image6.Image"), System.Drawing.Image)
        Me.Image6.Location = New System.Drawing.Point(8, 72)
        Me.Image6.Name = "Image6"
        Me.Image6.Size = New System.Drawing.Size(32, 32)
        Me.Image6.TabIndex = 13
        Me.Image6.TabStop = False
        '
        '_Diseno_1
        '
        Me._Diseno_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Diseno_1.BackColor = System.Drawing.SystemColors.Control
        Me._Diseno_1.Controls.Add(Me.PictureBox1)
        Me._Diseno_1.Controls.Add(Me.BotonLSueldo)
        Me._Diseno_1.Controls.Add(Me.BotonISueldo)
        Me._Diseno_1.Controls.Add(Me.BotonGSueldo)
        Me._Diseno_1.Controls.Add(Me.Image11)
        Me._Diseno_1.Controls.Add(Me.Image10)
        Me._Diseno_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Diseno_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Diseno_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Diseno.SetIndex(Me._Diseno_1, CType(1, Short))
        Me._Diseno_1.Location = New System.Drawing.Point(264, 8)
        Me._Diseno_1.Name = "_Diseno_1"
        Me._Diseno_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Diseno_1.Size = New System.Drawing.Size(225, 169)
        Me._Diseno_1.TabIndex = 12
        Me._Diseno_1.TabStop = False
        Me._Diseno_1.Text = "Administración"
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 120)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'BotonLSueldo
        '
        Me.BotonLSueldo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonLSueldo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonLSueldo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonLSueldo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonLSueldo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonLSueldo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonLSueldo.Location = New System.Drawing.Point(56, 120)
        Me.BotonLSueldo.Name = "BotonLSueldo"
        Me.BotonLSueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonLSueldo.Size = New System.Drawing.Size(161, 33)
        Me.BotonLSueldo.TabIndex = 9
        Me.BotonLSueldo.Text = "&Listados de sueldos"
        '
        'BotonISueldo
        '
        Me.BotonISueldo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonISueldo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonISueldo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonISueldo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonISueldo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonISueldo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonISueldo.Location = New System.Drawing.Point(56, 72)
        Me.BotonISueldo.Name = "BotonISueldo"
        Me.BotonISueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonISueldo.Size = New System.Drawing.Size(161, 33)
        Me.BotonISueldo.TabIndex = 8
        Me.BotonISueldo.Text = "&Consulta/Impresión de sueldos"
        '
        'BotonGSueldo
        '
        Me.BotonGSueldo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonGSueldo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonGSueldo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonGSueldo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonGSueldo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonGSueldo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonGSueldo.Location = New System.Drawing.Point(56, 24)
        Me.BotonGSueldo.Name = "BotonGSueldo"
        Me.BotonGSueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonGSueldo.Size = New System.Drawing.Size(161, 33)
        Me.BotonGSueldo.TabIndex = 7
        Me.BotonGSueldo.Text = "&Generación de sueldos"
        '
        'Image11
        '
        Me.Image11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image11.Location = New System.Drawing.Point(8, 72)
        Me.Image11.Name = "Image11"
        Me.Image11.Size = New System.Drawing.Size(32, 32)
        Me.Image11.TabIndex = 11
        Me.Image11.TabStop = False
        '
        'Image10
        '
        Me.Image10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image10.Image = CType(resources.GetObject("Image10.Image"), System.Drawing.Image)
        Me.Image10.Location = New System.Drawing.Point(8, 24)
        Me.Image10.Name = "Image10"
        Me.Image10.Size = New System.Drawing.Size(32, 32)
        Me.Image10.TabIndex = 12
        Me.Image10.TabStop = False
        '
        '_Diseno_0
        '
        Me._Diseno_0.BackColor = System.Drawing.SystemColors.Control
        Me._Diseno_0.Controls.Add(Me.BotonNCategoria)
        Me._Diseno_0.Controls.Add(Me.BotonMConcepto)
        Me._Diseno_0.Controls.Add(Me.BotonNConcepto)
        Me._Diseno_0.Controls.Add(Me.BotonMAConcepto)
        Me._Diseno_0.Controls.Add(Me.BotonMEmpleado)
        Me._Diseno_0.Controls.Add(Me.BotonNEmpleado)
        Me._Diseno_0.Controls.Add(Me.Image9)
        Me._Diseno_0.Controls.Add(Me.Image8)
        Me._Diseno_0.Controls.Add(Me.Image5)
        Me._Diseno_0.Controls.Add(Me.Image4)
        Me._Diseno_0.Controls.Add(Me.Image3)
        Me._Diseno_0.Controls.Add(Me.Image1)
        Me._Diseno_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Diseno_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Diseno_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Diseno.SetIndex(Me._Diseno_0, CType(0, Short))
        Me._Diseno_0.Location = New System.Drawing.Point(8, 8)
        Me._Diseno_0.Name = "_Diseno_0"
        Me._Diseno_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Diseno_0.Size = New System.Drawing.Size(225, 313)
        Me._Diseno_0.TabIndex = 0
        Me._Diseno_0.TabStop = False
        Me._Diseno_0.Text = "Datos"
        '
        'BotonNCategoria
        '
        Me.BotonNCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.BotonNCategoria.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonNCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonNCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonNCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNCategoria.Location = New System.Drawing.Point(48, 272)
        Me.BotonNCategoria.Name = "BotonNCategoria"
        Me.BotonNCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonNCategoria.Size = New System.Drawing.Size(169, 33)
        Me.BotonNCategoria.TabIndex = 6
        Me.BotonNCategoria.Text = "N&ueva categoría"
        '
        'BotonMConcepto
        '
        Me.BotonMConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.BotonMConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonMConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonMConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonMConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonMConcepto.Location = New System.Drawing.Point(48, 224)
        Me.BotonMConcepto.Name = "BotonMConcepto"
        Me.BotonMConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonMConcepto.Size = New System.Drawing.Size(169, 33)
        Me.BotonMConcepto.TabIndex = 5
        Me.BotonMConcepto.Text = "M&odificar/Eliminar concepto"
        '
        'BotonNConcepto
        '
        Me.BotonNConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.BotonNConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonNConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonNConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonNConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNConcepto.Location = New System.Drawing.Point(48, 176)
        Me.BotonNConcepto.Name = "BotonNConcepto"
        Me.BotonNConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonNConcepto.Size = New System.Drawing.Size(169, 33)
        Me.BotonNConcepto.TabIndex = 4
        Me.BotonNConcepto.Text = "Nuevo conce&pto"
        '
        'BotonMAConcepto
        '
        Me.BotonMAConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.BotonMAConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonMAConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonMAConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonMAConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonMAConcepto.Location = New System.Drawing.Point(48, 120)
        Me.BotonMAConcepto.Name = "BotonMAConcepto"
        Me.BotonMAConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonMAConcepto.Size = New System.Drawing.Size(169, 33)
        Me.BotonMAConcepto.TabIndex = 3
        Me.BotonMAConcepto.Text = "&Maestro de conceptos de empleados"
        '
        'BotonMEmpleado
        '
        Me.BotonMEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.BotonMEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonMEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonMEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonMEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonMEmpleado.Location = New System.Drawing.Point(48, 72)
        Me.BotonMEmpleado.Name = "BotonMEmpleado"
        Me.BotonMEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonMEmpleado.Size = New System.Drawing.Size(169, 33)
        Me.BotonMEmpleado.TabIndex = 2
        Me.BotonMEmpleado.Text = "Modificar/&Eliminar empleado"
        '
        'BotonNEmpleado
        '
        Me.BotonNEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.BotonNEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonNEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonNEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonNEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonNEmpleado.Location = New System.Drawing.Point(48, 24)
        Me.BotonNEmpleado.Name = "BotonNEmpleado"
        Me.BotonNEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonNEmpleado.Size = New System.Drawing.Size(169, 33)
        Me.BotonNEmpleado.TabIndex = 1
        Me.BotonNEmpleado.Text = "&Nuevo empleado"
        '
        'Image9
        '
        Me.Image9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image9.Location = New System.Drawing.Point(8, 272)
        Me.Image9.Name = "Image9"
        Me.Image9.Size = New System.Drawing.Size(32, 32)
        Me.Image9.TabIndex = 7
        Me.Image9.TabStop = False
        '
        'Image8
        '
        Me.Image8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image8.Image = CType(resources.GetObject("Image8.Image"), System.Drawing.Image)
        Me.Image8.Location = New System.Drawing.Point(8, 224)
        Me.Image8.Name = "Image8"
        Me.Image8.Size = New System.Drawing.Size(32, 32)
        Me.Image8.TabIndex = 8
        Me.Image8.TabStop = False
        '
        'Image5
        '
        Me.Image5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image5.Location = New System.Drawing.Point(8, 176)
        Me.Image5.Name = "Image5"
        Me.Image5.Size = New System.Drawing.Size(32, 32)
        Me.Image5.TabIndex = 9
        Me.Image5.TabStop = False
        '
        'Image4
        '
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
        Me.Image4.Location = New System.Drawing.Point(8, 120)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(32, 32)
        Me.Image4.TabIndex = 10
        Me.Image4.TabStop = False
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(8, 72)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 11
        Me.Image3.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(8, 24)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 12
        Me.Image1.TabStop = False
        '
        'EtiquetaDiasPrueba
        '
        Me.EtiquetaDiasPrueba.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaDiasPrueba.AutoSize = True
        Me.EtiquetaDiasPrueba.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDiasPrueba.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDiasPrueba.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDiasPrueba.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDiasPrueba.Location = New System.Drawing.Point(8, 336)
        Me.EtiquetaDiasPrueba.Name = "EtiquetaDiasPrueba"
        Me.EtiquetaDiasPrueba.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDiasPrueba.Size = New System.Drawing.Size(0, 16)
        Me.EtiquetaDiasPrueba.TabIndex = 18
        Me.EtiquetaDiasPrueba.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(552, 80)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 20
        Me.Image2.TabStop = False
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
        Me.BotonSalir.Location = New System.Drawing.Point(520, 120)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 14
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonAcerca
        '
        Me.BotonAcerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAcerca.BackColor = System.Drawing.SystemColors.Control
        Me.BotonAcerca.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonAcerca.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAcerca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonAcerca.Image = CType(resources.GetObject("BotonAcerca.Image"), System.Drawing.Image)
        Me.BotonAcerca.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BotonAcerca.Location = New System.Drawing.Point(520, 16)
        Me.BotonAcerca.Name = "BotonAcerca"
        Me.BotonAcerca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonAcerca.Size = New System.Drawing.Size(97, 57)
        Me.BotonAcerca.TabIndex = 19
        Me.BotonAcerca.Text = "&Acerca de.."
        Me.BotonAcerca.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'EtiquetaNota
        '
        Me.EtiquetaNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaNota.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNota.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNota.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNota.Location = New System.Drawing.Point(504, 168)
        Me.EtiquetaNota.Name = "EtiquetaNota"
        Me.EtiquetaNota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNota.Size = New System.Drawing.Size(129, 160)
        Me.EtiquetaNota.TabIndex = 15
        Me.EtiquetaNota.Text = "Para adquirir el estado Profesional del programa llame al teléfono +54 +11 +15-00" & _
            "00-0000 o envíe un e-mail a : info@contacto.example indicando su Código de estado" & _
            ", escrito en la ventana Activación del menú Datos, determinado para cada Empres" & _
            "a."
        '
        'EtiquetaEmail
        '
        Me.EtiquetaEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaEmail.AutoSize = True
        Me.EtiquetaEmail.BackColor = System.Drawing.Color.Transparent
        Me.EtiquetaEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EtiquetaEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmail.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetaEmail.Location = New System.Drawing.Point(504, 228)
        Me.EtiquetaEmail.Name = "EtiquetaEmail"
        Me.EtiquetaEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmail.Size = New System.Drawing.Size(121, 16)
        Me.EtiquetaEmail.TabIndex = 16
        Me.EtiquetaEmail.Text = "info@contacto.example"
        Me.EtiquetaEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Maestro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(637, 360)
        Me.Controls.Add(Me.BotonAcerca)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me._Diseno_2)
        Me.Controls.Add(Me._Diseno_1)
        Me.Controls.Add(Me._Diseno_0)
        Me.Controls.Add(Me.EtiquetaDiasPrueba)
        Me.Controls.Add(Me.EtiquetaEmail)
        Me.Controls.Add(Me.EtiquetaNota)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "Maestro"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Maestro de Ventanas"
        Me._Diseno_2.ResumeLayout(False)
        Me._Diseno_1.ResumeLayout(False)
        Me._Diseno_0.ResumeLayout(False)
        CType(Me.Diseno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents BotonEstructuraSIJP As System.Windows.Forms.Button
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents Image6 As System.Windows.Forms.PictureBox
    Public WithEvents _Diseno_2 As System.Windows.Forms.GroupBox
    Public WithEvents BotonLSueldo As System.Windows.Forms.Button
    Public WithEvents BotonISueldo As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents Image11 As System.Windows.Forms.PictureBox
    Public WithEvents BotonGSueldo As System.Windows.Forms.Button
    Public WithEvents Image10 As System.Windows.Forms.PictureBox
    Public WithEvents _Diseno_1 As System.Windows.Forms.GroupBox
    Public WithEvents BotonNCategoria As System.Windows.Forms.Button
    Public WithEvents BotonMConcepto As System.Windows.Forms.Button
    Public WithEvents BotonNConcepto As System.Windows.Forms.Button
    Public WithEvents BotonMAConcepto As System.Windows.Forms.Button
    Public WithEvents BotonMEmpleado As System.Windows.Forms.Button
    Public WithEvents BotonNEmpleado As System.Windows.Forms.Button
    Public WithEvents Image9 As System.Windows.Forms.PictureBox
    Public WithEvents Image8 As System.Windows.Forms.PictureBox
    Public WithEvents Image5 As System.Windows.Forms.PictureBox
    Public WithEvents Image4 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents _Diseno_0 As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetaDiasPrueba As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Diseno As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents BotonCamposSIJP As System.Windows.Forms.Button
    Public WithEvents BotonAcerca As System.Windows.Forms.Button
    Public WithEvents EtiquetaNota As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmail As System.Windows.Forms.Label
#End Region
End Class
