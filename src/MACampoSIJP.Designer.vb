Partial Class MACampoSIJP
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    ' Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TextoNombreCampo As System.Windows.Forms.TextBox
    Public WithEvents TextoTipo As System.Windows.Forms.TextBox
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents BotonListado As System.Windows.Forms.Button
    Public WithEvents BotonFormula As System.Windows.Forms.Button
    Public WithEvents TextoValorNumerico As System.Windows.Forms.TextBox
    Public WithEvents TextoValorAlfanumerico As System.Windows.Forms.TextBox
    Public WithEvents TextoEmpleado As System.Windows.Forms.TextBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonModificar As System.Windows.Forms.Button
    Public WithEvents CombinadaCampo As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaNombreCampo As System.Windows.Forms.Label
    Public WithEvents EtiquetaTipo As System.Windows.Forms.Label
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaNumerico As System.Windows.Forms.Label
    Public WithEvents EtiquetaAlfanumerico As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaCampo As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.
    'No lo modifique utilizando el editor de código.
    Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
    Friend WithEvents TablaCampo As System.Windows.Forms.ListView
    Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MACampoSIJP))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.TextoNombreCampo = New System.Windows.Forms.TextBox
        Me.TextoTipo = New System.Windows.Forms.TextBox
        Me.BotonEliminar = New System.Windows.Forms.Button
        Me.BotonListado = New System.Windows.Forms.Button
        Me.BotonFormula = New System.Windows.Forms.Button
        Me.TextoValorNumerico = New System.Windows.Forms.TextBox
        Me.TextoValorAlfanumerico = New System.Windows.Forms.TextBox
        Me.TextoEmpleado = New System.Windows.Forms.TextBox
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonModificar = New System.Windows.Forms.Button
        Me.CombinadaCampo = New System.Windows.Forms.ComboBox
        Me.EtiquetaNombreCampo = New System.Windows.Forms.Label
        Me.EtiquetaTipo = New System.Windows.Forms.Label
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.EtiquetaNumerico = New System.Windows.Forms.Label
        Me.EtiquetaAlfanumerico = New System.Windows.Forms.Label
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.EtiquetaCampo = New System.Windows.Forms.Label
        Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
        Me.BotonCImpresion = New System.Windows.Forms.Button
        Me.TablaCampo = New System.Windows.Forms.ListView
        Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextoNombreCampo
        '
        Me.TextoNombreCampo.AcceptsReturn = True
        Me.TextoNombreCampo.AutoSize = False
        Me.TextoNombreCampo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombreCampo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreCampo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreCampo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreCampo.Location = New System.Drawing.Point(136, 296)
        Me.TextoNombreCampo.MaxLength = 50
        Me.TextoNombreCampo.Name = "TextoNombreCampo"
        Me.TextoNombreCampo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreCampo.Size = New System.Drawing.Size(361, 19)
        Me.TextoNombreCampo.TabIndex = 16
        Me.TextoNombreCampo.Text = ""
        '
        'TextoTipo
        '
        Me.TextoTipo.AcceptsReturn = True
        Me.TextoTipo.AutoSize = False
        Me.TextoTipo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoTipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoTipo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoTipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoTipo.Location = New System.Drawing.Point(136, 48)
        Me.TextoTipo.MaxLength = 0
        Me.TextoTipo.Name = "TextoTipo"
        Me.TextoTipo.ReadOnly = True
        Me.TextoTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoTipo.Size = New System.Drawing.Size(121, 19)
        Me.TextoTipo.TabIndex = 14
        Me.TextoTipo.Text = ""
        '
        'BotonEliminar
        '
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.Enabled = False
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(512, 120)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(97, 25)
        Me.BotonEliminar.TabIndex = 12
        Me.BotonEliminar.Text = "&Eliminar campo"
        '
        'BotonListado
        '
        Me.BotonListado.BackColor = System.Drawing.SystemColors.Control
        Me.BotonListado.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonListado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonListado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonListado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonListado.Location = New System.Drawing.Point(512, 208)
        Me.BotonListado.Name = "BotonListado"
        Me.BotonListado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonListado.Size = New System.Drawing.Size(97, 25)
        Me.BotonListado.TabIndex = 11
        Me.BotonListado.Text = "&Listados"
        '
        'BotonFormula
        '
        Me.BotonFormula.BackColor = System.Drawing.SystemColors.Control
        Me.BotonFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonFormula.Enabled = False
        Me.BotonFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.Location = New System.Drawing.Point(400, 384)
        Me.BotonFormula.Name = "BotonFormula"
        Me.BotonFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonFormula.Size = New System.Drawing.Size(97, 25)
        Me.BotonFormula.TabIndex = 10
        Me.BotonFormula.Text = "&Editar fórmula"
        '
        'TextoValorNumerico
        '
        Me.TextoValorNumerico.AcceptsReturn = True
        Me.TextoValorNumerico.AutoSize = False
        Me.TextoValorNumerico.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorNumerico.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorNumerico.Enabled = False
        Me.TextoValorNumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorNumerico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorNumerico.Location = New System.Drawing.Point(136, 360)
        Me.TextoValorNumerico.MaxLength = 200
        Me.TextoValorNumerico.Name = "TextoValorNumerico"
        Me.TextoValorNumerico.ReadOnly = True
        Me.TextoValorNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorNumerico.Size = New System.Drawing.Size(361, 19)
        Me.TextoValorNumerico.TabIndex = 7
        Me.TextoValorNumerico.Text = ""
        '
        'TextoValorAlfanumerico
        '
        Me.TextoValorAlfanumerico.AcceptsReturn = True
        Me.TextoValorAlfanumerico.AutoSize = False
        Me.TextoValorAlfanumerico.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorAlfanumerico.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorAlfanumerico.Enabled = False
        Me.TextoValorAlfanumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorAlfanumerico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorAlfanumerico.Location = New System.Drawing.Point(136, 328)
        Me.TextoValorAlfanumerico.MaxLength = 200
        Me.TextoValorAlfanumerico.Name = "TextoValorAlfanumerico"
        Me.TextoValorAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorAlfanumerico.Size = New System.Drawing.Size(361, 19)
        Me.TextoValorAlfanumerico.TabIndex = 6
        Me.TextoValorAlfanumerico.Text = ""
        '
        'TextoEmpleado
        '
        Me.TextoEmpleado.AcceptsReturn = True
        Me.TextoEmpleado.AutoSize = False
        Me.TextoEmpleado.BackColor = System.Drawing.SystemColors.Menu
        Me.TextoEmpleado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoEmpleado.Location = New System.Drawing.Point(80, 264)
        Me.TextoEmpleado.MaxLength = 0
        Me.TextoEmpleado.Name = "TextoEmpleado"
        Me.TextoEmpleado.ReadOnly = True
        Me.TextoEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoEmpleado.Size = New System.Drawing.Size(289, 19)
        Me.TextoEmpleado.TabIndex = 5
        Me.TextoEmpleado.Text = ""
        '
        'BotonSalir
        '
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(512, 296)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 3
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonModificar
        '
        Me.BotonModificar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonModificar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonModificar.Enabled = False
        Me.BotonModificar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonModificar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonModificar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonModificar.Location = New System.Drawing.Point(512, 48)
        Me.BotonModificar.Name = "BotonModificar"
        Me.BotonModificar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonModificar.Size = New System.Drawing.Size(97, 25)
        Me.BotonModificar.TabIndex = 2
        Me.BotonModificar.Text = "&Modificar campo"
        '
        'CombinadaCampo
        '
        Me.CombinadaCampo.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCampo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCampo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaCampo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCampo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCampo.Location = New System.Drawing.Point(136, 16)
        Me.CombinadaCampo.Name = "CombinadaCampo"
        Me.CombinadaCampo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCampo.Size = New System.Drawing.Size(361, 22)
        Me.CombinadaCampo.TabIndex = 1
        '
        'EtiquetaNombreCampo
        '
        Me.EtiquetaNombreCampo.AutoSize = True
        Me.EtiquetaNombreCampo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombreCampo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombreCampo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombreCampo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreCampo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreCampo.Location = New System.Drawing.Point(16, 296)
        Me.EtiquetaNombreCampo.Name = "EtiquetaNombreCampo"
        Me.EtiquetaNombreCampo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreCampo.Size = New System.Drawing.Size(64, 16)
        Me.EtiquetaNombreCampo.TabIndex = 17
        Me.EtiquetaNombreCampo.Text = "Campo (R) :"
        '
        'EtiquetaTipo
        '
        Me.EtiquetaTipo.AutoSize = True
        Me.EtiquetaTipo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTipo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTipo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTipo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTipo.Location = New System.Drawing.Point(16, 48)
        Me.EtiquetaTipo.Name = "EtiquetaTipo"
        Me.EtiquetaTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTipo.Size = New System.Drawing.Size(113, 16)
        Me.EtiquetaTipo.TabIndex = 15
        Me.EtiquetaTipo.Text = "Expresión del campo :"
        '
        'Image7
        '
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(544, 80)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 19
        Me.Image7.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(544, 152)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 20
        Me.Image1.TabStop = False
        '
        'EtiquetaNumerico
        '
        Me.EtiquetaNumerico.AutoSize = True
        Me.EtiquetaNumerico.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumerico.Enabled = False
        Me.EtiquetaNumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumerico.Location = New System.Drawing.Point(16, 360)
        Me.EtiquetaNumerico.Name = "EtiquetaNumerico"
        Me.EtiquetaNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumerico.Size = New System.Drawing.Size(102, 16)
        Me.EtiquetaNumerico.TabIndex = 9
        Me.EtiquetaNumerico.Text = "Valor numérico (R) :"
        '
        'EtiquetaAlfanumerico
        '
        Me.EtiquetaAlfanumerico.AutoSize = True
        Me.EtiquetaAlfanumerico.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaAlfanumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaAlfanumerico.Enabled = False
        Me.EtiquetaAlfanumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaAlfanumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaAlfanumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaAlfanumerico.Location = New System.Drawing.Point(16, 328)
        Me.EtiquetaAlfanumerico.Name = "EtiquetaAlfanumerico"
        Me.EtiquetaAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaAlfanumerico.Size = New System.Drawing.Size(123, 16)
        Me.EtiquetaAlfanumerico.TabIndex = 8
        Me.EtiquetaAlfanumerico.Text = "Valor alfa numérico (R) :"
        '
        'EtiquetaEmpleado
        '
        Me.EtiquetaEmpleado.AutoSize = True
        Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 264)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(60, 16)
        Me.EtiquetaEmpleado.TabIndex = 4
        Me.EtiquetaEmpleado.Text = "Empleado :"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(544, 256)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 21
        Me.Image2.TabStop = False
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(544, 8)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 22
        Me.Image3.TabStop = False
        '
        'EtiquetaCampo
        '
        Me.EtiquetaCampo.AutoSize = True
        Me.EtiquetaCampo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCampo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCampo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCampo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCampo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCampo.Location = New System.Drawing.Point(16, 16)
        Me.EtiquetaCampo.Name = "EtiquetaCampo"
        Me.EtiquetaCampo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCampo.Size = New System.Drawing.Size(113, 16)
        Me.EtiquetaCampo.TabIndex = 0
        Me.EtiquetaCampo.Text = "Campo seleccionado :"
        '
        'PrintDocumento
        '
        '
        'BotonCImpresion
        '
        Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCImpresion.Location = New System.Drawing.Point(512, 192)
        Me.BotonCImpresion.Name = "BotonCImpresion"
        Me.BotonCImpresion.Size = New System.Drawing.Size(96, 16)
        Me.BotonCImpresion.TabIndex = 55
        Me.BotonCImpresion.Text = "Config. Imp."
        '
        'TablaCampo
        '
        Me.TablaCampo.Location = New System.Drawing.Point(16, 80)
        Me.TablaCampo.MultiSelect = False
        Me.TablaCampo.Name = "TablaCampo"
        Me.TablaCampo.Size = New System.Drawing.Size(480, 168)
        Me.TablaCampo.TabIndex = 56
        Me.TablaCampo.View = System.Windows.Forms.View.Details
        '
        'CheckPrevisualizar
        '
        Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizar.Location = New System.Drawing.Point(520, 232)
        Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
        Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizar.TabIndex = 163
        Me.CheckPrevisualizar.Text = "&Previsualizar"
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(503, 328)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(114, 82)
        Me.DisenoComentario.TabIndex = 164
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
        'MACampoSIJP
        '
        Me.AcceptButton = Me.BotonModificar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(626, 420)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.CheckPrevisualizar)
        Me.Controls.Add(Me.TablaCampo)
        Me.Controls.Add(Me.BotonCImpresion)
        Me.Controls.Add(Me.TextoNombreCampo)
        Me.Controls.Add(Me.TextoTipo)
        Me.Controls.Add(Me.TextoValorNumerico)
        Me.Controls.Add(Me.TextoValorAlfanumerico)
        Me.Controls.Add(Me.TextoEmpleado)
        Me.Controls.Add(Me.EtiquetaNombreCampo)
        Me.Controls.Add(Me.EtiquetaTipo)
        Me.Controls.Add(Me.EtiquetaNumerico)
        Me.Controls.Add(Me.EtiquetaAlfanumerico)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.EtiquetaCampo)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.BotonListado)
        Me.Controls.Add(Me.BotonFormula)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonModificar)
        Me.Controls.Add(Me.CombinadaCampo)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.Name = "MACampoSIJP"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Maestro de campos SICOSS"
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
