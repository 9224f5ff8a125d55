Imports Microsoft.VisualBasic.Compatibility
Partial Class MAConcepto
    Inherits System.Windows.Forms.Form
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
    Public WithEvents TextoOrden As System.Windows.Forms.TextBox
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents BotonListado As System.Windows.Forms.Button
    Public WithEvents CheckDesactivado As System.Windows.Forms.CheckBox
    Public WithEvents CheckAlternativo As System.Windows.Forms.CheckBox
    Public WithEvents _BotonFormula_2 As System.Windows.Forms.Button
    Public WithEvents _BotonFormula_3 As System.Windows.Forms.Button
    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
    Public WithEvents TextoMulti As System.Windows.Forms.TextBox
    Public WithEvents CheckModificarValor As System.Windows.Forms.CheckBox
    Public WithEvents CheckModificarMulti As System.Windows.Forms.CheckBox
    Public WithEvents CheckDesactivadoCambiar As System.Windows.Forms.CheckBox
    Public WithEvents CheckAlternativoCambiar As System.Windows.Forms.CheckBox
    Public WithEvents _BotonFormula_0 As System.Windows.Forms.Button
    Public WithEvents _BotonFormula_1 As System.Windows.Forms.Button
    Public WithEvents TextoMultiCambiar As System.Windows.Forms.TextBox
    Public WithEvents CombinadaCambioCategoria As System.Windows.Forms.ComboBox
    Public WithEvents TextoValorCambiar As System.Windows.Forms.TextBox
    Public WithEvents BotonMacroModificar As System.Windows.Forms.Button
    Public WithEvents CombinadaCambioConcepto As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaMultiCambiar As System.Windows.Forms.Label
    Public WithEvents EtiquetaCambioCategoria As System.Windows.Forms.Label
    Public WithEvents EtiquetaValorCambiar As System.Windows.Forms.Label
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaCambioConcepto As System.Windows.Forms.Label
    Public WithEvents DiseñoCambio As System.Windows.Forms.GroupBox
    Public WithEvents TextoConcepto As System.Windows.Forms.TextBox
    Public WithEvents TextoValor As System.Windows.Forms.TextBox
    Public WithEvents TextoEmpleado As System.Windows.Forms.TextBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents EtiquetaOrden As System.Windows.Forms.Label
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents Image4 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaMulti As System.Windows.Forms.Label
    Public WithEvents EtiquetaConcepto As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaValor As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents BotonFormula As Compatibility.VB6.ButtonArray
    Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
    Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
    Friend WithEvents TablaConcepto As System.Windows.Forms.ListView
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MAConcepto))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextoOrden = New System.Windows.Forms.TextBox
        Me.BotonEliminar = New System.Windows.Forms.Button
        Me.BotonListado = New System.Windows.Forms.Button
        Me.CheckDesactivado = New System.Windows.Forms.CheckBox
        Me.CheckAlternativo = New System.Windows.Forms.CheckBox
        Me._BotonFormula_2 = New System.Windows.Forms.Button
        Me._BotonFormula_3 = New System.Windows.Forms.Button
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.TextoMulti = New System.Windows.Forms.TextBox
        Me.DiseñoCambio = New System.Windows.Forms.GroupBox
        Me.CheckModificarValor = New System.Windows.Forms.CheckBox
        Me.CheckModificarMulti = New System.Windows.Forms.CheckBox
        Me.CheckDesactivadoCambiar = New System.Windows.Forms.CheckBox
        Me.CheckAlternativoCambiar = New System.Windows.Forms.CheckBox
        Me._BotonFormula_0 = New System.Windows.Forms.Button
        Me._BotonFormula_1 = New System.Windows.Forms.Button
        Me.TextoMultiCambiar = New System.Windows.Forms.TextBox
        Me.CombinadaCambioCategoria = New System.Windows.Forms.ComboBox
        Me.TextoValorCambiar = New System.Windows.Forms.TextBox
        Me.BotonMacroModificar = New System.Windows.Forms.Button
        Me.CombinadaCambioConcepto = New System.Windows.Forms.ComboBox
        Me.EtiquetaMultiCambiar = New System.Windows.Forms.Label
        Me.EtiquetaCambioCategoria = New System.Windows.Forms.Label
        Me.EtiquetaValorCambiar = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.EtiquetaCambioConcepto = New System.Windows.Forms.Label
        Me.TextoConcepto = New System.Windows.Forms.TextBox
        Me.TextoValor = New System.Windows.Forms.TextBox
        Me.TextoEmpleado = New System.Windows.Forms.TextBox
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.EtiquetaOrden = New System.Windows.Forms.Label
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.Image4 = New System.Windows.Forms.PictureBox
        Me.EtiquetaMulti = New System.Windows.Forms.Label
        Me.EtiquetaConcepto = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.EtiquetaValor = New System.Windows.Forms.Label
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.BotonFormula = New Compatibility.VB6.ButtonArray(Me.components)
        Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
        Me.BotonCImpresion = New System.Windows.Forms.Button
        Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
        Me.TablaConcepto = New System.Windows.Forms.ListView
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.DiseñoCambio.SuspendLayout()
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisenoComentario.SuspendLayout()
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
        Me.TextoOrden.Location = New System.Drawing.Point(328, 392)
        Me.TextoOrden.MaxLength = 0
        Me.TextoOrden.Name = "TextoOrden"
        Me.TextoOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrden.Size = New System.Drawing.Size(81, 19)
        Me.TextoOrden.TabIndex = 33
        Me.TextoOrden.Text = ""
        '
        'BotonEliminar
        '
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(544, 472)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(113, 25)
        Me.BotonEliminar.TabIndex = 30
        Me.BotonEliminar.Text = "&Desenlazar concepto"
        '
        'BotonListado
        '
        Me.BotonListado.BackColor = System.Drawing.SystemColors.Control
        Me.BotonListado.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonListado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonListado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonListado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonListado.Location = New System.Drawing.Point(664, 400)
        Me.BotonListado.Name = "BotonListado"
        Me.BotonListado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonListado.Size = New System.Drawing.Size(89, 16)
        Me.BotonListado.TabIndex = 29
        Me.BotonListado.Text = "&Listado"
        '
        'CheckDesactivado
        '
        Me.CheckDesactivado.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDesactivado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDesactivado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckDesactivado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDesactivado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDesactivado.Location = New System.Drawing.Point(432, 392)
        Me.CheckDesactivado.Name = "CheckDesactivado"
        Me.CheckDesactivado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDesactivado.Size = New System.Drawing.Size(89, 17)
        Me.CheckDesactivado.TabIndex = 28
        Me.CheckDesactivado.Text = "Desactivado"
        '
        'CheckAlternativo
        '
        Me.CheckAlternativo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAlternativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAlternativo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckAlternativo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAlternativo.Location = New System.Drawing.Point(432, 360)
        Me.CheckAlternativo.Name = "CheckAlternativo"
        Me.CheckAlternativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAlternativo.Size = New System.Drawing.Size(89, 17)
        Me.CheckAlternativo.TabIndex = 27
        Me.CheckAlternativo.Text = "Alternativo"
        '
        '_BotonFormula_2
        '
        Me._BotonFormula_2.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_2.Enabled = False
        Me._BotonFormula_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_2, CType(2, Short))
        Me._BotonFormula_2.Location = New System.Drawing.Point(416, 424)
        Me._BotonFormula_2.Name = "_BotonFormula_2"
        Me._BotonFormula_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_2.Size = New System.Drawing.Size(105, 25)
        Me._BotonFormula_2.TabIndex = 24
        Me._BotonFormula_2.Text = "Editar fórmula Multi."
        '
        '_BotonFormula_3
        '
        Me._BotonFormula_3.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_3, CType(3, Short))
        Me._BotonFormula_3.Location = New System.Drawing.Point(416, 456)
        Me._BotonFormula_3.Name = "_BotonFormula_3"
        Me._BotonFormula_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_3.Size = New System.Drawing.Size(105, 25)
        Me._BotonFormula_3.TabIndex = 23
        Me._BotonFormula_3.Text = "Editar fórmula &Valor"
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(544, 384)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(113, 32)
        Me.BotonRegistrar.TabIndex = 20
        Me.BotonRegistrar.Text = "&Modificar concepto"
        '
        'TextoMulti
        '
        Me.TextoMulti.AcceptsReturn = True
        Me.TextoMulti.AutoSize = False
        Me.TextoMulti.BackColor = System.Drawing.SystemColors.Window
        Me.TextoMulti.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMulti.Enabled = False
        Me.TextoMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMulti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMulti.Location = New System.Drawing.Point(80, 424)
        Me.TextoMulti.MaxLength = 0
        Me.TextoMulti.Name = "TextoMulti"
        Me.TextoMulti.ReadOnly = True
        Me.TextoMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMulti.Size = New System.Drawing.Size(329, 19)
        Me.TextoMulti.TabIndex = 19
        Me.TextoMulti.Text = ""
        '
        'DiseñoCambio
        '
        Me.DiseñoCambio.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoCambio.Controls.Add(Me.CheckModificarValor)
        Me.DiseñoCambio.Controls.Add(Me.CheckModificarMulti)
        Me.DiseñoCambio.Controls.Add(Me.CheckDesactivadoCambiar)
        Me.DiseñoCambio.Controls.Add(Me.CheckAlternativoCambiar)
        Me.DiseñoCambio.Controls.Add(Me._BotonFormula_0)
        Me.DiseñoCambio.Controls.Add(Me._BotonFormula_1)
        Me.DiseñoCambio.Controls.Add(Me.TextoMultiCambiar)
        Me.DiseñoCambio.Controls.Add(Me.CombinadaCambioCategoria)
        Me.DiseñoCambio.Controls.Add(Me.TextoValorCambiar)
        Me.DiseñoCambio.Controls.Add(Me.BotonMacroModificar)
        Me.DiseñoCambio.Controls.Add(Me.CombinadaCambioConcepto)
        Me.DiseñoCambio.Controls.Add(Me.EtiquetaMultiCambiar)
        Me.DiseñoCambio.Controls.Add(Me.EtiquetaCambioCategoria)
        Me.DiseñoCambio.Controls.Add(Me.EtiquetaValorCambiar)
        Me.DiseñoCambio.Controls.Add(Me.Image3)
        Me.DiseñoCambio.Controls.Add(Me.EtiquetaCambioConcepto)
        Me.DiseñoCambio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoCambio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoCambio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoCambio.Location = New System.Drawing.Point(8, 8)
        Me.DiseñoCambio.Name = "DiseñoCambio"
        Me.DiseñoCambio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoCambio.Size = New System.Drawing.Size(745, 129)
        Me.DiseñoCambio.TabIndex = 8
        Me.DiseñoCambio.TabStop = False
        Me.DiseñoCambio.Text = "Cambios macro"
        '
        'CheckModificarValor
        '
        Me.CheckModificarValor.BackColor = System.Drawing.SystemColors.Control
        Me.CheckModificarValor.Checked = True
        Me.CheckModificarValor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckModificarValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckModificarValor.Enabled = False
        Me.CheckModificarValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckModificarValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckModificarValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckModificarValor.Location = New System.Drawing.Point(568, 104)
        Me.CheckModificarValor.Name = "CheckModificarValor"
        Me.CheckModificarValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckModificarValor.Size = New System.Drawing.Size(97, 13)
        Me.CheckModificarValor.TabIndex = 32
        Me.CheckModificarValor.Text = "Modificar Valor"
        '
        'CheckModificarMulti
        '
        Me.CheckModificarMulti.BackColor = System.Drawing.SystemColors.Control
        Me.CheckModificarMulti.Checked = True
        Me.CheckModificarMulti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckModificarMulti.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckModificarMulti.Enabled = False
        Me.CheckModificarMulti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckModificarMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckModificarMulti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckModificarMulti.Location = New System.Drawing.Point(568, 80)
        Me.CheckModificarMulti.Name = "CheckModificarMulti"
        Me.CheckModificarMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckModificarMulti.Size = New System.Drawing.Size(129, 13)
        Me.CheckModificarMulti.TabIndex = 31
        Me.CheckModificarMulti.Text = "Modificar Multiplicador"
        '
        'CheckDesactivadoCambiar
        '
        Me.CheckDesactivadoCambiar.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDesactivadoCambiar.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDesactivadoCambiar.Enabled = False
        Me.CheckDesactivadoCambiar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckDesactivadoCambiar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDesactivadoCambiar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDesactivadoCambiar.Location = New System.Drawing.Point(496, 24)
        Me.CheckDesactivadoCambiar.Name = "CheckDesactivadoCambiar"
        Me.CheckDesactivadoCambiar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDesactivadoCambiar.Size = New System.Drawing.Size(97, 17)
        Me.CheckDesactivadoCambiar.TabIndex = 26
        Me.CheckDesactivadoCambiar.Text = "Desactivado"
        '
        'CheckAlternativoCambiar
        '
        Me.CheckAlternativoCambiar.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAlternativoCambiar.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAlternativoCambiar.Enabled = False
        Me.CheckAlternativoCambiar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckAlternativoCambiar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAlternativoCambiar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAlternativoCambiar.Location = New System.Drawing.Point(400, 24)
        Me.CheckAlternativoCambiar.Name = "CheckAlternativoCambiar"
        Me.CheckAlternativoCambiar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAlternativoCambiar.Size = New System.Drawing.Size(89, 17)
        Me.CheckAlternativoCambiar.TabIndex = 25
        Me.CheckAlternativoCambiar.Text = "Alternativo"
        '
        '_BotonFormula_0
        '
        Me._BotonFormula_0.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_0.Enabled = False
        Me._BotonFormula_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_0, CType(0, Short))
        Me._BotonFormula_0.Location = New System.Drawing.Point(448, 64)
        Me._BotonFormula_0.Name = "_BotonFormula_0"
        Me._BotonFormula_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_0.Size = New System.Drawing.Size(105, 25)
        Me._BotonFormula_0.TabIndex = 22
        Me._BotonFormula_0.Text = "Editar fórmula M&ulti."
        '
        '_BotonFormula_1
        '
        Me._BotonFormula_1.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_1.Enabled = False
        Me._BotonFormula_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_1, CType(1, Short))
        Me._BotonFormula_1.Location = New System.Drawing.Point(448, 96)
        Me._BotonFormula_1.Name = "_BotonFormula_1"
        Me._BotonFormula_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_1.Size = New System.Drawing.Size(105, 25)
        Me._BotonFormula_1.TabIndex = 21
        Me._BotonFormula_1.Text = "Editar fórmula V&alor"
        '
        'TextoMultiCambiar
        '
        Me.TextoMultiCambiar.AcceptsReturn = True
        Me.TextoMultiCambiar.AutoSize = False
        Me.TextoMultiCambiar.BackColor = System.Drawing.SystemColors.Window
        Me.TextoMultiCambiar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMultiCambiar.Enabled = False
        Me.TextoMultiCambiar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMultiCambiar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMultiCambiar.Location = New System.Drawing.Point(80, 72)
        Me.TextoMultiCambiar.MaxLength = 0
        Me.TextoMultiCambiar.Name = "TextoMultiCambiar"
        Me.TextoMultiCambiar.ReadOnly = True
        Me.TextoMultiCambiar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMultiCambiar.Size = New System.Drawing.Size(353, 19)
        Me.TextoMultiCambiar.TabIndex = 17
        Me.TextoMultiCambiar.Text = ""
        '
        'CombinadaCambioCategoria
        '
        Me.CombinadaCambioCategoria.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCambioCategoria.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCambioCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaCambioCategoria.Enabled = False
        Me.CombinadaCambioCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCambioCategoria.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCambioCategoria.Location = New System.Drawing.Point(120, 40)
        Me.CombinadaCambioCategoria.Name = "CombinadaCambioCategoria"
        Me.CombinadaCambioCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCambioCategoria.Size = New System.Drawing.Size(257, 22)
        Me.CombinadaCambioCategoria.TabIndex = 15
        '
        'TextoValorCambiar
        '
        Me.TextoValorCambiar.AcceptsReturn = True
        Me.TextoValorCambiar.AutoSize = False
        Me.TextoValorCambiar.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorCambiar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorCambiar.Enabled = False
        Me.TextoValorCambiar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorCambiar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorCambiar.Location = New System.Drawing.Point(80, 104)
        Me.TextoValorCambiar.MaxLength = 0
        Me.TextoValorCambiar.Name = "TextoValorCambiar"
        Me.TextoValorCambiar.ReadOnly = True
        Me.TextoValorCambiar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorCambiar.Size = New System.Drawing.Size(353, 19)
        Me.TextoValorCambiar.TabIndex = 12
        Me.TextoValorCambiar.Text = ""
        '
        'BotonMacroModificar
        '
        Me.BotonMacroModificar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonMacroModificar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonMacroModificar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonMacroModificar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonMacroModificar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonMacroModificar.Location = New System.Drawing.Point(632, 48)
        Me.BotonMacroModificar.Name = "BotonMacroModificar"
        Me.BotonMacroModificar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonMacroModificar.Size = New System.Drawing.Size(97, 25)
        Me.BotonMacroModificar.TabIndex = 11
        Me.BotonMacroModificar.Text = "&Macro-modificar"
        '
        'CombinadaCambioConcepto
        '
        Me.CombinadaCambioConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCambioConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCambioConcepto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaCambioConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCambioConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCambioConcepto.Location = New System.Drawing.Point(120, 16)
        Me.CombinadaCambioConcepto.Name = "CombinadaCambioConcepto"
        Me.CombinadaCambioConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCambioConcepto.Size = New System.Drawing.Size(257, 22)
        Me.CombinadaCambioConcepto.Sorted = True
        Me.CombinadaCambioConcepto.TabIndex = 10
        '
        'EtiquetaMultiCambiar
        '
        Me.EtiquetaMultiCambiar.AutoSize = True
        Me.EtiquetaMultiCambiar.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaMultiCambiar.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaMultiCambiar.Enabled = False
        Me.EtiquetaMultiCambiar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaMultiCambiar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaMultiCambiar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaMultiCambiar.Location = New System.Drawing.Point(8, 72)
        Me.EtiquetaMultiCambiar.Name = "EtiquetaMultiCambiar"
        Me.EtiquetaMultiCambiar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaMultiCambiar.Size = New System.Drawing.Size(72, 16)
        Me.EtiquetaMultiCambiar.TabIndex = 16
        Me.EtiquetaMultiCambiar.Text = "Multiplicador :"
        '
        'EtiquetaCambioCategoria
        '
        Me.EtiquetaCambioCategoria.AutoSize = True
        Me.EtiquetaCambioCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCambioCategoria.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCambioCategoria.Enabled = False
        Me.EtiquetaCambioCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCambioCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCambioCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCambioCategoria.Location = New System.Drawing.Point(8, 40)
        Me.EtiquetaCambioCategoria.Name = "EtiquetaCambioCategoria"
        Me.EtiquetaCambioCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCambioCategoria.Size = New System.Drawing.Size(98, 16)
        Me.EtiquetaCambioCategoria.TabIndex = 14
        Me.EtiquetaCambioCategoria.Text = "Categoria a tomar :"
        '
        'EtiquetaValorCambiar
        '
        Me.EtiquetaValorCambiar.AutoSize = True
        Me.EtiquetaValorCambiar.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValorCambiar.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValorCambiar.Enabled = False
        Me.EtiquetaValorCambiar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValorCambiar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValorCambiar.Location = New System.Drawing.Point(8, 104)
        Me.EtiquetaValorCambiar.Name = "EtiquetaValorCambiar"
        Me.EtiquetaValorCambiar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValorCambiar.Size = New System.Drawing.Size(36, 16)
        Me.EtiquetaValorCambiar.TabIndex = 13
        Me.EtiquetaValorCambiar.Text = "Valor :"
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(664, 8)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 33
        Me.Image3.TabStop = False
        '
        'EtiquetaCambioConcepto
        '
        Me.EtiquetaCambioConcepto.AutoSize = True
        Me.EtiquetaCambioConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCambioConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCambioConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCambioConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCambioConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCambioConcepto.Location = New System.Drawing.Point(8, 16)
        Me.EtiquetaCambioConcepto.Name = "EtiquetaCambioConcepto"
        Me.EtiquetaCambioConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCambioConcepto.Size = New System.Drawing.Size(103, 16)
        Me.EtiquetaCambioConcepto.TabIndex = 9
        Me.EtiquetaCambioConcepto.Text = "Conceptos a tomar :"
        '
        'TextoConcepto
        '
        Me.TextoConcepto.AcceptsReturn = True
        Me.TextoConcepto.AutoSize = False
        Me.TextoConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.TextoConcepto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoConcepto.Location = New System.Drawing.Point(80, 392)
        Me.TextoConcepto.MaxLength = 0
        Me.TextoConcepto.Name = "TextoConcepto"
        Me.TextoConcepto.ReadOnly = True
        Me.TextoConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoConcepto.Size = New System.Drawing.Size(153, 19)
        Me.TextoConcepto.TabIndex = 6
        Me.TextoConcepto.Text = ""
        '
        'TextoValor
        '
        Me.TextoValor.AcceptsReturn = True
        Me.TextoValor.AutoSize = False
        Me.TextoValor.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValor.Location = New System.Drawing.Point(80, 456)
        Me.TextoValor.MaxLength = 0
        Me.TextoValor.Name = "TextoValor"
        Me.TextoValor.ReadOnly = True
        Me.TextoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValor.Size = New System.Drawing.Size(329, 19)
        Me.TextoValor.TabIndex = 5
        Me.TextoValor.Text = ""
        '
        'TextoEmpleado
        '
        Me.TextoEmpleado.AcceptsReturn = True
        Me.TextoEmpleado.AutoSize = False
        Me.TextoEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.TextoEmpleado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoEmpleado.Location = New System.Drawing.Point(80, 360)
        Me.TextoEmpleado.MaxLength = 0
        Me.TextoEmpleado.Name = "TextoEmpleado"
        Me.TextoEmpleado.ReadOnly = True
        Me.TextoEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoEmpleado.Size = New System.Drawing.Size(329, 19)
        Me.TextoEmpleado.TabIndex = 3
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
        Me.BotonSalir.Location = New System.Drawing.Point(664, 472)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(89, 25)
        Me.BotonSalir.TabIndex = 1
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'EtiquetaOrden
        '
        Me.EtiquetaOrden.AutoSize = True
        Me.EtiquetaOrden.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaOrden.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaOrden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaOrden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaOrden.Location = New System.Drawing.Point(280, 392)
        Me.EtiquetaOrden.Name = "EtiquetaOrden"
        Me.EtiquetaOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaOrden.Size = New System.Drawing.Size(41, 16)
        Me.EtiquetaOrden.TabIndex = 34
        Me.EtiquetaOrden.Text = "Orden :"
        '
        'Image7
        '
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(584, 440)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 35
        Me.Image7.TabStop = False
        '
        'Image4
        '
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Location = New System.Drawing.Point(694, 352)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(32, 32)
        Me.Image4.TabIndex = 36
        Me.Image4.TabStop = False
        '
        'EtiquetaMulti
        '
        Me.EtiquetaMulti.AutoSize = True
        Me.EtiquetaMulti.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaMulti.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaMulti.Enabled = False
        Me.EtiquetaMulti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaMulti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaMulti.Location = New System.Drawing.Point(8, 424)
        Me.EtiquetaMulti.Name = "EtiquetaMulti"
        Me.EtiquetaMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaMulti.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaMulti.TabIndex = 18
        Me.EtiquetaMulti.Text = "Multiplicador : "
        '
        'EtiquetaConcepto
        '
        Me.EtiquetaConcepto.AutoSize = True
        Me.EtiquetaConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConcepto.Location = New System.Drawing.Point(8, 392)
        Me.EtiquetaConcepto.Name = "EtiquetaConcepto"
        Me.EtiquetaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConcepto.Size = New System.Drawing.Size(57, 16)
        Me.EtiquetaConcepto.TabIndex = 7
        Me.EtiquetaConcepto.Text = "Concepto :"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(584, 352)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 37
        Me.Image1.TabStop = False
        '
        'EtiquetaValor
        '
        Me.EtiquetaValor.AutoSize = True
        Me.EtiquetaValor.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValor.Location = New System.Drawing.Point(8, 456)
        Me.EtiquetaValor.Name = "EtiquetaValor"
        Me.EtiquetaValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValor.Size = New System.Drawing.Size(36, 16)
        Me.EtiquetaValor.TabIndex = 4
        Me.EtiquetaValor.Text = "Valor :"
        '
        'EtiquetaEmpleado
        '
        Me.EtiquetaEmpleado.AutoSize = True
        Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(8, 360)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(60, 16)
        Me.EtiquetaEmpleado.TabIndex = 2
        Me.EtiquetaEmpleado.Text = "Empleado :"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(696, 440)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 38
        Me.Image2.TabStop = False
        '
        'PrintDocumento
        '
        '
        'BotonCImpresion
        '
        Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCImpresion.Location = New System.Drawing.Point(664, 384)
        Me.BotonCImpresion.Name = "BotonCImpresion"
        Me.BotonCImpresion.Size = New System.Drawing.Size(89, 16)
        Me.BotonCImpresion.TabIndex = 55
        Me.BotonCImpresion.Text = "Config. Imp."
        '
        'CheckPrevisualizar
        '
        Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizar.Location = New System.Drawing.Point(672, 416)
        Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
        Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizar.TabIndex = 162
        Me.CheckPrevisualizar.Text = "&Previsualizar"
        '
        'TablaConcepto
        '
        Me.TablaConcepto.Location = New System.Drawing.Point(8, 152)
        Me.TablaConcepto.Name = "TablaConcepto"
        Me.TablaConcepto.Size = New System.Drawing.Size(744, 192)
        Me.TablaConcepto.TabIndex = 163
        Me.TablaConcepto.View = System.Windows.Forms.View.Details
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(8, 480)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(512, 35)
        Me.DisenoComentario.TabIndex = 164
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(8, 8)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(498, 25)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "Al modificar Alternativo y Desactivado, automáticamente se registran, en cambio O" & _
            "rden puede ser también con Insert, y al editar las ecuaciones, se registrará en " & _
            "caso de aceptarlas."
        '
        'MAConcepto
        '
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(781, 520)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.TablaConcepto)
        Me.Controls.Add(Me.CheckPrevisualizar)
        Me.Controls.Add(Me.BotonCImpresion)
        Me.Controls.Add(Me.TextoOrden)
        Me.Controls.Add(Me.TextoMulti)
        Me.Controls.Add(Me.TextoConcepto)
        Me.Controls.Add(Me.TextoValor)
        Me.Controls.Add(Me.TextoEmpleado)
        Me.Controls.Add(Me.EtiquetaOrden)
        Me.Controls.Add(Me.EtiquetaMulti)
        Me.Controls.Add(Me.EtiquetaConcepto)
        Me.Controls.Add(Me.EtiquetaValor)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.BotonListado)
        Me.Controls.Add(Me.CheckDesactivado)
        Me.Controls.Add(Me.CheckAlternativo)
        Me.Controls.Add(Me._BotonFormula_2)
        Me.Controls.Add(Me._BotonFormula_3)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.DiseñoCambio)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.Image4)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "MAConcepto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Maestro de conceptos de empleados"
        Me.DiseñoCambio.ResumeLayout(False)
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
