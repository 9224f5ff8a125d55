Partial Class NConcepto
    Inherits System.Windows.Forms.Form

    Public WithEvents CombinadaCategoriaHorario As System.Windows.Forms.ComboBox
    Public WithEvents TextoOrden As System.Windows.Forms.TextBox
    Public WithEvents OpcionFHorario As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFFijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFMHorario As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFAdicional As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFInvisible As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFDeduccion As System.Windows.Forms.RadioButton
    Public WithEvents DiseñoTipo As System.Windows.Forms.GroupBox
    Public WithEvents TextoNombreFormula As System.Windows.Forms.TextBox
    Public WithEvents TextoExpresionFormula As System.Windows.Forms.TextBox
    Public WithEvents TextoMultiFormula As System.Windows.Forms.TextBox
    Public WithEvents CheckGeneralFormula As System.Windows.Forms.CheckBox
    Public WithEvents OpcionValor As System.Windows.Forms.RadioButton
    Public WithEvents OpcionMulti As System.Windows.Forms.RadioButton
    Public WithEvents ListaConcepto As System.Windows.Forms.ListBox
    Public WithEvents ListaFuncion As System.Windows.Forms.ListBox
    Public WithEvents EtiquetaConcepto As System.Windows.Forms.Label
    Public WithEvents EtiquetaFuncion As System.Windows.Forms.Label
    Public WithEvents DisenoInsertar As System.Windows.Forms.GroupBox
    Public WithEvents TextoFormulaObservacion As System.Windows.Forms.TextBox
    Public WithEvents CheckAlternativo As System.Windows.Forms.CheckBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
    Public WithEvents EtiquetaCategoria As System.Windows.Forms.Label
    Public WithEvents EtiquetaOrden As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombreFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaExpresionValorFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaMultiFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormulaObservacion As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CombinadaCategoriaHorario = New System.Windows.Forms.ComboBox
        Me.TextoOrden = New System.Windows.Forms.TextBox
        Me.DiseñoTipo = New System.Windows.Forms.GroupBox
        Me.OpcionFHorario = New System.Windows.Forms.RadioButton
        Me.OpcionFFijo = New System.Windows.Forms.RadioButton
        Me.OpcionFMHorario = New System.Windows.Forms.RadioButton
        Me.OpcionFAdicional = New System.Windows.Forms.RadioButton
        Me.OpcionFInvisible = New System.Windows.Forms.RadioButton
        Me.OpcionFDeduccion = New System.Windows.Forms.RadioButton
        Me.TextoNombreFormula = New System.Windows.Forms.TextBox
        Me.TextoExpresionFormula = New System.Windows.Forms.TextBox
        Me.TextoMultiFormula = New System.Windows.Forms.TextBox
        Me.CheckGeneralFormula = New System.Windows.Forms.CheckBox
        Me.DisenoInsertar = New System.Windows.Forms.GroupBox
        Me.OpcionValor = New System.Windows.Forms.RadioButton
        Me.OpcionMulti = New System.Windows.Forms.RadioButton
        Me.ListaConcepto = New System.Windows.Forms.ListBox
        Me.ListaFuncion = New System.Windows.Forms.ListBox
        Me.EtiquetaConcepto = New System.Windows.Forms.Label
        Me.EtiquetaFuncion = New System.Windows.Forms.Label
        Me.TextoFormulaObservacion = New System.Windows.Forms.TextBox
        Me.CheckAlternativo = New System.Windows.Forms.CheckBox
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.EtiquetaCategoria = New System.Windows.Forms.Label
        Me.EtiquetaOrden = New System.Windows.Forms.Label
        Me.EtiquetaNombreFormula = New System.Windows.Forms.Label
        Me.EtiquetaExpresionValorFormula = New System.Windows.Forms.Label
        Me.EtiquetaMultiFormula = New System.Windows.Forms.Label
        Me.EtiquetaFormulaObservacion = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.DiseñoTipo.SuspendLayout()
        Me.DisenoInsertar.SuspendLayout()
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'CombinadaCategoriaHorario
        '
        Me.CombinadaCategoriaHorario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CombinadaCategoriaHorario.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCategoriaHorario.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCategoriaHorario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaCategoriaHorario.Enabled = False
        Me.CombinadaCategoriaHorario.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCategoriaHorario.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCategoriaHorario.Location = New System.Drawing.Point(208, 112)
        Me.CombinadaCategoriaHorario.Name = "CombinadaCategoriaHorario"
        Me.CombinadaCategoriaHorario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCategoriaHorario.Size = New System.Drawing.Size(369, 22)
        Me.CombinadaCategoriaHorario.Sorted = True
        Me.CombinadaCategoriaHorario.TabIndex = 4
        '
        'TextoOrden
        '
        Me.TextoOrden.AcceptsReturn = True
        Me.TextoOrden.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoOrden.AutoSize = False
        Me.TextoOrden.BackColor = System.Drawing.SystemColors.Window
        Me.TextoOrden.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoOrden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoOrden.Location = New System.Drawing.Point(456, 16)
        Me.TextoOrden.MaxLength = 0
        Me.TextoOrden.Name = "TextoOrden"
        Me.TextoOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrden.Size = New System.Drawing.Size(121, 19)
        Me.TextoOrden.TabIndex = 1
        Me.TextoOrden.Text = ""
        '
        'DiseñoTipo
        '
        Me.DiseñoTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DiseñoTipo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoTipo.Controls.Add(Me.OpcionFHorario)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFFijo)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFMHorario)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFAdicional)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFInvisible)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFDeduccion)
        Me.DiseñoTipo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoTipo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoTipo.Location = New System.Drawing.Point(8, 104)
        Me.DiseñoTipo.Name = "DiseñoTipo"
        Me.DiseñoTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoTipo.Size = New System.Drawing.Size(97, 169)
        Me.DiseñoTipo.TabIndex = 23
        Me.DiseñoTipo.TabStop = False
        Me.DiseñoTipo.Text = "Tipo concepto"
        '
        'OpcionFHorario
        '
        Me.OpcionFHorario.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFHorario.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFHorario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFHorario.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFHorario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFHorario.Location = New System.Drawing.Point(8, 48)
        Me.OpcionFHorario.Name = "OpcionFHorario"
        Me.OpcionFHorario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFHorario.Size = New System.Drawing.Size(81, 17)
        Me.OpcionFHorario.TabIndex = 6
        Me.OpcionFHorario.TabStop = True
        Me.OpcionFHorario.Text = "F&Horario"
        '
        'OpcionFFijo
        '
        Me.OpcionFFijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFFijo.Checked = True
        Me.OpcionFFijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFFijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFFijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFFijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFFijo.Location = New System.Drawing.Point(8, 24)
        Me.OpcionFFijo.Name = "OpcionFFijo"
        Me.OpcionFFijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFFijo.Size = New System.Drawing.Size(81, 13)
        Me.OpcionFFijo.TabIndex = 5
        Me.OpcionFFijo.TabStop = True
        Me.OpcionFFijo.Text = "F&Fijo"
        '
        'OpcionFMHorario
        '
        Me.OpcionFMHorario.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFMHorario.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFMHorario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFMHorario.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFMHorario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFMHorario.Location = New System.Drawing.Point(8, 72)
        Me.OpcionFMHorario.Name = "OpcionFMHorario"
        Me.OpcionFMHorario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFMHorario.Size = New System.Drawing.Size(81, 17)
        Me.OpcionFMHorario.TabIndex = 7
        Me.OpcionFMHorario.TabStop = True
        Me.OpcionFMHorario.Text = "F&MHorario"
        '
        'OpcionFAdicional
        '
        Me.OpcionFAdicional.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFAdicional.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFAdicional.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFAdicional.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFAdicional.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFAdicional.Location = New System.Drawing.Point(8, 96)
        Me.OpcionFAdicional.Name = "OpcionFAdicional"
        Me.OpcionFAdicional.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFAdicional.Size = New System.Drawing.Size(81, 17)
        Me.OpcionFAdicional.TabIndex = 8
        Me.OpcionFAdicional.TabStop = True
        Me.OpcionFAdicional.Text = "F&Adicional"
        '
        'OpcionFInvisible
        '
        Me.OpcionFInvisible.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFInvisible.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFInvisible.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFInvisible.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFInvisible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFInvisible.Location = New System.Drawing.Point(8, 144)
        Me.OpcionFInvisible.Name = "OpcionFInvisible"
        Me.OpcionFInvisible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFInvisible.Size = New System.Drawing.Size(81, 17)
        Me.OpcionFInvisible.TabIndex = 10
        Me.OpcionFInvisible.TabStop = True
        Me.OpcionFInvisible.Text = "F&Invisible"
        '
        'OpcionFDeduccion
        '
        Me.OpcionFDeduccion.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFDeduccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFDeduccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFDeduccion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFDeduccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFDeduccion.Location = New System.Drawing.Point(8, 120)
        Me.OpcionFDeduccion.Name = "OpcionFDeduccion"
        Me.OpcionFDeduccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFDeduccion.Size = New System.Drawing.Size(81, 17)
        Me.OpcionFDeduccion.TabIndex = 9
        Me.OpcionFDeduccion.TabStop = True
        Me.OpcionFDeduccion.Text = "F&Deductivo"
        '
        'TextoNombreFormula
        '
        Me.TextoNombreFormula.AcceptsReturn = True
        Me.TextoNombreFormula.AutoSize = False
        Me.TextoNombreFormula.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombreFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreFormula.Location = New System.Drawing.Point(120, 16)
        Me.TextoNombreFormula.MaxLength = 20
        Me.TextoNombreFormula.Name = "TextoNombreFormula"
        Me.TextoNombreFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreFormula.Size = New System.Drawing.Size(209, 19)
        Me.TextoNombreFormula.TabIndex = 0
        Me.TextoNombreFormula.Text = ""
        '
        'TextoExpresionFormula
        '
        Me.TextoExpresionFormula.AcceptsReturn = True
        Me.TextoExpresionFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoExpresionFormula.AutoSize = False
        Me.TextoExpresionFormula.BackColor = System.Drawing.SystemColors.Window
        Me.TextoExpresionFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoExpresionFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoExpresionFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoExpresionFormula.Location = New System.Drawing.Point(120, 80)
        Me.TextoExpresionFormula.MaxLength = 200
        Me.TextoExpresionFormula.Name = "TextoExpresionFormula"
        Me.TextoExpresionFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoExpresionFormula.Size = New System.Drawing.Size(457, 19)
        Me.TextoExpresionFormula.TabIndex = 3
        Me.TextoExpresionFormula.Text = ""
        '
        'TextoMultiFormula
        '
        Me.TextoMultiFormula.AcceptsReturn = True
        Me.TextoMultiFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoMultiFormula.AutoSize = False
        Me.TextoMultiFormula.BackColor = System.Drawing.SystemColors.Window
        Me.TextoMultiFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMultiFormula.Enabled = False
        Me.TextoMultiFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMultiFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMultiFormula.Location = New System.Drawing.Point(120, 48)
        Me.TextoMultiFormula.MaxLength = 200
        Me.TextoMultiFormula.Name = "TextoMultiFormula"
        Me.TextoMultiFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMultiFormula.Size = New System.Drawing.Size(457, 19)
        Me.TextoMultiFormula.TabIndex = 2
        Me.TextoMultiFormula.Text = ""
        '
        'CheckGeneralFormula
        '
        Me.CheckGeneralFormula.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckGeneralFormula.BackColor = System.Drawing.SystemColors.Control
        Me.CheckGeneralFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckGeneralFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckGeneralFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckGeneralFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckGeneralFormula.Location = New System.Drawing.Point(16, 304)
        Me.CheckGeneralFormula.Name = "CheckGeneralFormula"
        Me.CheckGeneralFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckGeneralFormula.Size = New System.Drawing.Size(80, 17)
        Me.CheckGeneralFormula.TabIndex = 15
        Me.CheckGeneralFormula.Text = "Automático"
        '
        'DisenoInsertar
        '
        Me.DisenoInsertar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoInsertar.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoInsertar.Controls.Add(Me.OpcionValor)
        Me.DisenoInsertar.Controls.Add(Me.OpcionMulti)
        Me.DisenoInsertar.Controls.Add(Me.ListaConcepto)
        Me.DisenoInsertar.Controls.Add(Me.ListaFuncion)
        Me.DisenoInsertar.Controls.Add(Me.EtiquetaConcepto)
        Me.DisenoInsertar.Controls.Add(Me.EtiquetaFuncion)
        Me.DisenoInsertar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoInsertar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoInsertar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoInsertar.Location = New System.Drawing.Point(112, 144)
        Me.DisenoInsertar.Name = "DisenoInsertar"
        Me.DisenoInsertar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoInsertar.Size = New System.Drawing.Size(465, 177)
        Me.DisenoInsertar.TabIndex = 20
        Me.DisenoInsertar.TabStop = False
        Me.DisenoInsertar.Text = "Insertar conceptos como variable y funciones en fórmula"
        '
        'OpcionValor
        '
        Me.OpcionValor.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionValor.Checked = True
        Me.OpcionValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionValor.Location = New System.Drawing.Point(16, 16)
        Me.OpcionValor.Name = "OpcionValor"
        Me.OpcionValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionValor.Size = New System.Drawing.Size(104, 17)
        Me.OpcionValor.TabIndex = 11
        Me.OpcionValor.TabStop = True
        Me.OpcionValor.Text = "Expresión Valor"
        '
        'OpcionMulti
        '
        Me.OpcionMulti.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionMulti.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionMulti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionMulti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionMulti.Location = New System.Drawing.Point(144, 16)
        Me.OpcionMulti.Name = "OpcionMulti"
        Me.OpcionMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionMulti.Size = New System.Drawing.Size(136, 17)
        Me.OpcionMulti.TabIndex = 12
        Me.OpcionMulti.TabStop = True
        Me.OpcionMulti.Text = "Expresión Multiplicador"
        '
        'ListaConcepto
        '
        Me.ListaConcepto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.ListaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaConcepto.ItemHeight = 14
        Me.ListaConcepto.Location = New System.Drawing.Point(8, 56)
        Me.ListaConcepto.Name = "ListaConcepto"
        Me.ListaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaConcepto.Size = New System.Drawing.Size(273, 102)
        Me.ListaConcepto.Sorted = True
        Me.ListaConcepto.TabIndex = 13
        '
        'ListaFuncion
        '
        Me.ListaFuncion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaFuncion.BackColor = System.Drawing.SystemColors.Window
        Me.ListaFuncion.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaFuncion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaFuncion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaFuncion.ItemHeight = 14
        Me.ListaFuncion.Items.AddRange(New Object() {"#MAYOR[   ]", "#MENOR[   ]", "#SI[  ;  ;  ]", "Antigüedad", "FechaActual", "Indemnizacion[   ]", "IndemnizacionSAC[   ]", "IndemnizacionVAC[   ]", "Integracion[   ]", "Preaviso[   ]", "ProporcionalSAC[   ]", "ProporcionalSACIn[   ]", "TotalAdicional", "TotalBruto", "TotalDeduccion", "TotalInvisible", "TotalNeto", "VACOrdinaria[   ]", "VACProporcional[   ]"})
        Me.ListaFuncion.Location = New System.Drawing.Point(304, 32)
        Me.ListaFuncion.Name = "ListaFuncion"
        Me.ListaFuncion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaFuncion.Size = New System.Drawing.Size(145, 130)
        Me.ListaFuncion.Sorted = True
        Me.ListaFuncion.TabIndex = 14
        '
        'EtiquetaConcepto
        '
        Me.EtiquetaConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConcepto.Location = New System.Drawing.Point(16, 40)
        Me.EtiquetaConcepto.Name = "EtiquetaConcepto"
        Me.EtiquetaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConcepto.Size = New System.Drawing.Size(65, 17)
        Me.EtiquetaConcepto.TabIndex = 22
        Me.EtiquetaConcepto.Text = "Conceptos :"
        '
        'EtiquetaFuncion
        '
        Me.EtiquetaFuncion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaFuncion.AutoSize = True
        Me.EtiquetaFuncion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFuncion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFuncion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFuncion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFuncion.Location = New System.Drawing.Point(312, 16)
        Me.EtiquetaFuncion.Name = "EtiquetaFuncion"
        Me.EtiquetaFuncion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFuncion.Size = New System.Drawing.Size(61, 16)
        Me.EtiquetaFuncion.TabIndex = 21
        Me.EtiquetaFuncion.Text = "Funciones :"
        '
        'TextoFormulaObservacion
        '
        Me.TextoFormulaObservacion.AcceptsReturn = True
        Me.TextoFormulaObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoFormulaObservacion.AutoSize = False
        Me.TextoFormulaObservacion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoFormulaObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoFormulaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoFormulaObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoFormulaObservacion.Location = New System.Drawing.Point(112, 336)
        Me.TextoFormulaObservacion.MaxLength = 50
        Me.TextoFormulaObservacion.Name = "TextoFormulaObservacion"
        Me.TextoFormulaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoFormulaObservacion.Size = New System.Drawing.Size(465, 19)
        Me.TextoFormulaObservacion.TabIndex = 17
        Me.TextoFormulaObservacion.Text = ""
        '
        'CheckAlternativo
        '
        Me.CheckAlternativo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckAlternativo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAlternativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAlternativo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckAlternativo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAlternativo.Location = New System.Drawing.Point(16, 280)
        Me.CheckAlternativo.Name = "CheckAlternativo"
        Me.CheckAlternativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAlternativo.Size = New System.Drawing.Size(80, 17)
        Me.CheckAlternativo.TabIndex = 16
        Me.CheckAlternativo.Text = "Alternativo"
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
        Me.BotonSalir.Location = New System.Drawing.Point(600, 136)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(89, 25)
        Me.BotonSalir.TabIndex = 19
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
        Me.BotonRegistrar.Location = New System.Drawing.Point(600, 56)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(89, 25)
        Me.BotonRegistrar.TabIndex = 18
        Me.BotonRegistrar.Text = "&Registrar"
        '
        'EtiquetaCategoria
        '
        Me.EtiquetaCategoria.AutoSize = True
        Me.EtiquetaCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCategoria.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCategoria.Enabled = False
        Me.EtiquetaCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCategoria.Location = New System.Drawing.Point(128, 112)
        Me.EtiquetaCategoria.Name = "EtiquetaCategoria"
        Me.EtiquetaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCategoria.Size = New System.Drawing.Size(58, 16)
        Me.EtiquetaCategoria.TabIndex = 29
        Me.EtiquetaCategoria.Text = "Categoría :"
        '
        'EtiquetaOrden
        '
        Me.EtiquetaOrden.AutoSize = True
        Me.EtiquetaOrden.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaOrden.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaOrden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaOrden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaOrden.Location = New System.Drawing.Point(360, 16)
        Me.EtiquetaOrden.Name = "EtiquetaOrden"
        Me.EtiquetaOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaOrden.Size = New System.Drawing.Size(87, 16)
        Me.EtiquetaOrden.TabIndex = 28
        Me.EtiquetaOrden.Text = "Nº de órden (R) :"
        '
        'EtiquetaNombreFormula
        '
        Me.EtiquetaNombreFormula.AutoSize = True
        Me.EtiquetaNombreFormula.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombreFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombreFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombreFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreFormula.Location = New System.Drawing.Point(16, 16)
        Me.EtiquetaNombreFormula.Name = "EtiquetaNombreFormula"
        Me.EtiquetaNombreFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreFormula.Size = New System.Drawing.Size(68, 16)
        Me.EtiquetaNombreFormula.TabIndex = 27
        Me.EtiquetaNombreFormula.Text = "Nombre (R) :"
        '
        'EtiquetaExpresionValorFormula
        '
        Me.EtiquetaExpresionValorFormula.AutoSize = True
        Me.EtiquetaExpresionValorFormula.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaExpresionValorFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaExpresionValorFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaExpresionValorFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaExpresionValorFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaExpresionValorFormula.Location = New System.Drawing.Point(16, 80)
        Me.EtiquetaExpresionValorFormula.Name = "EtiquetaExpresionValorFormula"
        Me.EtiquetaExpresionValorFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaExpresionValorFormula.Size = New System.Drawing.Size(104, 16)
        Me.EtiquetaExpresionValorFormula.TabIndex = 26
        Me.EtiquetaExpresionValorFormula.Text = "Expresión valor (R) :"
        '
        'EtiquetaMultiFormula
        '
        Me.EtiquetaMultiFormula.AutoSize = True
        Me.EtiquetaMultiFormula.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaMultiFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaMultiFormula.Enabled = False
        Me.EtiquetaMultiFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaMultiFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaMultiFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaMultiFormula.Location = New System.Drawing.Point(16, 48)
        Me.EtiquetaMultiFormula.Name = "EtiquetaMultiFormula"
        Me.EtiquetaMultiFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaMultiFormula.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaMultiFormula.TabIndex = 25
        Me.EtiquetaMultiFormula.Text = "Exp. multiplicador :"
        '
        'EtiquetaFormulaObservacion
        '
        Me.EtiquetaFormulaObservacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaFormulaObservacion.AutoSize = True
        Me.EtiquetaFormulaObservacion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormulaObservacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormulaObservacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormulaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormulaObservacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormulaObservacion.Location = New System.Drawing.Point(24, 336)
        Me.EtiquetaFormulaObservacion.Name = "EtiquetaFormulaObservacion"
        Me.EtiquetaFormulaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormulaObservacion.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaFormulaObservacion.TabIndex = 24
        Me.EtiquetaFormulaObservacion.Text = "Observaciones :"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(632, 96)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 31
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(632, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 32
        Me.Image1.TabStop = False
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(584, 272)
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
        'NConcepto
        '
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(704, 370)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.CombinadaCategoriaHorario)
        Me.Controls.Add(Me.TextoOrden)
        Me.Controls.Add(Me.TextoNombreFormula)
        Me.Controls.Add(Me.TextoExpresionFormula)
        Me.Controls.Add(Me.TextoMultiFormula)
        Me.Controls.Add(Me.TextoFormulaObservacion)
        Me.Controls.Add(Me.EtiquetaCategoria)
        Me.Controls.Add(Me.EtiquetaOrden)
        Me.Controls.Add(Me.EtiquetaNombreFormula)
        Me.Controls.Add(Me.EtiquetaExpresionValorFormula)
        Me.Controls.Add(Me.EtiquetaMultiFormula)
        Me.Controls.Add(Me.EtiquetaFormulaObservacion)
        Me.Controls.Add(Me.DiseñoTipo)
        Me.Controls.Add(Me.CheckGeneralFormula)
        Me.Controls.Add(Me.DisenoInsertar)
        Me.Controls.Add(Me.CheckAlternativo)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "NConcepto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Nuevo concepto"
        Me.DiseñoTipo.ResumeLayout(False)
        Me.DisenoInsertar.ResumeLayout(False)
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
