Option Strict Off
Option Explicit On

Imports PrintDoc = System.Drawing.Printing.PrintDocument
Partial Friend Class CConcepto
#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CConcepto))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonListado = New System.Windows.Forms.Button
        Me.CombinadaConcepto = New System.Windows.Forms.ComboBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.DisenoAtributos = New System.Windows.Forms.GroupBox
        Me.CheckGeneralFormula = New System.Windows.Forms.CheckBox
        Me.CheckAlternativo = New System.Windows.Forms.CheckBox
        Me.EtiquetaTituloAtributo = New System.Windows.Forms.Label
        Me.TextoCategoriaHorario = New System.Windows.Forms.TextBox
        Me.TextoFormulaObservacion = New System.Windows.Forms.TextBox
        Me.TextoMultiFormula = New System.Windows.Forms.TextBox
        Me.TextoExpresionFormula = New System.Windows.Forms.TextBox
        Me.TextoNombreFormula = New System.Windows.Forms.TextBox
        Me.DiseñoTipo = New System.Windows.Forms.GroupBox
        Me.OpcionFDeduccion = New System.Windows.Forms.RadioButton
        Me.OpcionFInvisible = New System.Windows.Forms.RadioButton
        Me.OpcionFAdicional = New System.Windows.Forms.RadioButton
        Me.OpcionFMHorario = New System.Windows.Forms.RadioButton
        Me.OpcionFFijo = New System.Windows.Forms.RadioButton
        Me.OpcionFHorario = New System.Windows.Forms.RadioButton
        Me.EtiquetaTituloConcepto = New System.Windows.Forms.Label
        Me.TextoOrden = New System.Windows.Forms.TextBox
        Me.EtiquetaFormulaObservacion = New System.Windows.Forms.Label
        Me.EtiquetaMultiFormula = New System.Windows.Forms.Label
        Me.EtiquetaExpresionValorFormula = New System.Windows.Forms.Label
        Me.EtiquetaNombreFormula = New System.Windows.Forms.Label
        Me.EtiquetaOrden = New System.Windows.Forms.Label
        Me.EtiquetaCategoria = New System.Windows.Forms.Label
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.EtiquetaNombre = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.PrintDocumento = New PrintDoc
        Me.BotonCImpresion = New System.Windows.Forms.Button
        Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
        Me.Frame1.SuspendLayout()
        Me.DisenoAtributos.SuspendLayout()
        Me.DiseñoTipo.SuspendLayout()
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
        Me.BotonListado.Location = New System.Drawing.Point(600, 72)
        Me.BotonListado.Name = "BotonListado"
        Me.BotonListado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonListado.Size = New System.Drawing.Size(89, 25)
        Me.BotonListado.TabIndex = 24
        Me.BotonListado.Text = "&Listados"
        '
        'CombinadaConcepto
        '
        Me.CombinadaConcepto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CombinadaConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaConcepto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaConcepto.Location = New System.Drawing.Point(144, 13)
        Me.CombinadaConcepto.Name = "CombinadaConcepto"
        Me.CombinadaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaConcepto.Size = New System.Drawing.Size(361, 22)
        Me.CombinadaConcepto.Sorted = True
        Me.CombinadaConcepto.TabIndex = 0
        '
        'Frame1
        '
        Me.Frame1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.DisenoAtributos)
        Me.Frame1.Controls.Add(Me.TextoCategoriaHorario)
        Me.Frame1.Controls.Add(Me.TextoFormulaObservacion)
        Me.Frame1.Controls.Add(Me.TextoMultiFormula)
        Me.Frame1.Controls.Add(Me.TextoExpresionFormula)
        Me.Frame1.Controls.Add(Me.TextoNombreFormula)
        Me.Frame1.Controls.Add(Me.DiseñoTipo)
        Me.Frame1.Controls.Add(Me.TextoOrden)
        Me.Frame1.Controls.Add(Me.EtiquetaFormulaObservacion)
        Me.Frame1.Controls.Add(Me.EtiquetaMultiFormula)
        Me.Frame1.Controls.Add(Me.EtiquetaExpresionValorFormula)
        Me.Frame1.Controls.Add(Me.EtiquetaNombreFormula)
        Me.Frame1.Controls.Add(Me.EtiquetaOrden)
        Me.Frame1.Controls.Add(Me.EtiquetaCategoria)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(577, 297)
        Me.Frame1.TabIndex = 13
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Concepto seleccionado"
        '
        'DisenoAtributos
        '
        Me.DisenoAtributos.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoAtributos.Controls.Add(Me.CheckGeneralFormula)
        Me.DisenoAtributos.Controls.Add(Me.CheckAlternativo)
        Me.DisenoAtributos.Controls.Add(Me.EtiquetaTituloAtributo)
        Me.DisenoAtributos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoAtributos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoAtributos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoAtributos.Location = New System.Drawing.Point(192, 152)
        Me.DisenoAtributos.Name = "DisenoAtributos"
        Me.DisenoAtributos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoAtributos.Size = New System.Drawing.Size(113, 97)
        Me.DisenoAtributos.TabIndex = 26
        Me.DisenoAtributos.TabStop = False
        '
        'CheckGeneralFormula
        '
        Me.CheckGeneralFormula.AutoCheck = False
        Me.CheckGeneralFormula.BackColor = System.Drawing.SystemColors.Control
        Me.CheckGeneralFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckGeneralFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckGeneralFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckGeneralFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckGeneralFormula.Location = New System.Drawing.Point(16, 56)
        Me.CheckGeneralFormula.Name = "CheckGeneralFormula"
        Me.CheckGeneralFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckGeneralFormula.Size = New System.Drawing.Size(88, 17)
        Me.CheckGeneralFormula.TabIndex = 28
        Me.CheckGeneralFormula.Text = "Automático"
        '
        'CheckAlternativo
        '
        Me.CheckAlternativo.AutoCheck = False
        Me.CheckAlternativo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAlternativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAlternativo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckAlternativo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAlternativo.Location = New System.Drawing.Point(16, 24)
        Me.CheckAlternativo.Name = "CheckAlternativo"
        Me.CheckAlternativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAlternativo.Size = New System.Drawing.Size(88, 17)
        Me.CheckAlternativo.TabIndex = 27
        Me.CheckAlternativo.Text = "Alternativo"
        '
        'EtiquetaTituloAtributo
        '
        Me.EtiquetaTituloAtributo.AutoSize = True
        Me.EtiquetaTituloAtributo.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetaTituloAtributo.Location = New System.Drawing.Point(8, 0)
        Me.EtiquetaTituloAtributo.Name = "EtiquetaTituloAtributo"
        Me.EtiquetaTituloAtributo.Size = New System.Drawing.Size(42, 16)
        Me.EtiquetaTituloAtributo.TabIndex = 27
        Me.EtiquetaTituloAtributo.Text = "Atributo"
        '
        'TextoCategoriaHorario
        '
        Me.TextoCategoriaHorario.AcceptsReturn = True
        Me.TextoCategoriaHorario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoCategoriaHorario.AutoSize = False
        Me.TextoCategoriaHorario.BackColor = System.Drawing.SystemColors.Control
        Me.TextoCategoriaHorario.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCategoriaHorario.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCategoriaHorario.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCategoriaHorario.Location = New System.Drawing.Point(192, 128)
        Me.TextoCategoriaHorario.MaxLength = 0
        Me.TextoCategoriaHorario.Name = "TextoCategoriaHorario"
        Me.TextoCategoriaHorario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCategoriaHorario.Size = New System.Drawing.Size(377, 19)
        Me.TextoCategoriaHorario.TabIndex = 23
        Me.TextoCategoriaHorario.Text = ""
        '
        'TextoFormulaObservacion
        '
        Me.TextoFormulaObservacion.AcceptsReturn = True
        Me.TextoFormulaObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoFormulaObservacion.AutoSize = False
        Me.TextoFormulaObservacion.BackColor = System.Drawing.SystemColors.Control
        Me.TextoFormulaObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoFormulaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoFormulaObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoFormulaObservacion.Location = New System.Drawing.Point(208, 256)
        Me.TextoFormulaObservacion.MaxLength = 50
        Me.TextoFormulaObservacion.Name = "TextoFormulaObservacion"
        Me.TextoFormulaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoFormulaObservacion.Size = New System.Drawing.Size(361, 19)
        Me.TextoFormulaObservacion.TabIndex = 11
        Me.TextoFormulaObservacion.Text = ""
        '
        'TextoMultiFormula
        '
        Me.TextoMultiFormula.AcceptsReturn = True
        Me.TextoMultiFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoMultiFormula.AutoSize = False
        Me.TextoMultiFormula.BackColor = System.Drawing.SystemColors.Control
        Me.TextoMultiFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMultiFormula.Enabled = False
        Me.TextoMultiFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMultiFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMultiFormula.Location = New System.Drawing.Point(112, 56)
        Me.TextoMultiFormula.MaxLength = 200
        Me.TextoMultiFormula.Name = "TextoMultiFormula"
        Me.TextoMultiFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMultiFormula.Size = New System.Drawing.Size(457, 19)
        Me.TextoMultiFormula.TabIndex = 3
        Me.TextoMultiFormula.Text = ""
        '
        'TextoExpresionFormula
        '
        Me.TextoExpresionFormula.AcceptsReturn = True
        Me.TextoExpresionFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoExpresionFormula.AutoSize = False
        Me.TextoExpresionFormula.BackColor = System.Drawing.SystemColors.Control
        Me.TextoExpresionFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoExpresionFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoExpresionFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoExpresionFormula.Location = New System.Drawing.Point(112, 88)
        Me.TextoExpresionFormula.MaxLength = 200
        Me.TextoExpresionFormula.Name = "TextoExpresionFormula"
        Me.TextoExpresionFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoExpresionFormula.Size = New System.Drawing.Size(457, 19)
        Me.TextoExpresionFormula.TabIndex = 4
        Me.TextoExpresionFormula.Text = ""
        '
        'TextoNombreFormula
        '
        Me.TextoNombreFormula.AcceptsReturn = True
        Me.TextoNombreFormula.AutoSize = False
        Me.TextoNombreFormula.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNombreFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreFormula.Location = New System.Drawing.Point(112, 24)
        Me.TextoNombreFormula.MaxLength = 20
        Me.TextoNombreFormula.Name = "TextoNombreFormula"
        Me.TextoNombreFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreFormula.Size = New System.Drawing.Size(209, 19)
        Me.TextoNombreFormula.TabIndex = 1
        Me.TextoNombreFormula.Text = ""
        '
        'DiseñoTipo
        '
        Me.DiseñoTipo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoTipo.Controls.Add(Me.OpcionFDeduccion)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFInvisible)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFAdicional)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFMHorario)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFFijo)
        Me.DiseñoTipo.Controls.Add(Me.OpcionFHorario)
        Me.DiseñoTipo.Controls.Add(Me.EtiquetaTituloConcepto)
        Me.DiseñoTipo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoTipo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoTipo.Location = New System.Drawing.Point(8, 112)
        Me.DiseñoTipo.Name = "DiseñoTipo"
        Me.DiseñoTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoTipo.Size = New System.Drawing.Size(105, 169)
        Me.DiseñoTipo.TabIndex = 14
        Me.DiseñoTipo.TabStop = False
        '
        'OpcionFDeduccion
        '
        Me.OpcionFDeduccion.AutoCheck = False
        Me.OpcionFDeduccion.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFDeduccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFDeduccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFDeduccion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFDeduccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFDeduccion.Location = New System.Drawing.Point(8, 120)
        Me.OpcionFDeduccion.Name = "OpcionFDeduccion"
        Me.OpcionFDeduccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFDeduccion.Size = New System.Drawing.Size(89, 17)
        Me.OpcionFDeduccion.TabIndex = 9
        Me.OpcionFDeduccion.TabStop = True
        Me.OpcionFDeduccion.Text = "F&Deductivo"
        '
        'OpcionFInvisible
        '
        Me.OpcionFInvisible.AutoCheck = False
        Me.OpcionFInvisible.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFInvisible.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFInvisible.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFInvisible.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFInvisible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFInvisible.Location = New System.Drawing.Point(8, 144)
        Me.OpcionFInvisible.Name = "OpcionFInvisible"
        Me.OpcionFInvisible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFInvisible.Size = New System.Drawing.Size(89, 17)
        Me.OpcionFInvisible.TabIndex = 10
        Me.OpcionFInvisible.TabStop = True
        Me.OpcionFInvisible.Text = "F&Invisible"
        '
        'OpcionFAdicional
        '
        Me.OpcionFAdicional.AutoCheck = False
        Me.OpcionFAdicional.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFAdicional.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFAdicional.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFAdicional.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFAdicional.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFAdicional.Location = New System.Drawing.Point(8, 96)
        Me.OpcionFAdicional.Name = "OpcionFAdicional"
        Me.OpcionFAdicional.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFAdicional.Size = New System.Drawing.Size(89, 17)
        Me.OpcionFAdicional.TabIndex = 8
        Me.OpcionFAdicional.TabStop = True
        Me.OpcionFAdicional.Text = "F&Adicional"
        '
        'OpcionFMHorario
        '
        Me.OpcionFMHorario.AutoCheck = False
        Me.OpcionFMHorario.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFMHorario.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFMHorario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFMHorario.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFMHorario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFMHorario.Location = New System.Drawing.Point(8, 72)
        Me.OpcionFMHorario.Name = "OpcionFMHorario"
        Me.OpcionFMHorario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFMHorario.Size = New System.Drawing.Size(89, 17)
        Me.OpcionFMHorario.TabIndex = 7
        Me.OpcionFMHorario.TabStop = True
        Me.OpcionFMHorario.Text = "F&MHorario"
        '
        'OpcionFFijo
        '
        Me.OpcionFFijo.AutoCheck = False
        Me.OpcionFFijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFFijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFFijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFFijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFFijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFFijo.Location = New System.Drawing.Point(8, 24)
        Me.OpcionFFijo.Name = "OpcionFFijo"
        Me.OpcionFFijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFFijo.Size = New System.Drawing.Size(89, 13)
        Me.OpcionFFijo.TabIndex = 5
        Me.OpcionFFijo.TabStop = True
        Me.OpcionFFijo.Text = "F&Fijo"
        '
        'OpcionFHorario
        '
        Me.OpcionFHorario.AutoCheck = False
        Me.OpcionFHorario.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionFHorario.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionFHorario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionFHorario.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionFHorario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionFHorario.Location = New System.Drawing.Point(8, 48)
        Me.OpcionFHorario.Name = "OpcionFHorario"
        Me.OpcionFHorario.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionFHorario.Size = New System.Drawing.Size(89, 17)
        Me.OpcionFHorario.TabIndex = 6
        Me.OpcionFHorario.TabStop = True
        Me.OpcionFHorario.Text = "&Horario"
        '
        'EtiquetaTituloConcepto
        '
        Me.EtiquetaTituloConcepto.AutoSize = True
        Me.EtiquetaTituloConcepto.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetaTituloConcepto.Location = New System.Drawing.Point(5, 0)
        Me.EtiquetaTituloConcepto.Name = "EtiquetaTituloConcepto"
        Me.EtiquetaTituloConcepto.Size = New System.Drawing.Size(88, 16)
        Me.EtiquetaTituloConcepto.TabIndex = 27
        Me.EtiquetaTituloConcepto.Text = "Tipo de concepto"
        '
        'TextoOrden
        '
        Me.TextoOrden.AcceptsReturn = True
        Me.TextoOrden.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoOrden.AutoSize = False
        Me.TextoOrden.BackColor = System.Drawing.SystemColors.Control
        Me.TextoOrden.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoOrden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoOrden.Location = New System.Drawing.Point(448, 24)
        Me.TextoOrden.MaxLength = 0
        Me.TextoOrden.Name = "TextoOrden"
        Me.TextoOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrden.Size = New System.Drawing.Size(121, 19)
        Me.TextoOrden.TabIndex = 2
        Me.TextoOrden.Text = ""
        '
        'EtiquetaFormulaObservacion
        '
        Me.EtiquetaFormulaObservacion.AutoSize = True
        Me.EtiquetaFormulaObservacion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormulaObservacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormulaObservacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormulaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormulaObservacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormulaObservacion.Location = New System.Drawing.Point(120, 256)
        Me.EtiquetaFormulaObservacion.Name = "EtiquetaFormulaObservacion"
        Me.EtiquetaFormulaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormulaObservacion.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaFormulaObservacion.TabIndex = 20
        Me.EtiquetaFormulaObservacion.Text = "Observaciones :"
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
        Me.EtiquetaMultiFormula.Location = New System.Drawing.Point(8, 56)
        Me.EtiquetaMultiFormula.Name = "EtiquetaMultiFormula"
        Me.EtiquetaMultiFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaMultiFormula.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaMultiFormula.TabIndex = 19
        Me.EtiquetaMultiFormula.Text = "Exp. multiplicador :"
        '
        'EtiquetaExpresionValorFormula
        '
        Me.EtiquetaExpresionValorFormula.AutoSize = True
        Me.EtiquetaExpresionValorFormula.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaExpresionValorFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaExpresionValorFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaExpresionValorFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaExpresionValorFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaExpresionValorFormula.Location = New System.Drawing.Point(8, 88)
        Me.EtiquetaExpresionValorFormula.Name = "EtiquetaExpresionValorFormula"
        Me.EtiquetaExpresionValorFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaExpresionValorFormula.Size = New System.Drawing.Size(104, 16)
        Me.EtiquetaExpresionValorFormula.TabIndex = 18
        Me.EtiquetaExpresionValorFormula.Text = "Expresión valor (R) :"
        '
        'EtiquetaNombreFormula
        '
        Me.EtiquetaNombreFormula.AutoSize = True
        Me.EtiquetaNombreFormula.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombreFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombreFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombreFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreFormula.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaNombreFormula.Name = "EtiquetaNombreFormula"
        Me.EtiquetaNombreFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreFormula.Size = New System.Drawing.Size(68, 16)
        Me.EtiquetaNombreFormula.TabIndex = 17
        Me.EtiquetaNombreFormula.Text = "Nombre (R) :"
        '
        'EtiquetaOrden
        '
        Me.EtiquetaOrden.AutoSize = True
        Me.EtiquetaOrden.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaOrden.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaOrden.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaOrden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaOrden.Location = New System.Drawing.Point(352, 24)
        Me.EtiquetaOrden.Name = "EtiquetaOrden"
        Me.EtiquetaOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaOrden.Size = New System.Drawing.Size(87, 16)
        Me.EtiquetaOrden.TabIndex = 16
        Me.EtiquetaOrden.Text = "Nº de órden (R) :"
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
        Me.EtiquetaCategoria.Location = New System.Drawing.Point(128, 128)
        Me.EtiquetaCategoria.Name = "EtiquetaCategoria"
        Me.EtiquetaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCategoria.Size = New System.Drawing.Size(58, 16)
        Me.EtiquetaCategoria.TabIndex = 15
        Me.EtiquetaCategoria.Text = "Categoría :"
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
        Me.BotonSalir.Location = New System.Drawing.Point(600, 168)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(89, 25)
        Me.BotonSalir.TabIndex = 12
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(632, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 26
        Me.Image1.TabStop = False
        '
        'EtiquetaNombre
        '
        Me.EtiquetaNombre.AutoSize = True
        Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombre.Location = New System.Drawing.Point(24, 16)
        Me.EtiquetaNombre.Name = "EtiquetaNombre"
        Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombre.Size = New System.Drawing.Size(115, 16)
        Me.EtiquetaNombre.TabIndex = 21
        Me.EtiquetaNombre.Text = "Nombre del concepto :"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(632, 128)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 27
        Me.Image2.TabStop = False
        '
        'BotonCImpresion
        '
        Me.BotonCImpresion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCImpresion.Location = New System.Drawing.Point(600, 56)
        Me.BotonCImpresion.Name = "BotonCImpresion"
        Me.BotonCImpresion.Size = New System.Drawing.Size(89, 16)
        Me.BotonCImpresion.TabIndex = 56
        Me.BotonCImpresion.Text = "Config. Imp."
        '
        'CheckPrevisualizar
        '
        Me.CheckPrevisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizar.Location = New System.Drawing.Point(608, 96)
        Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
        Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizar.TabIndex = 162
        Me.CheckPrevisualizar.Text = "&Previsualizar"
        '
        'CConcepto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(704, 359)
        Me.Controls.Add(Me.CheckPrevisualizar)
        Me.Controls.Add(Me.BotonCImpresion)
        Me.Controls.Add(Me.BotonListado)
        Me.Controls.Add(Me.CombinadaConcepto)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.EtiquetaNombre)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "CConcepto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Consultar concepto"
        Me.Frame1.ResumeLayout(False)
        Me.DisenoAtributos.ResumeLayout(False)
        Me.DiseñoTipo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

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
    Public WithEvents CombinadaConcepto As System.Windows.Forms.ComboBox
    Public WithEvents CheckGeneralFormula As System.Windows.Forms.CheckBox
    Public WithEvents CheckAlternativo As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDocumento As PrintDoc
    Public WithEvents DisenoAtributos As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetaCategoria As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents TextoCategoriaHorario As System.Windows.Forms.TextBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
    Public WithEvents TextoMultiFormula As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Friend WithEvents EtiquetaTituloAtributo As System.Windows.Forms.Label
    Public WithEvents TextoExpresionFormula As System.Windows.Forms.TextBox
    Friend WithEvents EtiquetaTituloConcepto As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents EtiquetaOrden As System.Windows.Forms.Label
    Public WithEvents TextoNombreFormula As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNombreFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaExpresionValorFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaMultiFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormulaObservacion As System.Windows.Forms.Label
    Public WithEvents TextoFormulaObservacion As System.Windows.Forms.TextBox
    Public WithEvents OpcionFDeduccion As System.Windows.Forms.RadioButton
    Public WithEvents TextoOrden As System.Windows.Forms.TextBox
    Public WithEvents DiseñoTipo As System.Windows.Forms.GroupBox
    Public WithEvents OpcionFHorario As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFInvisible As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFAdicional As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFFijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFMHorario As System.Windows.Forms.RadioButton
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
End Class
