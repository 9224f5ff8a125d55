Partial Friend Class MEmpleado
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
        'Puede modificarse utilizando el Diseñador de Windows Forms.
        'No lo modifique con el editor de código.
        Me.EtiquetaNumero.Location = New System.Drawing.Point(16, 80)
        Me.EtiquetaNumero.Name = "EtiquetaNumero"
        Me.EtiquetaNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumero.Size = New System.Drawing.Size(49, 17)
        Me.EtiquetaNumero.TabIndex = 100
        Me.EtiquetaNumero.Text = "Número :"
        Me.EtiquetaTipoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTipoDocumento.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTipoDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTipoDocumento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTipoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTipoDocumento.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaTipoDocumento.Name = "EtiquetaTipoDocumento"
        Me.EtiquetaTipoDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTipoDocumento.Size = New System.Drawing.Size(33, 17)
        Me.EtiquetaTipoDocumento.TabIndex = 99
        Me.EtiquetaTipoDocumento.Text = "Tipo :"
        Me.TextoApellido.AcceptsReturn = True
        Me.TextoApellido.AutoSize = False
        Me.TextoApellido.BackColor = System.Drawing.SystemColors.Window
        Me.TextoApellido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoApellido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoApellido.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoApellido.Location = New System.Drawing.Point(160, 24)
        Me.TextoApellido.MaxLength = 20
        Me.TextoApellido.Name = "TextoApellido"
        Me.TextoApellido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoApellido.Size = New System.Drawing.Size(153, 19)
        Me.TextoApellido.TabIndex = 1
        Me.TextoApellido.Text = ""
        Me.TextoNombre.AcceptsReturn = True
        Me.TextoNombre.AutoSize = False
        Me.TextoNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombre.Location = New System.Drawing.Point(416, 24)
        Me.TextoNombre.MaxLength = 25
        Me.TextoNombre.Name = "TextoNombre"
        Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombre.Size = New System.Drawing.Size(185, 19)
        Me.TextoNombre.TabIndex = 2
        Me.TextoNombre.Text = ""
        Me.TextoEmail.AcceptsReturn = True
        Me.TextoEmail.AutoSize = False
        Me.TextoEmail.BackColor = System.Drawing.SystemColors.Window
        Me.TextoEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoEmail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoEmail.Location = New System.Drawing.Point(120, 240)
        Me.TextoEmail.MaxLength = 50
        Me.TextoEmail.Name = "TextoEmail"
        Me.TextoEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoEmail.Size = New System.Drawing.Size(193, 19)
        Me.TextoEmail.TabIndex = 13
        Me.TextoEmail.Text = ""
        Me.CombinadaProvincia.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaProvincia.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaProvincia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaProvincia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaProvincia.Location = New System.Drawing.Point(320, 168)
        Me.CombinadaProvincia.Name = "CombinadaProvincia"
        Me.CombinadaProvincia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaProvincia.Size = New System.Drawing.Size(225, 22)
        Me.CombinadaProvincia.Sorted = True
        Me.CombinadaProvincia.TabIndex = 11
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.BotonCentroCostoRapido)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.CombinadaCentroCosto)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaCentroCosto)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.BotonCategoriaRapido)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.BotonValidar)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.CombinadaRemuneracionAsignada)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaRemuneracionAsignada)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCargo)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.CombinadaOSocial)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DisenoSIJP)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoEgreso)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.CombinadaTurno)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoSector)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoSindicato)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.CombinadaCategoria)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoObra)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCUIL)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoAFJP)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoObservacion)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoOrden)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoIngreso)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DiseñoContratacion)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DiseñoJubilacion)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiqutaOSocial)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaEgreso)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.Label1)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaRequeridoCUIL)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaTurno)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaSector)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaSindicato)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaCargo)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaCategoria)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaObra)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaCUIL)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaAFJP)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaObservaciones)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaOrden)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaFormatoIngreso)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaIngreso)
        Me._OrejaEmpleado_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._OrejaEmpleado_TabPage1.Name = "_OrejaEmpleado_TabPage1"
        Me._OrejaEmpleado_TabPage1.Size = New System.Drawing.Size(619, 439)
        Me._OrejaEmpleado_TabPage1.TabIndex = 1
        Me._OrejaEmpleado_TabPage1.Text = "D. del empleado"
        Me.BotonCentroCostoRapido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCentroCostoRapido.Location = New System.Drawing.Point(96, 349)
        Me.BotonCentroCostoRapido.Name = "BotonCentroCostoRapido"
        Me.BotonCentroCostoRapido.Size = New System.Drawing.Size(24, 24)
        Me.BotonCentroCostoRapido.TabIndex = 29
        Me.BotonCentroCostoRapido.Text = ">"
        Me.CombinadaCentroCosto.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCentroCosto.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCentroCosto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaCentroCosto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCentroCosto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCentroCosto.Location = New System.Drawing.Point(120, 349)
        Me.CombinadaCentroCosto.Name = "CombinadaCentroCosto"
        Me.CombinadaCentroCosto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCentroCosto.Size = New System.Drawing.Size(136, 22)
        Me.CombinadaCentroCosto.Sorted = True
        Me.CombinadaCentroCosto.TabIndex = 30
        Me.EtiquetaCentroCosto.AutoSize = True
        Me.EtiquetaCentroCosto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCentroCosto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCentroCosto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCentroCosto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCentroCosto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCentroCosto.Location = New System.Drawing.Point(24, 352)
        Me.EtiquetaCentroCosto.Name = "EtiquetaCentroCosto"
        Me.EtiquetaCentroCosto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCentroCosto.Size = New System.Drawing.Size(66, 16)
        Me.EtiquetaCentroCosto.TabIndex = 152
        Me.EtiquetaCentroCosto.Text = "C. de costo :"
        Me.BotonCategoriaRapido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCategoriaRapido.Location = New System.Drawing.Point(96, 160)
        Me.BotonCategoriaRapido.Name = "BotonCategoriaRapido"
        Me.BotonCategoriaRapido.Size = New System.Drawing.Size(24, 24)
        Me.BotonCategoriaRapido.TabIndex = 23
        Me.BotonCategoriaRapido.Text = ">"
        Me.BotonValidar.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.BotonValidar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonValidar.Location = New System.Drawing.Point(256, 96)
        Me.BotonValidar.Name = "BotonValidar"
        Me.BotonValidar.Size = New System.Drawing.Size(88, 24)
        Me.BotonValidar.TabIndex = 22
        Me.BotonValidar.Text = "&Validar C.U.I.L."
        Me.CombinadaRemuneracionAsignada.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaRemuneracionAsignada.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaRemuneracionAsignada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaRemuneracionAsignada.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaRemuneracionAsignada.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaRemuneracionAsignada.ItemHeight = 14
        Me.CombinadaRemuneracionAsignada.Location = New System.Drawing.Point(424, 32)
        Me.CombinadaRemuneracionAsignada.Name = "CombinadaRemuneracionAsignada"
        Me.CombinadaRemuneracionAsignada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaRemuneracionAsignada.Size = New System.Drawing.Size(184, 22)
        Me.CombinadaRemuneracionAsignada.Sorted = True
        Me.CombinadaRemuneracionAsignada.TabIndex = 149
        Me.EtiquetaRemuneracionAsignada.AutoSize = True
        Me.EtiquetaRemuneracionAsignada.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaRemuneracionAsignada.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaRemuneracionAsignada.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaRemuneracionAsignada.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaRemuneracionAsignada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaRemuneracionAsignada.Location = New System.Drawing.Point(432, 16)
        Me.EtiquetaRemuneracionAsignada.Name = "EtiquetaRemuneracionAsignada"
        Me.EtiquetaRemuneracionAsignada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaRemuneracionAsignada.Size = New System.Drawing.Size(129, 16)
        Me.EtiquetaRemuneracionAsignada.TabIndex = 150
        Me.EtiquetaRemuneracionAsignada.Text = "Remuneración asignada :"
        Me.TextoCargo.Location = New System.Drawing.Point(120, 224)
        Me.TextoCargo.MaxLength = 20
        Me.TextoCargo.Name = "TextoCargo"
        Me.TextoCargo.Size = New System.Drawing.Size(136, 20)
        Me.TextoCargo.TabIndex = 148
        Me.TextoCargo.Text = ""
        Me.CombinadaOSocial.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaOSocial.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaOSocial.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaOSocial.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaOSocial.ItemHeight = 14
        Me.CombinadaOSocial.Location = New System.Drawing.Point(136, 376)
        Me.CombinadaOSocial.Name = "CombinadaOSocial"
        Me.CombinadaOSocial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaOSocial.Size = New System.Drawing.Size(472, 22)
        Me.CombinadaOSocial.TabIndex = 30
        Me.DisenoSIJP.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoSIJP.Controls.Add(Me.CombinadaSituacion)
        Me.DisenoSIJP.Controls.Add(Me.CombinadaCondicion)
        Me.DisenoSIJP.Controls.Add(Me.CombinadaActividad)
        Me.DisenoSIJP.Controls.Add(Me.CombinadaZona)
        Me.DisenoSIJP.Controls.Add(Me.CombinadaContratacion)
        Me.DisenoSIJP.Controls.Add(Me.EtiquetaSituacion)
        Me.DisenoSIJP.Controls.Add(Me.EtiquetaCondicion)
        Me.DisenoSIJP.Controls.Add(Me.EtiquetaActividad)
        Me.DisenoSIJP.Controls.Add(Me.EtiquetaZona)
        Me.DisenoSIJP.Controls.Add(Me.EtiquetaContratacion)
        Me.DisenoSIJP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoSIJP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoSIJP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoSIJP.Location = New System.Drawing.Point(264, 144)
        Me.DisenoSIJP.Name = "DisenoSIJP"
        Me.DisenoSIJP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoSIJP.Size = New System.Drawing.Size(345, 225)
        Me.DisenoSIJP.TabIndex = 141
        Me.DisenoSIJP.TabStop = False
        Me.DisenoSIJP.Text = "Códigos de reducción para sistema SICOSS"
        Me.CombinadaSituacion.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaSituacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaSituacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaSituacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaSituacion.ItemHeight = 14
        Me.CombinadaSituacion.Location = New System.Drawing.Point(8, 32)
        Me.CombinadaSituacion.Name = "CombinadaSituacion"
        Me.CombinadaSituacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaSituacion.Size = New System.Drawing.Size(329, 22)
        Me.CombinadaSituacion.TabIndex = 35
        Me.CombinadaCondicion.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCondicion.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCondicion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCondicion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCondicion.ItemHeight = 14
        Me.CombinadaCondicion.Location = New System.Drawing.Point(8, 72)
        Me.CombinadaCondicion.Name = "CombinadaCondicion"
        Me.CombinadaCondicion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCondicion.Size = New System.Drawing.Size(329, 22)
        Me.CombinadaCondicion.TabIndex = 36
        Me.CombinadaActividad.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaActividad.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaActividad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaActividad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaActividad.ItemHeight = 14
        Me.CombinadaActividad.Location = New System.Drawing.Point(8, 112)
        Me.CombinadaActividad.Name = "CombinadaActividad"
        Me.CombinadaActividad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaActividad.Size = New System.Drawing.Size(329, 22)
        Me.CombinadaActividad.TabIndex = 37
        Me.CombinadaZona.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaZona.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaZona.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaZona.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaZona.ItemHeight = 14
        Me.CombinadaZona.Location = New System.Drawing.Point(8, 152)
        Me.CombinadaZona.Name = "CombinadaZona"
        Me.CombinadaZona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaZona.Size = New System.Drawing.Size(329, 22)
        Me.CombinadaZona.TabIndex = 38
        Me.CombinadaContratacion.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaContratacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaContratacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaContratacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaContratacion.ItemHeight = 14
        Me.CombinadaContratacion.Location = New System.Drawing.Point(8, 192)
        Me.CombinadaContratacion.Name = "CombinadaContratacion"
        Me.CombinadaContratacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaContratacion.Size = New System.Drawing.Size(329, 22)
        Me.CombinadaContratacion.TabIndex = 39
        Me.EtiquetaSituacion.AutoSize = True
        Me.EtiquetaSituacion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaSituacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaSituacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaSituacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaSituacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaSituacion.Location = New System.Drawing.Point(24, 16)
        Me.EtiquetaSituacion.Name = "EtiquetaSituacion"
        Me.EtiquetaSituacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaSituacion.Size = New System.Drawing.Size(55, 16)
        Me.EtiquetaSituacion.TabIndex = 146
        Me.EtiquetaSituacion.Text = "Situación :"
        Me.EtiquetaCondicion.AutoSize = True
        Me.EtiquetaCondicion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCondicion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCondicion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCondicion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCondicion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCondicion.Location = New System.Drawing.Point(24, 56)
        Me.EtiquetaCondicion.Name = "EtiquetaCondicion"
        Me.EtiquetaCondicion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCondicion.Size = New System.Drawing.Size(59, 16)
        Me.EtiquetaCondicion.TabIndex = 145
        Me.EtiquetaCondicion.Text = "Condición :"
        Me.EtiquetaActividad.AutoSize = True
        Me.EtiquetaActividad.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaActividad.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaActividad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaActividad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaActividad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaActividad.Location = New System.Drawing.Point(24, 96)
        Me.EtiquetaActividad.Name = "EtiquetaActividad"
        Me.EtiquetaActividad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaActividad.Size = New System.Drawing.Size(55, 16)
        Me.EtiquetaActividad.TabIndex = 144
        Me.EtiquetaActividad.Text = "Actividad :"
        Me.EtiquetaZona.AutoSize = True
        Me.EtiquetaZona.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaZona.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaZona.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaZona.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaZona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaZona.Location = New System.Drawing.Point(24, 136)
        Me.EtiquetaZona.Name = "EtiquetaZona"
        Me.EtiquetaZona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaZona.Size = New System.Drawing.Size(35, 16)
        Me.EtiquetaZona.TabIndex = 143
        Me.EtiquetaZona.Text = "Zona :"
        Me.EtiquetaContratacion.AutoSize = True
        Me.EtiquetaContratacion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaContratacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaContratacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaContratacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaContratacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaContratacion.Location = New System.Drawing.Point(24, 176)
        Me.EtiquetaContratacion.Name = "EtiquetaContratacion"
        Me.EtiquetaContratacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaContratacion.Size = New System.Drawing.Size(72, 16)
        Me.EtiquetaContratacion.TabIndex = 142
        Me.EtiquetaContratacion.Text = "Contratación :"
        Me.TextoEgreso.AcceptsReturn = True
        Me.TextoEgreso.AutoSize = False
        Me.TextoEgreso.BackColor = System.Drawing.SystemColors.Window
        Me.TextoEgreso.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoEgreso.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoEgreso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoEgreso.Location = New System.Drawing.Point(152, 40)
        Me.TextoEgreso.MaxLength = 10
        Me.TextoEgreso.Name = "TextoEgreso"
        Me.TextoEgreso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoEgreso.Size = New System.Drawing.Size(73, 19)
        Me.TextoEgreso.TabIndex = 19
        Me.TextoEgreso.Text = ""
        Me.CombinadaTurno.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaTurno.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaTurno.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaTurno.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaTurno.Items.AddRange(New Object() {"Intermedio", "Mañana", "Noche", "Tarde"})
        Me.CombinadaTurno.Location = New System.Drawing.Point(120, 128)
        Me.CombinadaTurno.Name = "CombinadaTurno"
        Me.CombinadaTurno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaTurno.Size = New System.Drawing.Size(137, 22)
        Me.CombinadaTurno.Sorted = True
        Me.CombinadaTurno.TabIndex = 22
        Me.TextoSector.AcceptsReturn = True
        Me.TextoSector.AutoSize = False
        Me.TextoSector.BackColor = System.Drawing.SystemColors.Window
        Me.TextoSector.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoSector.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoSector.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoSector.Location = New System.Drawing.Point(120, 192)
        Me.TextoSector.MaxLength = 20
        Me.TextoSector.Name = "TextoSector"
        Me.TextoSector.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoSector.Size = New System.Drawing.Size(137, 19)
        Me.TextoSector.TabIndex = 24
        Me.TextoSector.Text = ""
        Me.TextoSindicato.AcceptsReturn = True
        Me.TextoSindicato.AutoSize = False
        Me.TextoSindicato.BackColor = System.Drawing.SystemColors.Window
        Me.TextoSindicato.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoSindicato.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoSindicato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoSindicato.Location = New System.Drawing.Point(120, 320)
        Me.TextoSindicato.MaxLength = 10
        Me.TextoSindicato.Name = "TextoSindicato"
        Me.TextoSindicato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoSindicato.Size = New System.Drawing.Size(137, 19)
        Me.TextoSindicato.TabIndex = 28
        Me.TextoSindicato.Text = ""
        Me.CombinadaCategoria.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCategoria.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaCategoria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCategoria.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCategoria.Location = New System.Drawing.Point(120, 160)
        Me.CombinadaCategoria.Name = "CombinadaCategoria"
        Me.CombinadaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCategoria.Size = New System.Drawing.Size(136, 22)
        Me.CombinadaCategoria.Sorted = True
        Me.CombinadaCategoria.TabIndex = 23
        Me.TextoObra.AcceptsReturn = True
        Me.TextoObra.AutoSize = False
        Me.TextoObra.BackColor = System.Drawing.SystemColors.Window
        Me.TextoObra.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObra.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObra.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObra.Location = New System.Drawing.Point(120, 288)
        Me.TextoObra.MaxLength = 20
        Me.TextoObra.Name = "TextoObra"
        Me.TextoObra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObra.Size = New System.Drawing.Size(137, 19)
        Me.TextoObra.TabIndex = 27
        Me.TextoObra.Text = ""
        Me.TextoCUIL.AcceptsReturn = True
        Me.TextoCUIL.AutoSize = False
        Me.TextoCUIL.BackColor = System.Drawing.SystemColors.Window
        Me.TextoCUIL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCUIL.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCUIL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCUIL.Location = New System.Drawing.Point(120, 96)
        Me.TextoCUIL.MaxLength = 13
        Me.TextoCUIL.Name = "TextoCUIL"
        Me.TextoCUIL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCUIL.Size = New System.Drawing.Size(105, 19)
        Me.TextoCUIL.TabIndex = 21
        Me.TextoCUIL.Text = ""
        Me.TextoAFJP.AcceptsReturn = True
        Me.TextoAFJP.AutoSize = False
        Me.TextoAFJP.BackColor = System.Drawing.SystemColors.Window
        Me.TextoAFJP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoAFJP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoAFJP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoAFJP.Location = New System.Drawing.Point(120, 256)
        Me.TextoAFJP.MaxLength = 12
        Me.TextoAFJP.Name = "TextoAFJP"
        Me.TextoAFJP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoAFJP.Size = New System.Drawing.Size(137, 19)
        Me.TextoAFJP.TabIndex = 26
        Me.TextoAFJP.Text = ""
        Me.TextoObservacion.AcceptsReturn = True
        Me.TextoObservacion.AutoSize = False
        Me.TextoObservacion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObservacion.Location = New System.Drawing.Point(136, 408)
        Me.TextoObservacion.MaxLength = 100
        Me.TextoObservacion.Name = "TextoObservacion"
        Me.TextoObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObservacion.Size = New System.Drawing.Size(472, 19)
        Me.TextoObservacion.TabIndex = 30
        Me.TextoObservacion.Text = ""
        Me.TextoOrden.AcceptsReturn = True
        Me.TextoOrden.AutoSize = False
        Me.TextoOrden.BackColor = System.Drawing.SystemColors.Window
        Me.TextoOrden.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoOrden.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoOrden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoOrden.Location = New System.Drawing.Point(152, 64)
        Me.TextoOrden.MaxLength = 4
        Me.TextoOrden.Name = "TextoOrden"
        Me.TextoOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrden.Size = New System.Drawing.Size(49, 19)
        Me.TextoOrden.TabIndex = 20
        Me.TextoOrden.Text = ""
        Me.TextoIngreso.AcceptsReturn = True
        Me.TextoIngreso.AutoSize = False
        Me.TextoIngreso.BackColor = System.Drawing.SystemColors.Window
        Me.TextoIngreso.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoIngreso.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoIngreso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoIngreso.Location = New System.Drawing.Point(152, 16)
        Me.TextoIngreso.MaxLength = 10
        Me.TextoIngreso.Name = "TextoIngreso"
        Me.TextoIngreso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoIngreso.Size = New System.Drawing.Size(73, 19)
        Me.TextoIngreso.TabIndex = 18
        Me.TextoIngreso.Text = ""
        Me.DiseñoContratacion.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoContratacion.Controls.Add(Me.OpcionMensual)
        Me.DiseñoContratacion.Controls.Add(Me.OpcionJornal)
        Me.DiseñoContratacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoContratacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoContratacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoContratacion.Location = New System.Drawing.Point(360, 72)
        Me.DiseñoContratacion.Name = "DiseñoContratacion"
        Me.DiseñoContratacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoContratacion.Size = New System.Drawing.Size(121, 65)
        Me.DiseñoContratacion.TabIndex = 97
        Me.DiseñoContratacion.TabStop = False
        Me.DiseñoContratacion.Text = "Contratación"
        Me.OpcionMensual.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionMensual.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionMensual.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionMensual.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionMensual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionMensual.Location = New System.Drawing.Point(8, 40)
        Me.OpcionMensual.Name = "OpcionMensual"
        Me.OpcionMensual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionMensual.Size = New System.Drawing.Size(104, 17)
        Me.OpcionMensual.TabIndex = 32
        Me.OpcionMensual.TabStop = True
        Me.OpcionMensual.Text = "Mensualizado"
        Me.OpcionJornal.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionJornal.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionJornal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionJornal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionJornal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionJornal.Location = New System.Drawing.Point(8, 16)
        Me.OpcionJornal.Name = "OpcionJornal"
        Me.OpcionJornal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionJornal.Size = New System.Drawing.Size(104, 17)
        Me.OpcionJornal.TabIndex = 31
        Me.OpcionJornal.TabStop = True
        Me.OpcionJornal.Text = "Jornalizado"
        Me.DiseñoJubilacion.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoJubilacion.Controls.Add(Me.OpcionEstado)
        Me.DiseñoJubilacion.Controls.Add(Me.OpcionPrivada)
        Me.DiseñoJubilacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoJubilacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoJubilacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoJubilacion.Location = New System.Drawing.Point(488, 72)
        Me.DiseñoJubilacion.Name = "DiseñoJubilacion"
        Me.DiseñoJubilacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoJubilacion.Size = New System.Drawing.Size(121, 65)
        Me.DiseñoJubilacion.TabIndex = 96
        Me.DiseñoJubilacion.TabStop = False
        Me.DiseñoJubilacion.Text = "Opción jubilación"
        Me.OpcionEstado.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionEstado.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionEstado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionEstado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionEstado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEstado.Location = New System.Drawing.Point(16, 16)
        Me.OpcionEstado.Name = "OpcionEstado"
        Me.OpcionEstado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionEstado.Size = New System.Drawing.Size(96, 17)
        Me.OpcionEstado.TabIndex = 33
        Me.OpcionEstado.TabStop = True
        Me.OpcionEstado.Text = "Estatal"
        Me.OpcionPrivada.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionPrivada.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionPrivada.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionPrivada.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionPrivada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionPrivada.Location = New System.Drawing.Point(16, 40)
        Me.OpcionPrivada.Name = "OpcionPrivada"
        Me.OpcionPrivada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionPrivada.Size = New System.Drawing.Size(96, 17)
        Me.OpcionPrivada.TabIndex = 34
        Me.OpcionPrivada.TabStop = True
        Me.OpcionPrivada.Text = "Privada"
        Me.EtiqutaOSocial.AutoSize = True
        Me.EtiqutaOSocial.BackColor = System.Drawing.SystemColors.Control
        Me.EtiqutaOSocial.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiqutaOSocial.FlatStyle = System.Windows.Forms.FlatStyle.System
    End Sub
#End Region 
End Class
