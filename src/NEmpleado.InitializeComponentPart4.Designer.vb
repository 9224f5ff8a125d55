Partial Class NEmpleado
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.EtiquetaHijoRegistrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaHijoRegistrado.Size = New System.Drawing.Size(92, 16)
        Me.EtiquetaHijoRegistrado.TabIndex = 106
        Me.EtiquetaHijoRegistrado.Text = "Hijos registrados :"
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(520, 16)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 123
        Me.Image3.TabStop = False
        Me.EtiquetaFormatoNacimientoHijo.AutoSize = True
        Me.EtiquetaFormatoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormatoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimientoHijo.Location = New System.Drawing.Point(192, 56)
        Me.EtiquetaFormatoNacimientoHijo.Name = "EtiquetaFormatoNacimientoHijo"
        Me.EtiquetaFormatoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoNacimientoHijo.Size = New System.Drawing.Size(165, 16)
        Me.EtiquetaFormatoNacimientoHijo.TabIndex = 105
        Me.EtiquetaFormatoNacimientoHijo.Text = "Formato requerido : dd/mm/aaaa"
        Me.EtiquetaNombreHijo.AutoSize = True
        Me.EtiquetaNombreHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombreHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombreHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreHijo.Location = New System.Drawing.Point(8, 24)
        Me.EtiquetaNombreHijo.Name = "EtiquetaNombreHijo"
        Me.EtiquetaNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreHijo.Size = New System.Drawing.Size(105, 16)
        Me.EtiquetaNombreHijo.TabIndex = 104
        Me.EtiquetaNombreHijo.Text = "Nombre del hijo (R) :"
        Me.EtiquetaNacimientoHijo.AutoSize = True
        Me.EtiquetaNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacimientoHijo.Location = New System.Drawing.Point(8, 56)
        Me.EtiquetaNacimientoHijo.Name = "EtiquetaNacimientoHijo"
        Me.EtiquetaNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacimientoHijo.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaNacimientoHijo.TabIndex = 103
        Me.EtiquetaNacimientoHijo.Text = "Fecha nacimiento :"
        Me._OrejaEmpleado_TabPage3.Controls.Add(Me.TablaConceptoNuevo)
        Me._OrejaEmpleado_TabPage3.Controls.Add(Me.DiseñoConceptoRegistrado)
        Me._OrejaEmpleado_TabPage3.Controls.Add(Me.EtiquetaConceptoNuevo)
        Me._OrejaEmpleado_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._OrejaEmpleado_TabPage3.Name = "_OrejaEmpleado_TabPage3"
        Me._OrejaEmpleado_TabPage3.Size = New System.Drawing.Size(619, 430)
        Me._OrejaEmpleado_TabPage3.TabIndex = 3
        Me._OrejaEmpleado_TabPage3.Text = "Enlace concepto"
        Me.TablaConceptoNuevo.Location = New System.Drawing.Point(16, 296)
        Me.TablaConceptoNuevo.MultiSelect = False
        Me.TablaConceptoNuevo.Name = "TablaConceptoNuevo"
        Me.TablaConceptoNuevo.Size = New System.Drawing.Size(592, 120)
        Me.TablaConceptoNuevo.TabIndex = 116
        Me.TablaConceptoNuevo.View = System.Windows.Forms.View.Details
        Me.DiseñoConceptoRegistrado.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.TablaConceptoDisponible)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.TextoOrdenConcepto)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me._BotonFormula_0)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me._BotonFormula_1)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.TextoMulti)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.BotonRegistrarConcepto)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.TextoValor)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.CheckDesactivado)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.CheckAlternativo)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.EtiquetaOrdenConcepto)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.EtiquetaMultiplicador)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.EtiquetaConceptoDisponible)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.Image4)
        Me.DiseñoConceptoRegistrado.Controls.Add(Me.EtiquetaValor)
        Me.DiseñoConceptoRegistrado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoConceptoRegistrado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoConceptoRegistrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoConceptoRegistrado.Location = New System.Drawing.Point(8, 8)
        Me.DiseñoConceptoRegistrado.Name = "DiseñoConceptoRegistrado"
        Me.DiseñoConceptoRegistrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoConceptoRegistrado.Size = New System.Drawing.Size(609, 265)
        Me.DiseñoConceptoRegistrado.TabIndex = 110
        Me.DiseñoConceptoRegistrado.TabStop = False
        Me.DiseñoConceptoRegistrado.Text = "Nuevos conceptos registrados"
        Me.TablaConceptoDisponible.Location = New System.Drawing.Point(16, 40)
        Me.TablaConceptoDisponible.MultiSelect = False
        Me.TablaConceptoDisponible.Name = "TablaConceptoDisponible"
        Me.TablaConceptoDisponible.Size = New System.Drawing.Size(472, 128)
        Me.TablaConceptoDisponible.TabIndex = 128
        Me.TablaConceptoDisponible.View = System.Windows.Forms.View.Details
        Me.TextoOrdenConcepto.AcceptsReturn = True
        Me.TextoOrdenConcepto.AutoSize = False
        Me.TextoOrdenConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.TextoOrdenConcepto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoOrdenConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoOrdenConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoOrdenConcepto.Location = New System.Drawing.Point(504, 152)
        Me.TextoOrdenConcepto.MaxLength = 0
        Me.TextoOrdenConcepto.Name = "TextoOrdenConcepto"
        Me.TextoOrdenConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrdenConcepto.Size = New System.Drawing.Size(89, 19)
        Me.TextoOrdenConcepto.TabIndex = 54
        Me.TextoOrdenConcepto.Text = ""
        Me._BotonFormula_0.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_0.Enabled = False
        Me._BotonFormula_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_0.ForeColor = System.Drawing.SystemColors.ControlText
        BotonFormula.SetIndex(Me._BotonFormula_0, CType(0, Short))
        Me._BotonFormula_0.Location = New System.Drawing.Point(464, 184)
        Me._BotonFormula_0.Name = "_BotonFormula_0"
        Me._BotonFormula_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_0.Size = New System.Drawing.Size(129, 25)
        Me._BotonFormula_0.TabIndex = 49
        Me._BotonFormula_0.Text = "Editar Fórmula &Multi."
        Me._BotonFormula_1.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_1.ForeColor = System.Drawing.SystemColors.ControlText
        BotonFormula.SetIndex(Me._BotonFormula_1, CType(1, Short))
        Me._BotonFormula_1.Location = New System.Drawing.Point(464, 232)
        Me._BotonFormula_1.Name = "_BotonFormula_1"
        Me._BotonFormula_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_1.Size = New System.Drawing.Size(129, 25)
        Me._BotonFormula_1.TabIndex = 51
        Me._BotonFormula_1.Text = "Editar fórmula &Valor"
        Me.TextoMulti.AcceptsReturn = True
        Me.TextoMulti.AutoSize = False
        Me.TextoMulti.BackColor = System.Drawing.SystemColors.Window
        Me.TextoMulti.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMulti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMulti.Location = New System.Drawing.Point(16, 192)
        Me.TextoMulti.MaxLength = 200
        Me.TextoMulti.Name = "TextoMulti"
        Me.TextoMulti.ReadOnly = True
        Me.TextoMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMulti.Size = New System.Drawing.Size(441, 19)
        Me.TextoMulti.TabIndex = 48
        Me.TextoMulti.Text = ""
        Me.BotonRegistrarConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrarConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrarConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrarConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrarConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrarConcepto.Location = New System.Drawing.Point(496, 56)
        Me.BotonRegistrarConcepto.Name = "BotonRegistrarConcepto"
        Me.BotonRegistrarConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrarConcepto.Size = New System.Drawing.Size(105, 25)
        Me.BotonRegistrarConcepto.TabIndex = 112
        Me.BotonRegistrarConcepto.Text = "&Enlazar concepto"
        Me.TextoValor.AcceptsReturn = True
        Me.TextoValor.AutoSize = False
        Me.TextoValor.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValor.Location = New System.Drawing.Point(16, 240)
        Me.TextoValor.MaxLength = 200
        Me.TextoValor.Name = "TextoValor"
        Me.TextoValor.ReadOnly = True
        Me.TextoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValor.Size = New System.Drawing.Size(441, 19)
        Me.TextoValor.TabIndex = 50
        Me.TextoValor.Text = ""
        Me.CheckDesactivado.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDesactivado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDesactivado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckDesactivado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDesactivado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDesactivado.Location = New System.Drawing.Point(504, 112)
        Me.CheckDesactivado.Name = "CheckDesactivado"
        Me.CheckDesactivado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDesactivado.Size = New System.Drawing.Size(88, 17)
        Me.CheckDesactivado.TabIndex = 53
        Me.CheckDesactivado.Text = "Desactivado"
        Me.CheckAlternativo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAlternativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAlternativo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckAlternativo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAlternativo.Location = New System.Drawing.Point(504, 88)
        Me.CheckAlternativo.Name = "CheckAlternativo"
        Me.CheckAlternativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAlternativo.Size = New System.Drawing.Size(80, 17)
        Me.CheckAlternativo.TabIndex = 52
        Me.CheckAlternativo.Text = "Alternativo"
        Me.EtiquetaOrdenConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaOrdenConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaOrdenConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaOrdenConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaOrdenConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaOrdenConcepto.Location = New System.Drawing.Point(504, 136)
        Me.EtiquetaOrdenConcepto.Name = "EtiquetaOrdenConcepto"
        Me.EtiquetaOrdenConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaOrdenConcepto.Size = New System.Drawing.Size(41, 17)
        Me.EtiquetaOrdenConcepto.TabIndex = 126
        Me.EtiquetaOrdenConcepto.Text = "Orden :"
        Me.EtiquetaMultiplicador.AutoSize = True
        Me.EtiquetaMultiplicador.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaMultiplicador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaMultiplicador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaMultiplicador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaMultiplicador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaMultiplicador.Location = New System.Drawing.Point(16, 176)
        Me.EtiquetaMultiplicador.Name = "EtiquetaMultiplicador"
        Me.EtiquetaMultiplicador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaMultiplicador.Size = New System.Drawing.Size(122, 16)
        Me.EtiquetaMultiplicador.TabIndex = 114
        Me.EtiquetaMultiplicador.Text = "Multiplicador a agregar :"
        Me.EtiquetaConceptoDisponible.AutoSize = True
        Me.EtiquetaConceptoDisponible.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConceptoDisponible.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConceptoDisponible.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConceptoDisponible.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConceptoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConceptoDisponible.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaConceptoDisponible.Name = "EtiquetaConceptoDisponible"
        Me.EtiquetaConceptoDisponible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConceptoDisponible.Size = New System.Drawing.Size(111, 16)
        Me.EtiquetaConceptoDisponible.TabIndex = 113
        Me.EtiquetaConceptoDisponible.Text = "Conceptos a enlazar :"
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Location = New System.Drawing.Point(536, 16)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(32, 32)
        Me.Image4.TabIndex = 127
        Me.Image4.TabStop = False
        Me.EtiquetaValor.AutoSize = True
        Me.EtiquetaValor.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValor.Location = New System.Drawing.Point(16, 224)
        Me.EtiquetaValor.Name = "EtiquetaValor"
        Me.EtiquetaValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValor.Size = New System.Drawing.Size(110, 16)
        Me.EtiquetaValor.TabIndex = 111
        Me.EtiquetaValor.Text = "Valor a agregar en $ :"
        Me.EtiquetaConceptoNuevo.AutoSize = True
        Me.EtiquetaConceptoNuevo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConceptoNuevo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConceptoNuevo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConceptoNuevo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConceptoNuevo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConceptoNuevo.Location = New System.Drawing.Point(16, 280)
        Me.EtiquetaConceptoNuevo.Name = "EtiquetaConceptoNuevo"
        Me.EtiquetaConceptoNuevo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConceptoNuevo.Size = New System.Drawing.Size(179, 16)
        Me.EtiquetaConceptoNuevo.TabIndex = 115
        Me.EtiquetaConceptoNuevo.Text = "Conceptos enlazados al empleado :"
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(648, 48)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(105, 25)
        Me.BotonRegistrar.TabIndex = 56
        Me.BotonRegistrar.Text = "&Registrar empleado"
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(648, 128)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(105, 25)
        Me.BotonSalir.TabIndex = 57
        Me.BotonSalir.Text = "&Cerrar ventana"
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(688, 8)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 58
        Me.Image7.TabStop = False
        Me.EtiquetaLegajo.AutoSize = True
        Me.EtiquetaLegajo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaLegajo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaLegajo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaLegajo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaLegajo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaLegajo.Location = New System.Drawing.Point(456, 8)
        Me.EtiquetaLegajo.Name = "EtiquetaLegajo"
        Me.EtiquetaLegajo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaLegajo.Size = New System.Drawing.Size(115, 16)
        Me.EtiquetaLegajo.TabIndex = 108
        Me.EtiquetaLegajo.Text = "Número de legajo (R) :"
        Me.EtiquetaApellido.AutoSize = True
        Me.EtiquetaApellido.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaApellido.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaApellido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaApellido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaApellido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaApellido.Location = New System.Drawing.Point(8, 8)
        Me.EtiquetaApellido.Name = "EtiquetaApellido"
        Me.EtiquetaApellido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaApellido.Size = New System.Drawing.Size(68, 16)
        Me.EtiquetaApellido.TabIndex = 91
        Me.EtiquetaApellido.Text = "Apellido (R) :"
        Me.EtiquetaNombre.AutoSize = True
        Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombre.Location = New System.Drawing.Point(240, 8)
        Me.EtiquetaNombre.Name = "EtiquetaNombre"
        Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombre.Size = New System.Drawing.Size(73, 16)
        Me.EtiquetaNombre.TabIndex = 90
        Me.EtiquetaNombre.Text = "Nombres (R) :"
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(688, 88)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 109
        Me.Image2.TabStop = False
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(648, 400)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(114, 82)
        Me.DisenoComentario.TabIndex = 165
        Me.DisenoComentario.TabStop = False
        Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 14)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(107, 64)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la v" & _
        "entana."
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(776, 524)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.TextoLegajo)
        Me.Controls.Add(Me.TextoApellido)
        Me.Controls.Add(Me.TextoNombre)
        Me.Controls.Add(Me.EtiquetaLegajo)
        Me.Controls.Add(Me.EtiquetaApellido)
        Me.Controls.Add(Me.EtiquetaNombre)
        Me.Controls.Add(Me.OrejaEmpleado)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "NEmpleado"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Nuevo empleado"
        Me.OrejaEmpleado.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage0.ResumeLayout(False)
        Me.DiseñoDocumento.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage1.ResumeLayout(False)
        Me.DisenoSIJP.ResumeLayout(False)
        Me.DiseñoJubilacion.ResumeLayout(False)
        Me.DiseñoContratacion.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage2.ResumeLayout(False)
        Me.DisenoConyuge.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DiseñoDocumentoConyuge.ResumeLayout(False)
        Me.DiseñoHijo.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        Me.DiseñoDocumentoHijo.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage3.ResumeLayout(False)
        Me.DiseñoConceptoRegistrado.ResumeLayout(False)
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpcionConyuge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpcionEmpleado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
