Partial Class NEmpleado
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
        'Puede modificarse usando el Diseñador de Windows Forms.  
        'No lo modifique con el editor de código.

        Me.EtiquetaObra.AutoSize = True
        Me.EtiquetaObra.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaObra.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaObra.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaObra.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaObra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaObra.Location = New System.Drawing.Point(16, 280)
        Me.EtiquetaObra.Name = "EtiquetaObra"
        Me.EtiquetaObra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaObra.Size = New System.Drawing.Size(66, 16)
        Me.EtiquetaObra.TabIndex = 86
        Me.EtiquetaObra.Text = "Obra social :"
        Me.EtiquetaCategoria.AutoSize = True
        Me.EtiquetaCategoria.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCategoria.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCategoria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCategoria.Location = New System.Drawing.Point(16, 152)
        Me.EtiquetaCategoria.Name = "EtiquetaCategoria"
        Me.EtiquetaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCategoria.Size = New System.Drawing.Size(77, 16)
        Me.EtiquetaCategoria.TabIndex = 85
        Me.EtiquetaCategoria.Text = "Categoría (R) :"
        Me.EtiquetaCargo.AutoSize = True
        Me.EtiquetaCargo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCargo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCargo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCargo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCargo.Location = New System.Drawing.Point(16, 216)
        Me.EtiquetaCargo.Name = "EtiquetaCargo"
        Me.EtiquetaCargo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCargo.Size = New System.Drawing.Size(58, 16)
        Me.EtiquetaCargo.TabIndex = 84
        Me.EtiquetaCargo.Text = "Cargo (R) :"
        Me.EtiquetaSindicato.AutoSize = True
        Me.EtiquetaSindicato.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaSindicato.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaSindicato.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaSindicato.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaSindicato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaSindicato.Location = New System.Drawing.Point(16, 312)
        Me.EtiquetaSindicato.Name = "EtiquetaSindicato"
        Me.EtiquetaSindicato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaSindicato.Size = New System.Drawing.Size(55, 16)
        Me.EtiquetaSindicato.TabIndex = 83
        Me.EtiquetaSindicato.Text = "Sindicato :"
        Me.EtiquetaSector.AutoSize = True
        Me.EtiquetaSector.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaSector.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaSector.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaSector.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaSector.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaSector.Location = New System.Drawing.Point(16, 184)
        Me.EtiquetaSector.Name = "EtiquetaSector"
        Me.EtiquetaSector.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaSector.Size = New System.Drawing.Size(60, 16)
        Me.EtiquetaSector.TabIndex = 82
        Me.EtiquetaSector.Text = "Sector (R) :"
        Me.EtiquetaTurno.AutoSize = True
        Me.EtiquetaTurno.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTurno.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTurno.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTurno.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTurno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTurno.Location = New System.Drawing.Point(16, 120)
        Me.EtiquetaTurno.Name = "EtiquetaTurno"
        Me.EtiquetaTurno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTurno.Size = New System.Drawing.Size(39, 16)
        Me.EtiquetaTurno.TabIndex = 81
        Me.EtiquetaTurno.Text = "Turno :"
        Me._OrejaEmpleado_TabPage2.Controls.Add(DisenoConyuge)
        Me._OrejaEmpleado_TabPage2.Controls.Add(DiseñoHijo)
        Me._OrejaEmpleado_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._OrejaEmpleado_TabPage2.Name = "_OrejaEmpleado_TabPage2"
        Me._OrejaEmpleado_TabPage2.Size = New System.Drawing.Size(619, 430)
        Me._OrejaEmpleado_TabPage2.TabIndex = 2
        Me._OrejaEmpleado_TabPage2.Text = "Datos familiares"
        Me.DisenoConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoConyuge.Controls.Add(Picture1)
        Me.DisenoConyuge.Controls.Add(TextoNacionalidadConyuge)
        Me.DisenoConyuge.Controls.Add(TextoNombreConyuge)
        Me.DisenoConyuge.Controls.Add(TextoNacimientoConyuge)
        Me.DisenoConyuge.Controls.Add(EtiquetaNacionalidadConyuge)
        Me.DisenoConyuge.Controls.Add(EtiquetaNombreConyuge)
        Me.DisenoConyuge.Controls.Add(EtiquetaFormatoNacimientoConyuge)
        Me.DisenoConyuge.Controls.Add(EtiquetaNacimientoConyuge)
        Me.DisenoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoConyuge.Location = New System.Drawing.Point(8, 16)
        Me.DisenoConyuge.Name = "DisenoConyuge"
        Me.DisenoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoConyuge.Size = New System.Drawing.Size(609, 153)
        Me.DisenoConyuge.TabIndex = 97
        Me.DisenoConyuge.TabStop = False
        Me.DisenoConyuge.Text = "Conyuge"
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(DiseñoDocumentoConyuge)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(448, 16)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(153, 129)
        Me.Picture1.TabIndex = 118
        Me.Picture1.TabStop = True
        Me.DiseñoDocumentoConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumentoConyuge.Controls.Add(_OpcionConyuge_0)
        Me.DiseñoDocumentoConyuge.Controls.Add(_OpcionConyuge_1)
        Me.DiseñoDocumentoConyuge.Controls.Add(_OpcionConyuge_2)
        Me.DiseñoDocumentoConyuge.Controls.Add(_OpcionConyuge_3)
        Me.DiseñoDocumentoConyuge.Controls.Add(TextoNumeroConyuge)
        Me.DiseñoDocumentoConyuge.Controls.Add(EtiquetaNumeroConyuge)
        Me.DiseñoDocumentoConyuge.Controls.Add(EtiquetaTipoDocumentoConyuge)
        Me.DiseñoDocumentoConyuge.Enabled = False
        Me.DiseñoDocumentoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumentoConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumentoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumentoConyuge.Location = New System.Drawing.Point(0, 0)
        Me.DiseñoDocumentoConyuge.Name = "DiseñoDocumentoConyuge"
        Me.DiseñoDocumentoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumentoConyuge.Size = New System.Drawing.Size(137, 129)
        Me.DiseñoDocumentoConyuge.TabIndex = 119
        Me.DiseñoDocumentoConyuge.TabStop = False
        Me.DiseñoDocumentoConyuge.Text = "Documento"
        Me._OpcionConyuge_0.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionConyuge_0.Checked = True
        Me._OpcionConyuge_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionConyuge_0.Enabled = False
        Me._OpcionConyuge_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionConyuge_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionConyuge_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionConyuge.SetIndex(Me._OpcionConyuge_0, CType(0, Short))
        Me._OpcionConyuge_0.Location = New System.Drawing.Point(8, 40)
        Me._OpcionConyuge_0.Name = "_OpcionConyuge_0"
        Me._OpcionConyuge_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionConyuge_0.Size = New System.Drawing.Size(57, 17)
        Me._OpcionConyuge_0.TabIndex = 34
        Me._OpcionConyuge_0.TabStop = True
        Me._OpcionConyuge_1.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionConyuge_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionConyuge_1.Enabled = False
        Me._OpcionConyuge_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionConyuge_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionConyuge_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionConyuge.SetIndex(Me._OpcionConyuge_1, CType(1, Short))
        Me._OpcionConyuge_1.Location = New System.Drawing.Point(8, 56)
        Me._OpcionConyuge_1.Name = "_OpcionConyuge_1"
        Me._OpcionConyuge_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionConyuge_1.Size = New System.Drawing.Size(57, 17)
        Me._OpcionConyuge_1.TabIndex = 35
        Me._OpcionConyuge_1.TabStop = True
        Me._OpcionConyuge_2.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionConyuge_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionConyuge_2.Enabled = False
        Me._OpcionConyuge_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionConyuge_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionConyuge_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionConyuge.SetIndex(Me._OpcionConyuge_2, CType(2, Short))
        Me._OpcionConyuge_2.Location = New System.Drawing.Point(80, 40)
        Me._OpcionConyuge_2.Name = "_OpcionConyuge_2"
        Me._OpcionConyuge_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionConyuge_2.Size = New System.Drawing.Size(49, 17)
        Me._OpcionConyuge_2.TabIndex = 36
        Me._OpcionConyuge_2.TabStop = True
        Me._OpcionConyuge_3.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionConyuge_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionConyuge_3.Enabled = False
        Me._OpcionConyuge_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionConyuge_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionConyuge_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionConyuge.SetIndex(Me._OpcionConyuge_3, CType(3, Short))
        Me._OpcionConyuge_3.Location = New System.Drawing.Point(80, 56)
        Me._OpcionConyuge_3.Name = "_OpcionConyuge_3"
        Me._OpcionConyuge_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionConyuge_3.Size = New System.Drawing.Size(49, 17)
        Me._OpcionConyuge_3.TabIndex = 37
        Me._OpcionConyuge_3.TabStop = True
        Me.TextoNumeroConyuge.AcceptsReturn = True
        Me.TextoNumeroConyuge.AutoSize = False
        Me.TextoNumeroConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNumeroConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumeroConyuge.Enabled = False
        Me.TextoNumeroConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumeroConyuge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumeroConyuge.Location = New System.Drawing.Point(8, 96)
        Me.TextoNumeroConyuge.MaxLength = 12
        Me.TextoNumeroConyuge.Name = "TextoNumeroConyuge"
        Me.TextoNumeroConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumeroConyuge.Size = New System.Drawing.Size(113, 19)
        Me.TextoNumeroConyuge.TabIndex = 38
        Me.TextoNumeroConyuge.Text = ""
        Me.EtiquetaNumeroConyuge.AutoSize = True
        Me.EtiquetaNumeroConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumeroConyuge.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumeroConyuge.Enabled = False
        Me.EtiquetaNumeroConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNumeroConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumeroConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumeroConyuge.Location = New System.Drawing.Point(16, 80)
        Me.EtiquetaNumeroConyuge.Name = "EtiquetaNumeroConyuge"
        Me.EtiquetaNumeroConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumeroConyuge.Size = New System.Drawing.Size(49, 16)
        Me.EtiquetaNumeroConyuge.TabIndex = 121
        Me.EtiquetaNumeroConyuge.Text = "Número :"
        Me.EtiquetaTipoDocumentoConyuge.AutoSize = True
        Me.EtiquetaTipoDocumentoConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTipoDocumentoConyuge.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTipoDocumentoConyuge.Enabled = False
        Me.EtiquetaTipoDocumentoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTipoDocumentoConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTipoDocumentoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTipoDocumentoConyuge.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaTipoDocumentoConyuge.Name = "EtiquetaTipoDocumentoConyuge"
        Me.EtiquetaTipoDocumentoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTipoDocumentoConyuge.Size = New System.Drawing.Size(32, 16)
        Me.EtiquetaTipoDocumentoConyuge.TabIndex = 120
        Me.EtiquetaTipoDocumentoConyuge.Text = "Tipo :"
        Me.TextoNacionalidadConyuge.AcceptsReturn = True
        Me.TextoNacionalidadConyuge.AutoSize = False
        Me.TextoNacionalidadConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNacionalidadConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacionalidadConyuge.Enabled = False
        Me.TextoNacionalidadConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacionalidadConyuge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacionalidadConyuge.Location = New System.Drawing.Point(80, 88)
        Me.TextoNacionalidadConyuge.MaxLength = 20
        Me.TextoNacionalidadConyuge.Name = "TextoNacionalidadConyuge"
        Me.TextoNacionalidadConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacionalidadConyuge.Size = New System.Drawing.Size(145, 19)
        Me.TextoNacionalidadConyuge.TabIndex = 33
        Me.TextoNacionalidadConyuge.Text = ""
        Me.TextoNombreConyuge.AcceptsReturn = True
        Me.TextoNombreConyuge.AutoSize = False
        Me.TextoNombreConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNombreConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreConyuge.Enabled = False
        Me.TextoNombreConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreConyuge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreConyuge.Location = New System.Drawing.Point(120, 24)
        Me.TextoNombreConyuge.MaxLength = 40
        Me.TextoNombreConyuge.Name = "TextoNombreConyuge"
        Me.TextoNombreConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreConyuge.Size = New System.Drawing.Size(265, 19)
        Me.TextoNombreConyuge.TabIndex = 31
        Me.TextoNombreConyuge.Text = ""
        Me.TextoNacimientoConyuge.AcceptsReturn = True
        Me.TextoNacimientoConyuge.AutoSize = False
        Me.TextoNacimientoConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNacimientoConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimientoConyuge.Enabled = False
        Me.TextoNacimientoConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimientoConyuge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimientoConyuge.Location = New System.Drawing.Point(104, 56)
        Me.TextoNacimientoConyuge.MaxLength = 10
        Me.TextoNacimientoConyuge.Name = "TextoNacimientoConyuge"
        Me.TextoNacimientoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimientoConyuge.Size = New System.Drawing.Size(81, 19)
        Me.TextoNacimientoConyuge.TabIndex = 32
        Me.TextoNacimientoConyuge.Text = ""
        Me.EtiquetaNacionalidadConyuge.AutoSize = True
        Me.EtiquetaNacionalidadConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacionalidadConyuge.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacionalidadConyuge.Enabled = False
        Me.EtiquetaNacionalidadConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNacionalidadConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacionalidadConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacionalidadConyuge.Location = New System.Drawing.Point(8, 88)
        Me.EtiquetaNacionalidadConyuge.Name = "EtiquetaNacionalidadConyuge"
        Me.EtiquetaNacionalidadConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacionalidadConyuge.Size = New System.Drawing.Size(74, 16)
        Me.EtiquetaNacionalidadConyuge.TabIndex = 101
        Me.EtiquetaNacionalidadConyuge.Text = "Nacionalidad :"
        Me.EtiquetaNombreConyuge.AutoSize = True
        Me.EtiquetaNombreConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombreConyuge.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombreConyuge.Enabled = False
        Me.EtiquetaNombreConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombreConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreConyuge.Location = New System.Drawing.Point(8, 24)
        Me.EtiquetaNombreConyuge.Name = "EtiquetaNombreConyuge"
        Me.EtiquetaNombreConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreConyuge.Size = New System.Drawing.Size(110, 16)
        Me.EtiquetaNombreConyuge.TabIndex = 100
        Me.EtiquetaNombreConyuge.Text = "Nombres y apellidos :"
        Me.EtiquetaFormatoNacimientoConyuge.AutoSize = True
        Me.EtiquetaFormatoNacimientoConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoNacimientoConyuge.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoNacimientoConyuge.Enabled = False
        Me.EtiquetaFormatoNacimientoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormatoNacimientoConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimientoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimientoConyuge.Location = New System.Drawing.Point(200, 56)
        Me.EtiquetaFormatoNacimientoConyuge.Name = "EtiquetaFormatoNacimientoConyuge"
        Me.EtiquetaFormatoNacimientoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoNacimientoConyuge.Size = New System.Drawing.Size(165, 16)
        Me.EtiquetaFormatoNacimientoConyuge.TabIndex = 99
        Me.EtiquetaFormatoNacimientoConyuge.Text = "Formato requerido : dd/mm/aaaa"
        Me.EtiquetaNacimientoConyuge.AutoSize = True
        Me.EtiquetaNacimientoConyuge.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacimientoConyuge.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacimientoConyuge.Enabled = False
        Me.EtiquetaNacimientoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNacimientoConyuge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacimientoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacimientoConyuge.Location = New System.Drawing.Point(8, 56)
        Me.EtiquetaNacimientoConyuge.Name = "EtiquetaNacimientoConyuge"
        Me.EtiquetaNacimientoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacimientoConyuge.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaNacimientoConyuge.TabIndex = 98
        Me.EtiquetaNacimientoConyuge.Text = "Fecha nacimiento :"
        Me.DiseñoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoHijo.Controls.Add(Picture2)
        Me.DiseñoHijo.Controls.Add(ListaHijoRegistro)
        Me.DiseñoHijo.Controls.Add(TextoObservacionHijo)
        Me.DiseñoHijo.Controls.Add(BotonRegistrarHijo)
        Me.DiseñoHijo.Controls.Add(TextoNombreHijo)
        Me.DiseñoHijo.Controls.Add(TextoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(EtiquetaObservacionHijo)
        Me.DiseñoHijo.Controls.Add(EtiquetaHijoRegistrado)
        Me.DiseñoHijo.Controls.Add(Image3)
        Me.DiseñoHijo.Controls.Add(EtiquetaFormatoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(EtiquetaNombreHijo)
        Me.DiseñoHijo.Controls.Add(EtiquetaNacimientoHijo)
        Me.DiseñoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoHijo.Location = New System.Drawing.Point(8, 176)
        Me.DiseñoHijo.Name = "DiseñoHijo"
        Me.DiseñoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoHijo.Size = New System.Drawing.Size(609, 245)
        Me.DiseñoHijo.TabIndex = 102
        Me.DiseñoHijo.TabStop = False
        Me.DiseñoHijo.Text = "Nuevos hijos"
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Controls.Add(DiseñoDocumentoHijo)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(8, 80)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(145, 129)
        Me.Picture2.TabIndex = 42
        Me.Picture2.TabStop = True
        Me.DiseñoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumentoHijo.Controls.Add(_OpcionHijo_0)
        Me.DiseñoDocumentoHijo.Controls.Add(_OpcionHijo_1)
        Me.DiseñoDocumentoHijo.Controls.Add(_OpcionHijo_2)
        Me.DiseñoDocumentoHijo.Controls.Add(_OpcionHijo_3)
        Me.DiseñoDocumentoHijo.Controls.Add(TextoNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(EtiquetaNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(EtiquetaTipoDocumentoHijo)
        Me.DiseñoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumentoHijo.Location = New System.Drawing.Point(0, 0)
        Me.DiseñoDocumentoHijo.Name = "DiseñoDocumentoHijo"
        Me.DiseñoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumentoHijo.Size = New System.Drawing.Size(137, 129)
        Me.DiseñoDocumentoHijo.TabIndex = 41
        Me.DiseñoDocumentoHijo.TabStop = False
        Me.DiseñoDocumentoHijo.Text = "Documento"
        Me._OpcionHijo_0.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_0.Checked = True
        Me._OpcionHijo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_0, CType(0, Short))
        Me._OpcionHijo_0.Location = New System.Drawing.Point(8, 40)
        Me._OpcionHijo_0.Name = "_OpcionHijo_0"
        Me._OpcionHijo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_0.Size = New System.Drawing.Size(57, 17)
        Me._OpcionHijo_0.TabIndex = 41
        Me._OpcionHijo_0.TabStop = True
        Me._OpcionHijo_1.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_1, CType(1, Short))
        Me._OpcionHijo_1.Location = New System.Drawing.Point(8, 56)
        Me._OpcionHijo_1.Name = "_OpcionHijo_1"
        Me._OpcionHijo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_1.Size = New System.Drawing.Size(57, 17)
        Me._OpcionHijo_1.TabIndex = 42
        Me._OpcionHijo_1.TabStop = True
        Me._OpcionHijo_2.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_2, CType(2, Short))
        Me._OpcionHijo_2.Location = New System.Drawing.Point(80, 40)
        Me._OpcionHijo_2.Name = "_OpcionHijo_2"
        Me._OpcionHijo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_2.Size = New System.Drawing.Size(49, 17)
        Me._OpcionHijo_2.TabIndex = 43
        Me._OpcionHijo_2.TabStop = True
        Me._OpcionHijo_3.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_3, CType(3, Short))
        Me._OpcionHijo_3.Location = New System.Drawing.Point(80, 56)
        Me._OpcionHijo_3.Name = "_OpcionHijo_3"
        Me._OpcionHijo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_3.Size = New System.Drawing.Size(49, 17)
        Me._OpcionHijo_3.TabIndex = 44
        Me._OpcionHijo_3.TabStop = True
        Me.TextoNumeroHijo.AcceptsReturn = True
        Me.TextoNumeroHijo.AutoSize = False
        Me.TextoNumeroHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNumeroHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumeroHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumeroHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumeroHijo.Location = New System.Drawing.Point(8, 96)
        Me.TextoNumeroHijo.MaxLength = 12
        Me.TextoNumeroHijo.Name = "TextoNumeroHijo"
        Me.TextoNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumeroHijo.Size = New System.Drawing.Size(113, 19)
        Me.TextoNumeroHijo.TabIndex = 45
        Me.TextoNumeroHijo.Text = ""
        Me.EtiquetaNumeroHijo.AutoSize = True
        Me.EtiquetaNumeroHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumeroHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumeroHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNumeroHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumeroHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumeroHijo.Location = New System.Drawing.Point(16, 80)
        Me.EtiquetaNumeroHijo.Name = "EtiquetaNumeroHijo"
        Me.EtiquetaNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumeroHijo.Size = New System.Drawing.Size(49, 16)
        Me.EtiquetaNumeroHijo.TabIndex = 125
        Me.EtiquetaNumeroHijo.Text = "Número :"
        Me.EtiquetaTipoDocumentoHijo.AutoSize = True
        Me.EtiquetaTipoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTipoDocumentoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTipoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTipoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTipoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTipoDocumentoHijo.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaTipoDocumentoHijo.Name = "EtiquetaTipoDocumentoHijo"
        Me.EtiquetaTipoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTipoDocumentoHijo.Size = New System.Drawing.Size(32, 16)
        Me.EtiquetaTipoDocumentoHijo.TabIndex = 124
        Me.EtiquetaTipoDocumentoHijo.Text = "Tipo :"
        Me.ListaHijoRegistro.BackColor = System.Drawing.SystemColors.Window
        Me.ListaHijoRegistro.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaHijoRegistro.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaHijoRegistro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaHijoRegistro.ItemHeight = 14
        Me.ListaHijoRegistro.Location = New System.Drawing.Point(256, 112)
        Me.ListaHijoRegistro.Name = "ListaHijoRegistro"
        Me.ListaHijoRegistro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaHijoRegistro.Size = New System.Drawing.Size(329, 74)
        Me.ListaHijoRegistro.TabIndex = 59
        Me.TextoObservacionHijo.AcceptsReturn = True
        Me.TextoObservacionHijo.AutoSize = False
        Me.TextoObservacionHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoObservacionHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObservacionHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObservacionHijo.Location = New System.Drawing.Point(96, 216)
        Me.TextoObservacionHijo.MaxLength = 0
        Me.TextoObservacionHijo.Name = "TextoObservacionHijo"
        Me.TextoObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObservacionHijo.Size = New System.Drawing.Size(497, 19)
        Me.TextoObservacionHijo.TabIndex = 46
        Me.TextoObservacionHijo.Text = ""
        Me.BotonRegistrarHijo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrarHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrarHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrarHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrarHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrarHijo.Location = New System.Drawing.Point(488, 56)
        Me.BotonRegistrarHijo.Name = "BotonRegistrarHijo"
        Me.BotonRegistrarHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrarHijo.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrarHijo.TabIndex = 58
        Me.BotonRegistrarHijo.Text = "&Registrar hijo"
        Me.TextoNombreHijo.AcceptsReturn = True
        Me.TextoNombreHijo.AutoSize = False
        Me.TextoNombreHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombreHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreHijo.Location = New System.Drawing.Point(120, 24)
        Me.TextoNombreHijo.MaxLength = 45
        Me.TextoNombreHijo.Name = "TextoNombreHijo"
        Me.TextoNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreHijo.Size = New System.Drawing.Size(233, 19)
        Me.TextoNombreHijo.TabIndex = 39
        Me.TextoNombreHijo.Text = ""
        Me.TextoNacimientoHijo.AcceptsReturn = True
        Me.TextoNacimientoHijo.AutoSize = False
        Me.TextoNacimientoHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimientoHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimientoHijo.Location = New System.Drawing.Point(120, 56)
        Me.TextoNacimientoHijo.MaxLength = 10
        Me.TextoNacimientoHijo.Name = "TextoNacimientoHijo"
        Me.TextoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimientoHijo.Size = New System.Drawing.Size(65, 19)
        Me.TextoNacimientoHijo.TabIndex = 40
        Me.TextoNacimientoHijo.Text = ""
        Me.EtiquetaObservacionHijo.AutoSize = True
        Me.EtiquetaObservacionHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaObservacionHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaObservacionHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaObservacionHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaObservacionHijo.Location = New System.Drawing.Point(8, 216)
        Me.EtiquetaObservacionHijo.Name = "EtiquetaObservacionHijo"
        Me.EtiquetaObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaObservacionHijo.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaObservacionHijo.TabIndex = 107
        Me.EtiquetaObservacionHijo.Text = "Observaciones :"
        Me.EtiquetaHijoRegistrado.AutoSize = True
        Me.EtiquetaHijoRegistrado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaHijoRegistrado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaHijoRegistrado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaHijoRegistrado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaHijoRegistrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaHijoRegistrado.Location = New System.Drawing.Point(256, 96)
        Me.EtiquetaHijoRegistrado.Name = "EtiquetaHijoRegistrado"
    End Sub
#End Region
End Class
