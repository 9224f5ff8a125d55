Partial Class MConcepto
#Region "Código generado por el Diseñador de Windows Forms "
    Inherits System.Windows.Forms.Form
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
    'ADVERTENCIA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MConcepto))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CombinadaConcepto = New System.Windows.Forms.ComboBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.EtiquetaTituloVariable = New System.Windows.Forms.Label()
        Me.TextoCategoria = New System.Windows.Forms.TextBox()
        Me.CheckAlternativo = New System.Windows.Forms.CheckBox()
        Me.TextoFormulaObservacion = New System.Windows.Forms.TextBox()
        Me.DisenoInsertar = New System.Windows.Forms.GroupBox()
        Me.ListaFuncion = New System.Windows.Forms.ListBox()
        Me.ListaConcepto = New System.Windows.Forms.ListBox()
        Me.OpcionMulti = New System.Windows.Forms.RadioButton()
        Me.OpcionValor = New System.Windows.Forms.RadioButton()
        Me.EtiquetaFuncion = New System.Windows.Forms.Label()
        Me.EtiquetaConcepto = New System.Windows.Forms.Label()
        Me.CheckGeneralFormula = New System.Windows.Forms.CheckBox()
        Me.TextoMultiFormula = New System.Windows.Forms.TextBox()
        Me.TextoExpresionFormula = New System.Windows.Forms.TextBox()
        Me.TextoNombreFormula = New System.Windows.Forms.TextBox()
        Me.DiseñoTipo = New System.Windows.Forms.GroupBox()
        Me.OpcionFDeduccion = New System.Windows.Forms.RadioButton()
        Me.OpcionFInvisible = New System.Windows.Forms.RadioButton()
        Me.OpcionFAdicional = New System.Windows.Forms.RadioButton()
        Me.OpcionFMHorario = New System.Windows.Forms.RadioButton()
        Me.OpcionFFijo = New System.Windows.Forms.RadioButton()
        Me.OpcionFHorario = New System.Windows.Forms.RadioButton()
        Me.EtiquetaTituloConcepto = New System.Windows.Forms.Label()
        Me.TextoOrden = New System.Windows.Forms.TextBox()
        Me.EtiquetaFormulaObservacion = New System.Windows.Forms.Label()
        Me.EtiquetaMultiFormula = New System.Windows.Forms.Label()
        Me.EtiquetaExpresionValorFormula = New System.Windows.Forms.Label()
        Me.EtiquetaNombreFormula = New System.Windows.Forms.Label()
        Me.EtiquetaOrden = New System.Windows.Forms.Label()
        Me.EtiquetaCategoria = New System.Windows.Forms.Label()
        Me.BotonEliminar = New System.Windows.Forms.Button()
        Me.BotonSalir = New System.Windows.Forms.Button()
        Me.BotonRegistrar = New System.Windows.Forms.Button()
        Me.EtiquetaNombre = New System.Windows.Forms.Label()
        Me.Image7 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.DisenoComentario = New System.Windows.Forms.GroupBox()
        Me.EtiquetaComentario = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        Me.DisenoInsertar.SuspendLayout()
        Me.DiseñoTipo.SuspendLayout()
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Frame1.Controls.Add(Me.EtiquetaTituloVariable)
        Me.Frame1.Controls.Add(Me.TextoCategoria)
        Me.Frame1.Controls.Add(Me.CheckAlternativo)
        Me.Frame1.Controls.Add(Me.TextoFormulaObservacion)
        Me.Frame1.Controls.Add(Me.DisenoInsertar)
        Me.Frame1.Controls.Add(Me.CheckGeneralFormula)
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
        Me.Frame1.Size = New System.Drawing.Size(593, 377)
        Me.Frame1.TabIndex = 21
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Concepto seleccionado"
        '
        'EtiquetaTituloVariable
        '
        Me.EtiquetaTituloVariable.AutoSize = True
        Me.EtiquetaTituloVariable.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetaTituloVariable.Location = New System.Drawing.Point(128, 152)
        Me.EtiquetaTituloVariable.Name = "EtiquetaTituloVariable"
        Me.EtiquetaTituloVariable.Size = New System.Drawing.Size(279, 16)
        Me.EtiquetaTituloVariable.TabIndex = 37
        Me.EtiquetaTituloVariable.Text = "Insertar conceptos como variable y funciones en fórmula"
        '
        'TextoCategoria
        '
        Me.TextoCategoria.AcceptsReturn = True
        Me.TextoCategoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoCategoria.AutoSize = False
        Me.TextoCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.TextoCategoria.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCategoria.Enabled = False
        Me.TextoCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCategoria.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCategoria.Location = New System.Drawing.Point(192, 120)
        Me.TextoCategoria.MaxLength = 0
        Me.TextoCategoria.Name = "TextoCategoria"
        Me.TextoCategoria.ReadOnly = True
        Me.TextoCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCategoria.Size = New System.Drawing.Size(385, 19)
        Me.TextoCategoria.TabIndex = 36
        Me.TextoCategoria.Text = ""
        '
        'CheckAlternativo
        '
        Me.CheckAlternativo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAlternativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAlternativo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckAlternativo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAlternativo.Location = New System.Drawing.Point(16, 288)
        Me.CheckAlternativo.Name = "CheckAlternativo"
        Me.CheckAlternativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAlternativo.Size = New System.Drawing.Size(80, 17)
        Me.CheckAlternativo.TabIndex = 16
        Me.CheckAlternativo.Text = "Alternativo"
        '
        'TextoFormulaObservacion
        '
        Me.TextoFormulaObservacion.AcceptsReturn = True
        Me.TextoFormulaObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoFormulaObservacion.AutoSize = False
        Me.TextoFormulaObservacion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoFormulaObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoFormulaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoFormulaObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoFormulaObservacion.Location = New System.Drawing.Point(104, 344)
        Me.TextoFormulaObservacion.MaxLength = 50
        Me.TextoFormulaObservacion.Name = "TextoFormulaObservacion"
        Me.TextoFormulaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoFormulaObservacion.Size = New System.Drawing.Size(465, 19)
        Me.TextoFormulaObservacion.TabIndex = 17
        Me.TextoFormulaObservacion.Text = ""
        '
        'DisenoInsertar
        '
        Me.DisenoInsertar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoInsertar.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoInsertar.Controls.Add(Me.ListaFuncion)
        Me.DisenoInsertar.Controls.Add(Me.ListaConcepto)
        Me.DisenoInsertar.Controls.Add(Me.OpcionMulti)
        Me.DisenoInsertar.Controls.Add(Me.OpcionValor)
        Me.DisenoInsertar.Controls.Add(Me.EtiquetaFuncion)
        Me.DisenoInsertar.Controls.Add(Me.EtiquetaConcepto)
        Me.DisenoInsertar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoInsertar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoInsertar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoInsertar.Location = New System.Drawing.Point(112, 152)
        Me.DisenoInsertar.Name = "DisenoInsertar"
        Me.DisenoInsertar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoInsertar.Size = New System.Drawing.Size(465, 177)
        Me.DisenoInsertar.TabIndex = 23
        Me.DisenoInsertar.TabStop = False
        '
        'ListaFuncion
        '
        Me.ListaFuncion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        'ListaConcepto
        '
        Me.ListaConcepto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.ListaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaConcepto.ItemHeight = 14
        Me.ListaConcepto.Location = New System.Drawing.Point(8, 64)
        Me.ListaConcepto.Name = "ListaConcepto"
        Me.ListaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaConcepto.Size = New System.Drawing.Size(273, 102)
        Me.ListaConcepto.Sorted = True
        Me.ListaConcepto.TabIndex = 13
        '
        'OpcionMulti
        '
        Me.OpcionMulti.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionMulti.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionMulti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionMulti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionMulti.Location = New System.Drawing.Point(136, 24)
        Me.OpcionMulti.Name = "OpcionMulti"
        Me.OpcionMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionMulti.Size = New System.Drawing.Size(136, 17)
        Me.OpcionMulti.TabIndex = 12
        Me.OpcionMulti.TabStop = True
        Me.OpcionMulti.Text = "Expresión Multiplicador"
        '
        'OpcionValor
        '
        Me.OpcionValor.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionValor.Checked = True
        Me.OpcionValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionValor.Location = New System.Drawing.Point(16, 24)
        Me.OpcionValor.Name = "OpcionValor"
        Me.OpcionValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionValor.Size = New System.Drawing.Size(104, 17)
        Me.OpcionValor.TabIndex = 11
        Me.OpcionValor.TabStop = True
        Me.OpcionValor.Text = "Expresión Valor"
        '
        'EtiquetaFuncion
        '
        Me.EtiquetaFuncion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaFuncion.AutoSize = True
        Me.EtiquetaFuncion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFuncion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFuncion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFuncion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFuncion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFuncion.Location = New System.Drawing.Point(312, 16)
        Me.EtiquetaFuncion.Name = "EtiquetaFuncion"
        Me.EtiquetaFuncion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFuncion.Size = New System.Drawing.Size(110, 16)
        Me.EtiquetaFuncion.TabIndex = 25
        Me.EtiquetaFuncion.Text = "Funciones a insertar :"
        '
        'EtiquetaConcepto
        '
        Me.EtiquetaConcepto.AutoSize = True
        Me.EtiquetaConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConcepto.Location = New System.Drawing.Point(16, 48)
        Me.EtiquetaConcepto.Name = "EtiquetaConcepto"
        Me.EtiquetaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConcepto.Size = New System.Drawing.Size(112, 16)
        Me.EtiquetaConcepto.TabIndex = 24
        Me.EtiquetaConcepto.Text = "Conceptos a insertar :"
        '
        'CheckGeneralFormula
        '
        Me.CheckGeneralFormula.BackColor = System.Drawing.SystemColors.Control
        Me.CheckGeneralFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckGeneralFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckGeneralFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckGeneralFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckGeneralFormula.Location = New System.Drawing.Point(16, 312)
        Me.CheckGeneralFormula.Name = "CheckGeneralFormula"
        Me.CheckGeneralFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckGeneralFormula.Size = New System.Drawing.Size(80, 17)
        Me.CheckGeneralFormula.TabIndex = 15
        Me.CheckGeneralFormula.Text = "Automático"
        '
        'TextoMultiFormula
        '
        Me.TextoMultiFormula.AcceptsReturn = True
        Me.TextoMultiFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoMultiFormula.AutoSize = False
        Me.TextoMultiFormula.BackColor = System.Drawing.SystemColors.Window
        Me.TextoMultiFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMultiFormula.Enabled = False
        Me.TextoMultiFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMultiFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMultiFormula.Location = New System.Drawing.Point(112, 56)
        Me.TextoMultiFormula.MaxLength = 200
        Me.TextoMultiFormula.Name = "TextoMultiFormula"
        Me.TextoMultiFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMultiFormula.Size = New System.Drawing.Size(465, 19)
        Me.TextoMultiFormula.TabIndex = 3
        Me.TextoMultiFormula.Text = ""
        '
        'TextoExpresionFormula
        '
        Me.TextoExpresionFormula.AcceptsReturn = True
        Me.TextoExpresionFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoExpresionFormula.AutoSize = False
        Me.TextoExpresionFormula.BackColor = System.Drawing.SystemColors.Window
        Me.TextoExpresionFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoExpresionFormula.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoExpresionFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoExpresionFormula.Location = New System.Drawing.Point(112, 88)
        Me.TextoExpresionFormula.MaxLength = 200
        Me.TextoExpresionFormula.Name = "TextoExpresionFormula"
        Me.TextoExpresionFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoExpresionFormula.Size = New System.Drawing.Size(465, 19)
        Me.TextoExpresionFormula.TabIndex = 4
        Me.TextoExpresionFormula.Text = ""
        '
        'TextoNombreFormula
        '
        Me.TextoNombreFormula.AcceptsReturn = True
        Me.TextoNombreFormula.AutoSize = False
        Me.TextoNombreFormula.BackColor = System.Drawing.SystemColors.Window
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
        Me.DiseñoTipo.Size = New System.Drawing.Size(97, 169)
        Me.DiseñoTipo.TabIndex = 22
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
        Me.OpcionFDeduccion.Size = New System.Drawing.Size(81, 17)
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
        Me.OpcionFInvisible.Size = New System.Drawing.Size(81, 17)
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
        Me.OpcionFAdicional.Size = New System.Drawing.Size(81, 17)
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
        Me.OpcionFMHorario.Size = New System.Drawing.Size(81, 17)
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
        Me.OpcionFFijo.Size = New System.Drawing.Size(81, 13)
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
        Me.OpcionFHorario.Size = New System.Drawing.Size(81, 17)
        Me.OpcionFHorario.TabIndex = 6
        Me.OpcionFHorario.TabStop = True
        Me.OpcionFHorario.Text = "F&Horario"
        '
        'EtiquetaTituloConcepto
        '
        Me.EtiquetaTituloConcepto.AutoSize = True
        Me.EtiquetaTituloConcepto.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetaTituloConcepto.Location = New System.Drawing.Point(5, 0)
        Me.EtiquetaTituloConcepto.Name = "EtiquetaTituloConcepto"
        Me.EtiquetaTituloConcepto.Size = New System.Drawing.Size(88, 16)
        Me.EtiquetaTituloConcepto.TabIndex = 37
        Me.EtiquetaTituloConcepto.Text = "Tipo de concepto"
        '
        'TextoOrden
        '
        Me.TextoOrden.AcceptsReturn = True
        Me.TextoOrden.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoOrden.AutoSize = False
        Me.TextoOrden.BackColor = System.Drawing.SystemColors.Window
        Me.TextoOrden.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoOrden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoOrden.Location = New System.Drawing.Point(448, 24)
        Me.TextoOrden.MaxLength = 0
        Me.TextoOrden.Name = "TextoOrden"
        Me.TextoOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrden.Size = New System.Drawing.Size(129, 19)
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
        Me.EtiquetaFormulaObservacion.Location = New System.Drawing.Point(16, 344)
        Me.EtiquetaFormulaObservacion.Name = "EtiquetaFormulaObservacion"
        Me.EtiquetaFormulaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormulaObservacion.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaFormulaObservacion.TabIndex = 31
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
        Me.EtiquetaMultiFormula.TabIndex = 30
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
        Me.EtiquetaExpresionValorFormula.TabIndex = 29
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
        Me.EtiquetaNombreFormula.TabIndex = 28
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
        Me.EtiquetaOrden.TabIndex = 27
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
        Me.EtiquetaCategoria.Location = New System.Drawing.Point(128, 120)
        Me.EtiquetaCategoria.Name = "EtiquetaCategoria"
        Me.EtiquetaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCategoria.Size = New System.Drawing.Size(58, 16)
        Me.EtiquetaCategoria.TabIndex = 26
        Me.EtiquetaCategoria.Text = "Categoría :"
        '
        'BotonEliminar
        '
        Me.BotonEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.Enabled = False
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(616, 136)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(89, 25)
        Me.BotonEliminar.TabIndex = 19
        Me.BotonEliminar.Text = "&Eliminar"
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
        Me.BotonSalir.Location = New System.Drawing.Point(616, 216)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(89, 25)
        Me.BotonSalir.TabIndex = 20
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.Enabled = False
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(616, 56)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(89, 25)
        Me.BotonRegistrar.TabIndex = 18
        Me.BotonRegistrar.Text = "&Modificar"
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
        Me.EtiquetaNombre.TabIndex = 32
        Me.EtiquetaNombre.Text = "Nombre del concepto :"
        '
        'Image7
        '
        Me.Image7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(648, 96)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 36
        Me.Image7.TabStop = False
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(648, 176)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 37
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(648, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 38
        Me.Image1.TabStop = False
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(608, 256)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(101, 112)
        Me.DisenoComentario.TabIndex = 165
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 16)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(90, 82)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la v" & _
            "entana."
        '
        'MConcepto
        '
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(716, 440)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.CombinadaConcepto)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.EtiquetaNombre)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "MConcepto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Modificar/Eliminar concepto"
        Me.Frame1.ResumeLayout(False)
        Me.DisenoInsertar.ResumeLayout(False)
        Me.DiseñoTipo.ResumeLayout(False)
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CombinadaConcepto As System.Windows.Forms.ComboBox
    Public WithEvents TextoCategoria As System.Windows.Forms.TextBox
    Public WithEvents CheckAlternativo As System.Windows.Forms.CheckBox
    Public WithEvents TextoFormulaObservacion As System.Windows.Forms.TextBox
    Public WithEvents ListaFuncion As System.Windows.Forms.ListBox
    Public WithEvents ListaConcepto As System.Windows.Forms.ListBox
    Public WithEvents OpcionMulti As System.Windows.Forms.RadioButton
    Public WithEvents OpcionValor As System.Windows.Forms.RadioButton
    Public WithEvents EtiquetaFuncion As System.Windows.Forms.Label
    Public WithEvents EtiquetaConcepto As System.Windows.Forms.Label
    Public WithEvents DisenoInsertar As System.Windows.Forms.GroupBox
    Public WithEvents CheckGeneralFormula As System.Windows.Forms.CheckBox
    Public WithEvents TextoMultiFormula As System.Windows.Forms.TextBox
    Public WithEvents TextoExpresionFormula As System.Windows.Forms.TextBox
    Public WithEvents TextoNombreFormula As System.Windows.Forms.TextBox
    Public WithEvents OpcionFDeduccion As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFInvisible As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFAdicional As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFMHorario As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFFijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionFHorario As System.Windows.Forms.RadioButton
    Public WithEvents DiseñoTipo As System.Windows.Forms.GroupBox
    Public WithEvents TextoOrden As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaFormulaObservacion As System.Windows.Forms.Label
    Public WithEvents EtiquetaMultiFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaExpresionValorFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombreFormula As System.Windows.Forms.Label
    Public WithEvents EtiquetaOrden As System.Windows.Forms.Label
    Public WithEvents EtiquetaCategoria As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents EtiquetaTituloConcepto As System.Windows.Forms.Label
    Friend WithEvents EtiquetaTituloVariable As System.Windows.Forms.Label
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
#End Region 
End Class
