Partial Class CEmpleado
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CEmpleado))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.BotonSalir = New System.Windows.Forms.Button
		Me.CombinadaEmpleado = New System.Windows.Forms.ComboBox
		Me.OrejaEmpleado = New System.Windows.Forms.TabControl
		Me._OrejaEmpleado_TabPage0 = New System.Windows.Forms.TabPage
		Me.EtiquetaApellido = New System.Windows.Forms.Label
		Me.EtiquetaNombre = New System.Windows.Forms.Label
		Me.EtiquetaDomicilio = New System.Windows.Forms.Label
		Me.EtiquetaLocalidad = New System.Windows.Forms.Label
		Me.EtiquetaCP = New System.Windows.Forms.Label
		Me.EtiquetaProvincia = New System.Windows.Forms.Label
		Me.EtiquetaTelefono = New System.Windows.Forms.Label
		Me.EtiquetaNacimiento = New System.Windows.Forms.Label
		Me.EtiquetaFormatoNacimiento = New System.Windows.Forms.Label
		Me.EtiquetaNacionalidad = New System.Windows.Forms.Label
		Me.EtiquetaCivil = New System.Windows.Forms.Label
		Me._EtiquetaEmail_1 = New System.Windows.Forms.Label
		Me.EtiquetaEmailURL = New System.Windows.Forms.Label
		Me.TextoNombre = New System.Windows.Forms.TextBox
		Me.TextoApellido = New System.Windows.Forms.TextBox
		Me.DiseñoDocumento = New System.Windows.Forms.GroupBox
		Me.TextoTipo = New System.Windows.Forms.TextBox
		Me.TextoNumero = New System.Windows.Forms.TextBox
		Me.EtiquetaTipoDocumento = New System.Windows.Forms.Label
		Me.EtiquetaNumero = New System.Windows.Forms.Label
		Me.TextoDomicilio = New System.Windows.Forms.TextBox
		Me.TextoLocalidad = New System.Windows.Forms.TextBox
		Me.TextoCP = New System.Windows.Forms.TextBox
		Me.TextoProvincia = New System.Windows.Forms.TextBox
		Me.TextoTelefono = New System.Windows.Forms.TextBox
		Me.TextoNacimiento = New System.Windows.Forms.TextBox
		Me.TextoNacionalidad = New System.Windows.Forms.TextBox
		Me.TextoCivil = New System.Windows.Forms.TextBox
		Me._OrejaEmpleado_TabPage1 = New System.Windows.Forms.TabPage
		Me.TextoRemuneracionAsignada = New System.Windows.Forms.TextBox
		Me.EtiquetaRemuneracionAsignada = New System.Windows.Forms.Label
		Me.EtiquetaTurno = New System.Windows.Forms.Label
		Me.EtiquetaSector = New System.Windows.Forms.Label
		Me.EtiquetaSindicato = New System.Windows.Forms.Label
		Me.EtiquetaCargo = New System.Windows.Forms.Label
		Me.EtiquetaCategoria = New System.Windows.Forms.Label
		Me.EtiquetaObra = New System.Windows.Forms.Label
		Me.EtiquetaCUIL = New System.Windows.Forms.Label
		Me.EtiquetaAFJP = New System.Windows.Forms.Label
		Me.EtiquetaObservaciones = New System.Windows.Forms.Label
		Me.EtiquetaOrden = New System.Windows.Forms.Label
		Me.EtiquetaFormatoIngreso = New System.Windows.Forms.Label
		Me.EtiquetaIngreso = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.EtiquetaEgreso = New System.Windows.Forms.Label
		Me.EtiqutaOSocial = New System.Windows.Forms.Label
		Me.TextoSector = New System.Windows.Forms.TextBox
		Me.TextoSindicato = New System.Windows.Forms.TextBox
		Me.TextoObra = New System.Windows.Forms.TextBox
		Me.TextoCUIL = New System.Windows.Forms.TextBox
		Me.TextoAFJP = New System.Windows.Forms.TextBox
		Me.TextoObservacion = New System.Windows.Forms.TextBox
		Me.TextoOrden = New System.Windows.Forms.TextBox
		Me.TextoIngreso = New System.Windows.Forms.TextBox
		Me.DiseñoContratacion = New System.Windows.Forms.GroupBox
		Me.TextoContratacion = New System.Windows.Forms.TextBox
		Me.DiseñoJubilacion = New System.Windows.Forms.GroupBox
		Me.TextoJubilacion = New System.Windows.Forms.TextBox
		Me.TextoTurno = New System.Windows.Forms.TextBox
		Me.TextoCategoria = New System.Windows.Forms.TextBox
		Me.TextoCargo = New System.Windows.Forms.TextBox
		Me.TextoEgreso = New System.Windows.Forms.TextBox
		Me.DisenoSIJP = New System.Windows.Forms.GroupBox
		Me.TextoContratacionSIJP = New System.Windows.Forms.TextBox
		Me.TextoZona = New System.Windows.Forms.TextBox
		Me.TextoActividad = New System.Windows.Forms.TextBox
		Me.TextoCondicion = New System.Windows.Forms.TextBox
		Me.TextoSituacion = New System.Windows.Forms.TextBox
		Me.EtiquetaSituacion = New System.Windows.Forms.Label
		Me.EtiquetaCondicion = New System.Windows.Forms.Label
		Me.EtiquetaActividad = New System.Windows.Forms.Label
		Me.EtiquetaZona = New System.Windows.Forms.Label
		Me.EtiquetaContratacion = New System.Windows.Forms.Label
		Me.TextoOSocial = New System.Windows.Forms.TextBox
		Me._OrejaEmpleado_TabPage2 = New System.Windows.Forms.TabPage
		Me.DiseñoConyuge = New System.Windows.Forms.GroupBox
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.DiseñoDocumentoConyuge = New System.Windows.Forms.GroupBox
		Me.TextoNumeroConyuge = New System.Windows.Forms.TextBox
		Me.TextoTipoConyuge = New System.Windows.Forms.TextBox
		Me.EtiquetaNumeroConyuge = New System.Windows.Forms.Label
		Me.EtiquetaTipoDocumentoConyuge = New System.Windows.Forms.Label
		Me.TextoNacionalidadConyuge = New System.Windows.Forms.TextBox
		Me.TextoNombreConyuge = New System.Windows.Forms.TextBox
		Me.TextoNacimientoConyuge = New System.Windows.Forms.TextBox
		Me.EtiquetaNacionalidadConyuge = New System.Windows.Forms.Label
		Me.EtiquetaNombreConyuge = New System.Windows.Forms.Label
		Me.EtiquetaFormatoNacimientoConyuge = New System.Windows.Forms.Label
		Me.EtiquetaNacimientoConyuge = New System.Windows.Forms.Label
		Me.DiseñoHijo = New System.Windows.Forms.GroupBox
		Me.TablaHijos = New System.Windows.Forms.ListView
		Me.Picture2 = New System.Windows.Forms.Panel
		Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox
		Me.TextoNumeroHijo = New System.Windows.Forms.TextBox
		Me.TextoTipoHijo = New System.Windows.Forms.TextBox
		Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label
		Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label
		Me.TextoObservacionHijo = New System.Windows.Forms.TextBox
		Me.TextoNombreHijo = New System.Windows.Forms.TextBox
		Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox
		Me.EtiquetaObservacionHijo = New System.Windows.Forms.Label
		Me.EtiquetaHijoRegistrado = New System.Windows.Forms.Label
		Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label
		Me.EtiquetaNombreHijo = New System.Windows.Forms.Label
		Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label
		Me._OrejaEmpleado_TabPage3 = New System.Windows.Forms.TabPage
		Me.TablaConceptoActual = New System.Windows.Forms.ListView
		Me.EtiquetaMultiActual = New System.Windows.Forms.Label
		Me.EtiquetaValorActual = New System.Windows.Forms.Label
		Me.TextoMultiActual = New System.Windows.Forms.TextBox
		Me.TextoValorActual = New System.Windows.Forms.TextBox
		Me.Image4 = New System.Windows.Forms.PictureBox
		Me.Image3 = New System.Windows.Forms.PictureBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.EtiquetaEmpleado = New System.Windows.Forms.Label
		Me.EtiquetaEmail = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.BotonListadoP = New System.Windows.Forms.Button
		Me.BotonListadoE = New System.Windows.Forms.Button
		Me.BotonListadoF = New System.Windows.Forms.Button
		Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
		Me.PrintDocumentoF = New System.Drawing.Printing.PrintDocument
		Me.PrintDocumentoE = New System.Drawing.Printing.PrintDocument
		Me.BotonCImpresion = New System.Windows.Forms.Button
		Me.BotonConfigE = New System.Windows.Forms.Button
		Me.BotonConfigF = New System.Windows.Forms.Button
		Me.CheckPrevisualizarP = New System.Windows.Forms.CheckBox
		Me.CheckPrevisualizarE = New System.Windows.Forms.CheckBox
		Me.CheckPrevisualizarF = New System.Windows.Forms.CheckBox
		Me.EtiquetaCentroCosto = New System.Windows.Forms.Label
		Me.TextoCentroCosto = New System.Windows.Forms.TextBox
		Me.OrejaEmpleado.SuspendLayout()
		Me._OrejaEmpleado_TabPage0.SuspendLayout()
		Me.DiseñoDocumento.SuspendLayout()
		Me._OrejaEmpleado_TabPage1.SuspendLayout()
		Me.DiseñoContratacion.SuspendLayout()
		Me.DiseñoJubilacion.SuspendLayout()
		Me.DisenoSIJP.SuspendLayout()
		Me._OrejaEmpleado_TabPage2.SuspendLayout()
		Me.DiseñoConyuge.SuspendLayout()
		Me.Picture1.SuspendLayout()
		Me.DiseñoDocumentoConyuge.SuspendLayout()
		Me.DiseñoHijo.SuspendLayout()
		Me.Picture2.SuspendLayout()
		Me.DiseñoDocumentoHijo.SuspendLayout()
		Me._OrejaEmpleado_TabPage3.SuspendLayout()
		CType(Me.EtiquetaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BotonSalir
		'
		Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
		Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonSalir.Location = New System.Drawing.Point(648, 408)
		Me.BotonSalir.Name = "BotonSalir"
		Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonSalir.Size = New System.Drawing.Size(105, 25)
		Me.BotonSalir.TabIndex = 51
		Me.BotonSalir.Text = "&Cerrar ventana"
		'
		'CombinadaEmpleado
		'
		Me.CombinadaEmpleado.BackColor = System.Drawing.SystemColors.Window
		Me.CombinadaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
		Me.CombinadaEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CombinadaEmpleado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CombinadaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CombinadaEmpleado.Location = New System.Drawing.Point(152, 8)
		Me.CombinadaEmpleado.Name = "CombinadaEmpleado"
		Me.CombinadaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CombinadaEmpleado.Size = New System.Drawing.Size(313, 22)
		Me.CombinadaEmpleado.TabIndex = 0
		'
		'OrejaEmpleado
		'
		Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage0)
		Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage1)
		Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage2)
		Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage3)
		Me.OrejaEmpleado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OrejaEmpleado.ItemSize = New System.Drawing.Size(42, 18)
		Me.OrejaEmpleado.Location = New System.Drawing.Point(8, 40)
		Me.OrejaEmpleado.Name = "OrejaEmpleado"
		Me.OrejaEmpleado.SelectedIndex = 0
		Me.OrejaEmpleado.Size = New System.Drawing.Size(627, 465)
		Me.OrejaEmpleado.TabIndex = 1
		'
		'_OrejaEmpleado_TabPage0
		'
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaApellido)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNombre)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaDomicilio)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaLocalidad)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaCP)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaProvincia)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaTelefono)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNacimiento)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaFormatoNacimiento)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNacionalidad)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaCivil)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me._EtiquetaEmail_1)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaEmailURL)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNombre)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoApellido)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.DiseñoDocumento)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoDomicilio)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoLocalidad)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoCP)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoProvincia)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoTelefono)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNacimiento)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNacionalidad)
		Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoCivil)
		Me._OrejaEmpleado_TabPage0.Location = New System.Drawing.Point(4, 22)
		Me._OrejaEmpleado_TabPage0.Name = "_OrejaEmpleado_TabPage0"
		Me._OrejaEmpleado_TabPage0.Size = New System.Drawing.Size(619, 439)
		Me._OrejaEmpleado_TabPage0.TabIndex = 0
		Me._OrejaEmpleado_TabPage0.Text = "Datos personales"
		'
		'EtiquetaApellido
		'
		Me.EtiquetaApellido.AutoSize = True
		Me.EtiquetaApellido.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaApellido.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaApellido.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaApellido.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaApellido.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaApellido.Location = New System.Drawing.Point(32, 24)
		Me.EtiquetaApellido.Name = "EtiquetaApellido"
		Me.EtiquetaApellido.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaApellido.Size = New System.Drawing.Size(118, 16)
		Me.EtiquetaApellido.TabIndex = 70
		Me.EtiquetaApellido.Text = "Apellido del empleado :"
		'
		'EtiquetaNombre
		'
		Me.EtiquetaNombre.AutoSize = True
		Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNombre.Location = New System.Drawing.Point(336, 24)
		Me.EtiquetaNombre.Name = "EtiquetaNombre"
		Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNombre.Size = New System.Drawing.Size(55, 16)
		Me.EtiquetaNombre.TabIndex = 71
		Me.EtiquetaNombre.Text = "Nombres :"
		'
		'EtiquetaDomicilio
		'
		Me.EtiquetaDomicilio.AutoSize = True
		Me.EtiquetaDomicilio.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaDomicilio.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaDomicilio.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaDomicilio.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaDomicilio.Location = New System.Drawing.Point(224, 72)
		Me.EtiquetaDomicilio.Name = "EtiquetaDomicilio"
		Me.EtiquetaDomicilio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaDomicilio.Size = New System.Drawing.Size(55, 16)
		Me.EtiquetaDomicilio.TabIndex = 72
		Me.EtiquetaDomicilio.Text = "Domicilio :"
		'
		'EtiquetaLocalidad
		'
		Me.EtiquetaLocalidad.AutoSize = True
		Me.EtiquetaLocalidad.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLocalidad.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLocalidad.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLocalidad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLocalidad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLocalidad.Location = New System.Drawing.Point(224, 104)
		Me.EtiquetaLocalidad.Name = "EtiquetaLocalidad"
		Me.EtiquetaLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLocalidad.Size = New System.Drawing.Size(57, 16)
		Me.EtiquetaLocalidad.TabIndex = 73
		Me.EtiquetaLocalidad.Text = "Localidad :"
		'
		'EtiquetaCP
		'
		Me.EtiquetaCP.AutoSize = True
		Me.EtiquetaCP.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCP.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCP.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCP.Location = New System.Drawing.Point(224, 136)
		Me.EtiquetaCP.Name = "EtiquetaCP"
		Me.EtiquetaCP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCP.Size = New System.Drawing.Size(79, 16)
		Me.EtiquetaCP.TabIndex = 74
		Me.EtiquetaCP.Text = "Código Postal :"
		'
		'EtiquetaProvincia
		'
		Me.EtiquetaProvincia.AutoSize = True
		Me.EtiquetaProvincia.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaProvincia.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaProvincia.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaProvincia.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaProvincia.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaProvincia.Location = New System.Drawing.Point(224, 168)
		Me.EtiquetaProvincia.Name = "EtiquetaProvincia"
		Me.EtiquetaProvincia.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaProvincia.Size = New System.Drawing.Size(55, 16)
		Me.EtiquetaProvincia.TabIndex = 75
		Me.EtiquetaProvincia.Text = "Provincia :"
		'
		'EtiquetaTelefono
		'
		Me.EtiquetaTelefono.AutoSize = True
		Me.EtiquetaTelefono.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaTelefono.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaTelefono.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaTelefono.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaTelefono.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaTelefono.Location = New System.Drawing.Point(24, 208)
		Me.EtiquetaTelefono.Name = "EtiquetaTelefono"
		Me.EtiquetaTelefono.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaTelefono.Size = New System.Drawing.Size(58, 16)
		Me.EtiquetaTelefono.TabIndex = 76
		Me.EtiquetaTelefono.Text = "Teléfonos :"
		'
		'EtiquetaNacimiento
		'
		Me.EtiquetaNacimiento.AutoSize = True
		Me.EtiquetaNacimiento.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNacimiento.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNacimiento.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNacimiento.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNacimiento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNacimiento.Location = New System.Drawing.Point(24, 336)
		Me.EtiquetaNacimiento.Name = "EtiquetaNacimiento"
		Me.EtiquetaNacimiento.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNacimiento.Size = New System.Drawing.Size(112, 16)
		Me.EtiquetaNacimiento.TabIndex = 77
		Me.EtiquetaNacimiento.Text = "Fecha de nacimiento :"
		'
		'EtiquetaFormatoNacimiento
		'
		Me.EtiquetaFormatoNacimiento.AutoSize = True
		Me.EtiquetaFormatoNacimiento.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaFormatoNacimiento.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaFormatoNacimiento.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaFormatoNacimiento.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaFormatoNacimiento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaFormatoNacimiento.Location = New System.Drawing.Point(224, 336)
		Me.EtiquetaFormatoNacimiento.Name = "EtiquetaFormatoNacimiento"
		Me.EtiquetaFormatoNacimiento.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaFormatoNacimiento.Size = New System.Drawing.Size(165, 16)
		Me.EtiquetaFormatoNacimiento.TabIndex = 78
		Me.EtiquetaFormatoNacimiento.Text = "Formato requerido : dd/mm/aaaa"
		'
		'EtiquetaNacionalidad
		'
		Me.EtiquetaNacionalidad.AutoSize = True
		Me.EtiquetaNacionalidad.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNacionalidad.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNacionalidad.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNacionalidad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNacionalidad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNacionalidad.Location = New System.Drawing.Point(24, 272)
		Me.EtiquetaNacionalidad.Name = "EtiquetaNacionalidad"
		Me.EtiquetaNacionalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNacionalidad.Size = New System.Drawing.Size(74, 16)
		Me.EtiquetaNacionalidad.TabIndex = 79
		Me.EtiquetaNacionalidad.Text = "Nacionalidad :"
		'
		'EtiquetaCivil
		'
		Me.EtiquetaCivil.AutoSize = True
		Me.EtiquetaCivil.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCivil.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCivil.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCivil.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCivil.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCivil.Location = New System.Drawing.Point(24, 304)
		Me.EtiquetaCivil.Name = "EtiquetaCivil"
		Me.EtiquetaCivil.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCivil.Size = New System.Drawing.Size(66, 16)
		Me.EtiquetaCivil.TabIndex = 80
		Me.EtiquetaCivil.Text = "Estado civil :"
		'
		'_EtiquetaEmail_1
		'
		Me._EtiquetaEmail_1.AutoSize = True
		Me._EtiquetaEmail_1.BackColor = System.Drawing.SystemColors.Control
		Me._EtiquetaEmail_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._EtiquetaEmail_1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me._EtiquetaEmail_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._EtiquetaEmail_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEmail.SetIndex(Me._EtiquetaEmail_1, CType(1, Short))
		Me._EtiquetaEmail_1.Location = New System.Drawing.Point(24, 240)
		Me._EtiquetaEmail_1.Name = "_EtiquetaEmail_1"
		Me._EtiquetaEmail_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._EtiquetaEmail_1.Size = New System.Drawing.Size(41, 16)
		Me._EtiquetaEmail_1.TabIndex = 111
		Me._EtiquetaEmail_1.Text = "E-mail :"
		'
		'EtiquetaEmailURL
		'
		Me.EtiquetaEmailURL.AutoSize = True
		Me.EtiquetaEmailURL.BackColor = System.Drawing.Color.Transparent
		Me.EtiquetaEmailURL.Cursor = System.Windows.Forms.Cursors.Hand
		Me.EtiquetaEmailURL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEmailURL.ForeColor = System.Drawing.Color.Blue
		Me.EtiquetaEmailURL.Location = New System.Drawing.Point(112, 240)
		Me.EtiquetaEmailURL.Name = "EtiquetaEmailURL"
		Me.EtiquetaEmailURL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEmailURL.Size = New System.Drawing.Size(0, 16)
		Me.EtiquetaEmailURL.TabIndex = 112
		'
		'TextoNombre
		'
		Me.TextoNombre.AcceptsReturn = True
		Me.TextoNombre.AutoSize = False
		Me.TextoNombre.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNombre.Location = New System.Drawing.Point(400, 24)
		Me.TextoNombre.MaxLength = 25
		Me.TextoNombre.Name = "TextoNombre"
		Me.TextoNombre.ReadOnly = True
		Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNombre.Size = New System.Drawing.Size(185, 19)
		Me.TextoNombre.TabIndex = 3
		Me.TextoNombre.Text = ""
		'
		'TextoApellido
		'
		Me.TextoApellido.AcceptsReturn = True
		Me.TextoApellido.AutoSize = False
		Me.TextoApellido.BackColor = System.Drawing.SystemColors.Control
		Me.TextoApellido.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoApellido.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoApellido.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoApellido.Location = New System.Drawing.Point(152, 24)
		Me.TextoApellido.MaxLength = 20
		Me.TextoApellido.Name = "TextoApellido"
		Me.TextoApellido.ReadOnly = True
		Me.TextoApellido.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoApellido.Size = New System.Drawing.Size(153, 19)
		Me.TextoApellido.TabIndex = 2
		Me.TextoApellido.Text = ""
		'
		'DiseñoDocumento
		'
		Me.DiseñoDocumento.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoDocumento.Controls.Add(Me.TextoTipo)
		Me.DiseñoDocumento.Controls.Add(Me.TextoNumero)
		Me.DiseñoDocumento.Controls.Add(Me.EtiquetaTipoDocumento)
		Me.DiseñoDocumento.Controls.Add(Me.EtiquetaNumero)
		Me.DiseñoDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoDocumento.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoDocumento.Location = New System.Drawing.Point(24, 64)
		Me.DiseñoDocumento.Name = "DiseñoDocumento"
		Me.DiseñoDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoDocumento.Size = New System.Drawing.Size(137, 129)
		Me.DiseñoDocumento.TabIndex = 52
		Me.DiseñoDocumento.TabStop = False
		Me.DiseñoDocumento.Text = "Documento"
		'
		'TextoTipo
		'
		Me.TextoTipo.AcceptsReturn = True
		Me.TextoTipo.AutoSize = False
		Me.TextoTipo.BackColor = System.Drawing.SystemColors.Control
		Me.TextoTipo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoTipo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoTipo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoTipo.Location = New System.Drawing.Point(8, 40)
		Me.TextoTipo.MaxLength = 0
		Me.TextoTipo.Name = "TextoTipo"
		Me.TextoTipo.ReadOnly = True
		Me.TextoTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoTipo.Size = New System.Drawing.Size(49, 19)
		Me.TextoTipo.TabIndex = 4
		Me.TextoTipo.Text = ""
		'
		'TextoNumero
		'
		Me.TextoNumero.AcceptsReturn = True
		Me.TextoNumero.AutoSize = False
		Me.TextoNumero.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNumero.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNumero.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNumero.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNumero.Location = New System.Drawing.Point(8, 96)
		Me.TextoNumero.MaxLength = 12
		Me.TextoNumero.Name = "TextoNumero"
		Me.TextoNumero.ReadOnly = True
		Me.TextoNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNumero.Size = New System.Drawing.Size(113, 19)
		Me.TextoNumero.TabIndex = 5
		Me.TextoNumero.Text = ""
		'
		'EtiquetaTipoDocumento
		'
		Me.EtiquetaTipoDocumento.AutoSize = True
		Me.EtiquetaTipoDocumento.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaTipoDocumento.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaTipoDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaTipoDocumento.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaTipoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaTipoDocumento.Location = New System.Drawing.Point(16, 24)
		Me.EtiquetaTipoDocumento.Name = "EtiquetaTipoDocumento"
		Me.EtiquetaTipoDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaTipoDocumento.Size = New System.Drawing.Size(32, 16)
		Me.EtiquetaTipoDocumento.TabIndex = 54
		Me.EtiquetaTipoDocumento.Text = "Tipo :"
		'
		'EtiquetaNumero
		'
		Me.EtiquetaNumero.AutoSize = True
		Me.EtiquetaNumero.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNumero.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNumero.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNumero.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNumero.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNumero.Location = New System.Drawing.Point(16, 80)
		Me.EtiquetaNumero.Name = "EtiquetaNumero"
		Me.EtiquetaNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNumero.Size = New System.Drawing.Size(49, 16)
		Me.EtiquetaNumero.TabIndex = 53
		Me.EtiquetaNumero.Text = "Número :"
		'
		'TextoDomicilio
		'
		Me.TextoDomicilio.AcceptsReturn = True
		Me.TextoDomicilio.AutoSize = False
		Me.TextoDomicilio.BackColor = System.Drawing.SystemColors.Control
		Me.TextoDomicilio.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoDomicilio.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoDomicilio.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoDomicilio.Location = New System.Drawing.Point(320, 72)
		Me.TextoDomicilio.MaxLength = 40
		Me.TextoDomicilio.Name = "TextoDomicilio"
		Me.TextoDomicilio.ReadOnly = True
		Me.TextoDomicilio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoDomicilio.Size = New System.Drawing.Size(265, 19)
		Me.TextoDomicilio.TabIndex = 6
		Me.TextoDomicilio.Text = ""
		'
		'TextoLocalidad
		'
		Me.TextoLocalidad.AcceptsReturn = True
		Me.TextoLocalidad.AutoSize = False
		Me.TextoLocalidad.BackColor = System.Drawing.SystemColors.Control
		Me.TextoLocalidad.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoLocalidad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoLocalidad.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoLocalidad.Location = New System.Drawing.Point(320, 104)
		Me.TextoLocalidad.MaxLength = 15
		Me.TextoLocalidad.Name = "TextoLocalidad"
		Me.TextoLocalidad.ReadOnly = True
		Me.TextoLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoLocalidad.Size = New System.Drawing.Size(265, 19)
		Me.TextoLocalidad.TabIndex = 7
		Me.TextoLocalidad.Text = ""
		'
		'TextoCP
		'
		Me.TextoCP.AcceptsReturn = True
		Me.TextoCP.AutoSize = False
		Me.TextoCP.BackColor = System.Drawing.SystemColors.Control
		Me.TextoCP.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoCP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoCP.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoCP.Location = New System.Drawing.Point(320, 136)
		Me.TextoCP.MaxLength = 5
		Me.TextoCP.Name = "TextoCP"
		Me.TextoCP.ReadOnly = True
		Me.TextoCP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoCP.Size = New System.Drawing.Size(265, 19)
		Me.TextoCP.TabIndex = 8
		Me.TextoCP.Text = ""
		'
		'TextoProvincia
		'
		Me.TextoProvincia.AcceptsReturn = True
		Me.TextoProvincia.AutoSize = False
		Me.TextoProvincia.BackColor = System.Drawing.SystemColors.Control
		Me.TextoProvincia.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoProvincia.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoProvincia.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoProvincia.Location = New System.Drawing.Point(320, 168)
		Me.TextoProvincia.MaxLength = 45
		Me.TextoProvincia.Name = "TextoProvincia"
		Me.TextoProvincia.ReadOnly = True
		Me.TextoProvincia.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoProvincia.Size = New System.Drawing.Size(265, 19)
		Me.TextoProvincia.TabIndex = 9
		Me.TextoProvincia.Text = ""
		'
		'TextoTelefono
		'
		Me.TextoTelefono.AcceptsReturn = True
		Me.TextoTelefono.AutoSize = False
		Me.TextoTelefono.BackColor = System.Drawing.SystemColors.Control
		Me.TextoTelefono.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoTelefono.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoTelefono.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoTelefono.Location = New System.Drawing.Point(112, 208)
		Me.TextoTelefono.MaxLength = 20
		Me.TextoTelefono.Name = "TextoTelefono"
		Me.TextoTelefono.ReadOnly = True
		Me.TextoTelefono.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoTelefono.Size = New System.Drawing.Size(225, 19)
		Me.TextoTelefono.TabIndex = 10
		Me.TextoTelefono.Text = ""
		'
		'TextoNacimiento
		'
		Me.TextoNacimiento.AcceptsReturn = True
		Me.TextoNacimiento.AutoSize = False
		Me.TextoNacimiento.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNacimiento.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNacimiento.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNacimiento.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNacimiento.Location = New System.Drawing.Point(136, 336)
		Me.TextoNacimiento.MaxLength = 10
		Me.TextoNacimiento.Name = "TextoNacimiento"
		Me.TextoNacimiento.ReadOnly = True
		Me.TextoNacimiento.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNacimiento.Size = New System.Drawing.Size(73, 19)
		Me.TextoNacimiento.TabIndex = 13
		Me.TextoNacimiento.Text = ""
		'
		'TextoNacionalidad
		'
		Me.TextoNacionalidad.AcceptsReturn = True
		Me.TextoNacionalidad.AutoSize = False
		Me.TextoNacionalidad.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNacionalidad.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNacionalidad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNacionalidad.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNacionalidad.Location = New System.Drawing.Point(112, 272)
		Me.TextoNacionalidad.MaxLength = 20
		Me.TextoNacionalidad.Name = "TextoNacionalidad"
		Me.TextoNacionalidad.ReadOnly = True
		Me.TextoNacionalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNacionalidad.Size = New System.Drawing.Size(225, 19)
		Me.TextoNacionalidad.TabIndex = 11
		Me.TextoNacionalidad.Text = ""
		'
		'TextoCivil
		'
		Me.TextoCivil.AcceptsReturn = True
		Me.TextoCivil.AutoSize = False
		Me.TextoCivil.BackColor = System.Drawing.SystemColors.Control
		Me.TextoCivil.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoCivil.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoCivil.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoCivil.Location = New System.Drawing.Point(112, 304)
		Me.TextoCivil.MaxLength = 0
		Me.TextoCivil.Name = "TextoCivil"
		Me.TextoCivil.ReadOnly = True
		Me.TextoCivil.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoCivil.Size = New System.Drawing.Size(113, 19)
		Me.TextoCivil.TabIndex = 12
		Me.TextoCivil.Text = ""
		'
		'_OrejaEmpleado_TabPage1
		'
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCentroCosto)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaCentroCosto)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoRemuneracionAsignada)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaRemuneracionAsignada)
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
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.Label1)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaEgreso)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiqutaOSocial)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoSector)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoSindicato)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoObra)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCUIL)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoAFJP)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoObservacion)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoOrden)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoIngreso)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DiseñoContratacion)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DiseñoJubilacion)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoTurno)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCategoria)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCargo)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoEgreso)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DisenoSIJP)
		Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoOSocial)
		Me._OrejaEmpleado_TabPage1.Location = New System.Drawing.Point(4, 22)
		Me._OrejaEmpleado_TabPage1.Name = "_OrejaEmpleado_TabPage1"
		Me._OrejaEmpleado_TabPage1.Size = New System.Drawing.Size(619, 439)
		Me._OrejaEmpleado_TabPage1.TabIndex = 1
		Me._OrejaEmpleado_TabPage1.Text = "Datos del empleado"
		'
		'TextoRemuneracionAsignada
		'
		Me.TextoRemuneracionAsignada.AcceptsReturn = True
		Me.TextoRemuneracionAsignada.AutoSize = False
		Me.TextoRemuneracionAsignada.BackColor = System.Drawing.SystemColors.Control
		Me.TextoRemuneracionAsignada.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoRemuneracionAsignada.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoRemuneracionAsignada.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoRemuneracionAsignada.Location = New System.Drawing.Point(424, 32)
		Me.TextoRemuneracionAsignada.MaxLength = 0
		Me.TextoRemuneracionAsignada.Name = "TextoRemuneracionAsignada"
		Me.TextoRemuneracionAsignada.ReadOnly = True
		Me.TextoRemuneracionAsignada.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoRemuneracionAsignada.Size = New System.Drawing.Size(184, 19)
		Me.TextoRemuneracionAsignada.TabIndex = 137
		Me.TextoRemuneracionAsignada.Text = ""
		'
		'EtiquetaRemuneracionAsignada
		'
		Me.EtiquetaRemuneracionAsignada.AutoSize = True
		Me.EtiquetaRemuneracionAsignada.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaRemuneracionAsignada.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaRemuneracionAsignada.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaRemuneracionAsignada.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaRemuneracionAsignada.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaRemuneracionAsignada.Location = New System.Drawing.Point(432, 16)
		Me.EtiquetaRemuneracionAsignada.Name = "EtiquetaRemuneracionAsignada"
		Me.EtiquetaRemuneracionAsignada.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaRemuneracionAsignada.Size = New System.Drawing.Size(129, 16)
		Me.EtiquetaRemuneracionAsignada.TabIndex = 136
		Me.EtiquetaRemuneracionAsignada.Text = "Remuneración asignada :"
		'
		'EtiquetaTurno
		'
		Me.EtiquetaTurno.AutoSize = True
		Me.EtiquetaTurno.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaTurno.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaTurno.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaTurno.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaTurno.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaTurno.Location = New System.Drawing.Point(24, 128)
		Me.EtiquetaTurno.Name = "EtiquetaTurno"
		Me.EtiquetaTurno.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaTurno.Size = New System.Drawing.Size(39, 16)
		Me.EtiquetaTurno.TabIndex = 81
		Me.EtiquetaTurno.Text = "Turno :"
		'
		'EtiquetaSector
		'
		Me.EtiquetaSector.AutoSize = True
		Me.EtiquetaSector.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaSector.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaSector.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaSector.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaSector.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaSector.Location = New System.Drawing.Point(24, 192)
		Me.EtiquetaSector.Name = "EtiquetaSector"
		Me.EtiquetaSector.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaSector.Size = New System.Drawing.Size(42, 16)
		Me.EtiquetaSector.TabIndex = 82
		Me.EtiquetaSector.Text = "Sector :"
		'
		'EtiquetaSindicato
		'
		Me.EtiquetaSindicato.AutoSize = True
		Me.EtiquetaSindicato.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaSindicato.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaSindicato.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaSindicato.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaSindicato.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaSindicato.Location = New System.Drawing.Point(24, 312)
		Me.EtiquetaSindicato.Name = "EtiquetaSindicato"
		Me.EtiquetaSindicato.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaSindicato.Size = New System.Drawing.Size(55, 16)
		Me.EtiquetaSindicato.TabIndex = 83
		Me.EtiquetaSindicato.Text = "Sindicato :"
		'
		'EtiquetaCargo
		'
		Me.EtiquetaCargo.AutoSize = True
		Me.EtiquetaCargo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCargo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCargo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCargo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCargo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCargo.Location = New System.Drawing.Point(24, 224)
		Me.EtiquetaCargo.Name = "EtiquetaCargo"
		Me.EtiquetaCargo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCargo.Size = New System.Drawing.Size(40, 16)
		Me.EtiquetaCargo.TabIndex = 84
		Me.EtiquetaCargo.Text = "Cargo :"
		'
		'EtiquetaCategoria
		'
		Me.EtiquetaCategoria.AutoSize = True
		Me.EtiquetaCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCategoria.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCategoria.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCategoria.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCategoria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCategoria.Location = New System.Drawing.Point(24, 160)
		Me.EtiquetaCategoria.Name = "EtiquetaCategoria"
		Me.EtiquetaCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCategoria.Size = New System.Drawing.Size(58, 16)
		Me.EtiquetaCategoria.TabIndex = 85
		Me.EtiquetaCategoria.Text = "Categoría :"
		'
		'EtiquetaObra
		'
		Me.EtiquetaObra.AutoSize = True
		Me.EtiquetaObra.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaObra.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaObra.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaObra.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaObra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaObra.Location = New System.Drawing.Point(24, 280)
		Me.EtiquetaObra.Name = "EtiquetaObra"
		Me.EtiquetaObra.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaObra.Size = New System.Drawing.Size(66, 16)
		Me.EtiquetaObra.TabIndex = 86
		Me.EtiquetaObra.Text = "Obra social :"
		'
		'EtiquetaCUIL
		'
		Me.EtiquetaCUIL.AutoSize = True
		Me.EtiquetaCUIL.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCUIL.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCUIL.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCUIL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCUIL.Location = New System.Drawing.Point(24, 88)
		Me.EtiquetaCUIL.Name = "EtiquetaCUIL"
		Me.EtiquetaCUIL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCUIL.Size = New System.Drawing.Size(0, 16)
		Me.EtiquetaCUIL.TabIndex = 87
		'
		'EtiquetaAFJP
		'
		Me.EtiquetaAFJP.AutoSize = True
		Me.EtiquetaAFJP.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaAFJP.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaAFJP.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaAFJP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaAFJP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaAFJP.Location = New System.Drawing.Point(24, 256)
		Me.EtiquetaAFJP.Name = "EtiquetaAFJP"
		Me.EtiquetaAFJP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaAFJP.Size = New System.Drawing.Size(59, 16)
		Me.EtiquetaAFJP.TabIndex = 88
		Me.EtiquetaAFJP.Text = "Jubilación :"
		'
		'EtiquetaObservaciones
		'
		Me.EtiquetaObservaciones.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaObservaciones.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaObservaciones.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaObservaciones.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaObservaciones.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaObservaciones.Location = New System.Drawing.Point(24, 400)
		Me.EtiquetaObservaciones.Name = "EtiquetaObservaciones"
		Me.EtiquetaObservaciones.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaObservaciones.Size = New System.Drawing.Size(81, 17)
		Me.EtiquetaObservaciones.TabIndex = 89
		Me.EtiquetaObservaciones.Text = "Observaciones :"
		'
		'EtiquetaOrden
		'
		Me.EtiquetaOrden.AutoSize = True
		Me.EtiquetaOrden.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaOrden.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaOrden.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaOrden.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaOrden.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaOrden.Location = New System.Drawing.Point(24, 64)
		Me.EtiquetaOrden.Name = "EtiquetaOrden"
		Me.EtiquetaOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaOrden.Size = New System.Drawing.Size(96, 16)
		Me.EtiquetaOrden.TabIndex = 90
		Me.EtiquetaOrden.Text = "Número de orden :"
		'
		'EtiquetaFormatoIngreso
		'
		Me.EtiquetaFormatoIngreso.AutoSize = True
		Me.EtiquetaFormatoIngreso.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaFormatoIngreso.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaFormatoIngreso.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaFormatoIngreso.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaFormatoIngreso.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaFormatoIngreso.Location = New System.Drawing.Point(232, 16)
		Me.EtiquetaFormatoIngreso.Name = "EtiquetaFormatoIngreso"
		Me.EtiquetaFormatoIngreso.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaFormatoIngreso.Size = New System.Drawing.Size(165, 16)
		Me.EtiquetaFormatoIngreso.TabIndex = 91
		Me.EtiquetaFormatoIngreso.Text = "Formato requerido : dd/mm/aaaa"
		'
		'EtiquetaIngreso
		'
		Me.EtiquetaIngreso.AutoSize = True
		Me.EtiquetaIngreso.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaIngreso.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaIngreso.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaIngreso.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaIngreso.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaIngreso.Location = New System.Drawing.Point(24, 16)
		Me.EtiquetaIngreso.Name = "EtiquetaIngreso"
		Me.EtiquetaIngreso.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaIngreso.Size = New System.Drawing.Size(95, 16)
		Me.EtiquetaIngreso.TabIndex = 92
		Me.EtiquetaIngreso.Text = "Fecha de ingreso :"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(232, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(165, 16)
		Me.Label1.TabIndex = 94
		Me.Label1.Text = "Formato requerido : dd/mm/aaaa"
		'
		'EtiquetaEgreso
		'
		Me.EtiquetaEgreso.AutoSize = True
		Me.EtiquetaEgreso.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaEgreso.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaEgreso.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaEgreso.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEgreso.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEgreso.Location = New System.Drawing.Point(24, 32)
		Me.EtiquetaEgreso.Name = "EtiquetaEgreso"
		Me.EtiquetaEgreso.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEgreso.Size = New System.Drawing.Size(93, 16)
		Me.EtiquetaEgreso.TabIndex = 95
		Me.EtiquetaEgreso.Text = "Fecha de egreso :"
		'
		'EtiqutaOSocial
		'
		Me.EtiqutaOSocial.AutoSize = True
		Me.EtiqutaOSocial.BackColor = System.Drawing.SystemColors.Control
		Me.EtiqutaOSocial.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiqutaOSocial.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiqutaOSocial.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiqutaOSocial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiqutaOSocial.Location = New System.Drawing.Point(16, 368)
		Me.EtiqutaOSocial.Name = "EtiqutaOSocial"
		Me.EtiqutaOSocial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiqutaOSocial.Size = New System.Drawing.Size(108, 16)
		Me.EtiqutaOSocial.TabIndex = 110
		Me.EtiqutaOSocial.Text = "O. Social p/SICOSS :"
		'
		'TextoSector
		'
		Me.TextoSector.AcceptsReturn = True
		Me.TextoSector.AutoSize = False
		Me.TextoSector.BackColor = System.Drawing.SystemColors.Control
		Me.TextoSector.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoSector.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoSector.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoSector.Location = New System.Drawing.Point(112, 184)
		Me.TextoSector.MaxLength = 20
		Me.TextoSector.Name = "TextoSector"
		Me.TextoSector.ReadOnly = True
		Me.TextoSector.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoSector.Size = New System.Drawing.Size(137, 19)
		Me.TextoSector.TabIndex = 20
		Me.TextoSector.Text = ""
		'
		'TextoSindicato
		'
		Me.TextoSindicato.AcceptsReturn = True
		Me.TextoSindicato.AutoSize = False
		Me.TextoSindicato.BackColor = System.Drawing.SystemColors.Control
		Me.TextoSindicato.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoSindicato.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoSindicato.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoSindicato.Location = New System.Drawing.Point(112, 312)
		Me.TextoSindicato.MaxLength = 10
		Me.TextoSindicato.Name = "TextoSindicato"
		Me.TextoSindicato.ReadOnly = True
		Me.TextoSindicato.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoSindicato.Size = New System.Drawing.Size(137, 19)
		Me.TextoSindicato.TabIndex = 24
		Me.TextoSindicato.Text = ""
		'
		'TextoObra
		'
		Me.TextoObra.AcceptsReturn = True
		Me.TextoObra.AutoSize = False
		Me.TextoObra.BackColor = System.Drawing.SystemColors.Control
		Me.TextoObra.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoObra.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoObra.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoObra.Location = New System.Drawing.Point(112, 280)
		Me.TextoObra.MaxLength = 20
		Me.TextoObra.Name = "TextoObra"
		Me.TextoObra.ReadOnly = True
		Me.TextoObra.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoObra.Size = New System.Drawing.Size(137, 19)
		Me.TextoObra.TabIndex = 23
		Me.TextoObra.Text = ""
		'
		'TextoCUIL
		'
		Me.TextoCUIL.AcceptsReturn = True
		Me.TextoCUIL.AutoSize = False
		Me.TextoCUIL.BackColor = System.Drawing.SystemColors.Control
		Me.TextoCUIL.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoCUIL.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoCUIL.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoCUIL.Location = New System.Drawing.Point(112, 88)
		Me.TextoCUIL.MaxLength = 13
		Me.TextoCUIL.Name = "TextoCUIL"
		Me.TextoCUIL.ReadOnly = True
		Me.TextoCUIL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoCUIL.Size = New System.Drawing.Size(105, 19)
		Me.TextoCUIL.TabIndex = 17
		Me.TextoCUIL.Text = ""
		'
		'TextoAFJP
		'
		Me.TextoAFJP.AcceptsReturn = True
		Me.TextoAFJP.AutoSize = False
		Me.TextoAFJP.BackColor = System.Drawing.SystemColors.Control
		Me.TextoAFJP.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoAFJP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoAFJP.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoAFJP.Location = New System.Drawing.Point(112, 248)
		Me.TextoAFJP.MaxLength = 12
		Me.TextoAFJP.Name = "TextoAFJP"
		Me.TextoAFJP.ReadOnly = True
		Me.TextoAFJP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoAFJP.Size = New System.Drawing.Size(137, 19)
		Me.TextoAFJP.TabIndex = 22
		Me.TextoAFJP.Text = ""
		'
		'TextoObservacion
		'
		Me.TextoObservacion.AcceptsReturn = True
		Me.TextoObservacion.AutoSize = False
		Me.TextoObservacion.BackColor = System.Drawing.SystemColors.Control
		Me.TextoObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoObservacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoObservacion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoObservacion.Location = New System.Drawing.Point(136, 400)
		Me.TextoObservacion.MaxLength = 100
		Me.TextoObservacion.Name = "TextoObservacion"
		Me.TextoObservacion.ReadOnly = True
		Me.TextoObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoObservacion.Size = New System.Drawing.Size(464, 19)
		Me.TextoObservacion.TabIndex = 26
		Me.TextoObservacion.Text = ""
		'
		'TextoOrden
		'
		Me.TextoOrden.AcceptsReturn = True
		Me.TextoOrden.AutoSize = False
		Me.TextoOrden.BackColor = System.Drawing.SystemColors.Control
		Me.TextoOrden.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoOrden.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoOrden.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoOrden.Location = New System.Drawing.Point(144, 64)
		Me.TextoOrden.MaxLength = 4
		Me.TextoOrden.Name = "TextoOrden"
		Me.TextoOrden.ReadOnly = True
		Me.TextoOrden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoOrden.Size = New System.Drawing.Size(49, 19)
		Me.TextoOrden.TabIndex = 16
		Me.TextoOrden.Text = ""
		'
		'TextoIngreso
		'
		Me.TextoIngreso.AcceptsReturn = True
		Me.TextoIngreso.AutoSize = False
		Me.TextoIngreso.BackColor = System.Drawing.SystemColors.Control
		Me.TextoIngreso.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoIngreso.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoIngreso.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoIngreso.Location = New System.Drawing.Point(144, 8)
		Me.TextoIngreso.MaxLength = 10
		Me.TextoIngreso.Name = "TextoIngreso"
		Me.TextoIngreso.ReadOnly = True
		Me.TextoIngreso.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoIngreso.Size = New System.Drawing.Size(73, 19)
		Me.TextoIngreso.TabIndex = 14
		Me.TextoIngreso.Text = ""
		'
		'DiseñoContratacion
		'
		Me.DiseñoContratacion.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoContratacion.Controls.Add(Me.TextoContratacion)
		Me.DiseñoContratacion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoContratacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoContratacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoContratacion.Location = New System.Drawing.Point(264, 64)
		Me.DiseñoContratacion.Name = "DiseñoContratacion"
		Me.DiseñoContratacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoContratacion.Size = New System.Drawing.Size(121, 65)
		Me.DiseñoContratacion.TabIndex = 55
		Me.DiseñoContratacion.TabStop = False
		Me.DiseñoContratacion.Text = "Contratación"
		'
		'TextoContratacion
		'
		Me.TextoContratacion.AcceptsReturn = True
		Me.TextoContratacion.AutoSize = False
		Me.TextoContratacion.BackColor = System.Drawing.SystemColors.Control
		Me.TextoContratacion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoContratacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoContratacion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoContratacion.Location = New System.Drawing.Point(8, 32)
		Me.TextoContratacion.MaxLength = 0
		Me.TextoContratacion.Name = "TextoContratacion"
		Me.TextoContratacion.ReadOnly = True
		Me.TextoContratacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoContratacion.Size = New System.Drawing.Size(105, 19)
		Me.TextoContratacion.TabIndex = 27
		Me.TextoContratacion.Text = ""
		'
		'DiseñoJubilacion
		'
		Me.DiseñoJubilacion.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoJubilacion.Controls.Add(Me.TextoJubilacion)
		Me.DiseñoJubilacion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoJubilacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoJubilacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoJubilacion.Location = New System.Drawing.Point(488, 64)
		Me.DiseñoJubilacion.Name = "DiseñoJubilacion"
		Me.DiseñoJubilacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoJubilacion.Size = New System.Drawing.Size(121, 65)
		Me.DiseñoJubilacion.TabIndex = 56
		Me.DiseñoJubilacion.TabStop = False
		Me.DiseñoJubilacion.Text = "Opción jubilación"
		'
		'TextoJubilacion
		'
		Me.TextoJubilacion.AcceptsReturn = True
		Me.TextoJubilacion.AutoSize = False
		Me.TextoJubilacion.BackColor = System.Drawing.SystemColors.Control
		Me.TextoJubilacion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoJubilacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoJubilacion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoJubilacion.Location = New System.Drawing.Point(8, 32)
		Me.TextoJubilacion.MaxLength = 0
		Me.TextoJubilacion.Name = "TextoJubilacion"
		Me.TextoJubilacion.ReadOnly = True
		Me.TextoJubilacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoJubilacion.Size = New System.Drawing.Size(105, 19)
		Me.TextoJubilacion.TabIndex = 28
		Me.TextoJubilacion.Text = ""
		'
		'TextoTurno
		'
		Me.TextoTurno.AcceptsReturn = True
		Me.TextoTurno.AutoSize = False
		Me.TextoTurno.BackColor = System.Drawing.SystemColors.Control
		Me.TextoTurno.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoTurno.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoTurno.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoTurno.Location = New System.Drawing.Point(112, 120)
		Me.TextoTurno.MaxLength = 0
		Me.TextoTurno.Name = "TextoTurno"
		Me.TextoTurno.ReadOnly = True
		Me.TextoTurno.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoTurno.Size = New System.Drawing.Size(137, 19)
		Me.TextoTurno.TabIndex = 18
		Me.TextoTurno.Text = ""
		'
		'TextoCategoria
		'
		Me.TextoCategoria.AcceptsReturn = True
		Me.TextoCategoria.AutoSize = False
		Me.TextoCategoria.BackColor = System.Drawing.SystemColors.Control
		Me.TextoCategoria.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoCategoria.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoCategoria.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoCategoria.Location = New System.Drawing.Point(112, 152)
		Me.TextoCategoria.MaxLength = 0
		Me.TextoCategoria.Name = "TextoCategoria"
		Me.TextoCategoria.ReadOnly = True
		Me.TextoCategoria.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoCategoria.Size = New System.Drawing.Size(137, 19)
		Me.TextoCategoria.TabIndex = 19
		Me.TextoCategoria.Text = ""
		'
		'TextoCargo
		'
		Me.TextoCargo.AcceptsReturn = True
		Me.TextoCargo.AutoSize = False
		Me.TextoCargo.BackColor = System.Drawing.SystemColors.Control
		Me.TextoCargo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoCargo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoCargo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoCargo.Location = New System.Drawing.Point(112, 216)
		Me.TextoCargo.MaxLength = 0
		Me.TextoCargo.Name = "TextoCargo"
		Me.TextoCargo.ReadOnly = True
		Me.TextoCargo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoCargo.Size = New System.Drawing.Size(137, 19)
		Me.TextoCargo.TabIndex = 21
		Me.TextoCargo.Text = ""
		'
		'TextoEgreso
		'
		Me.TextoEgreso.AcceptsReturn = True
		Me.TextoEgreso.AutoSize = False
		Me.TextoEgreso.BackColor = System.Drawing.SystemColors.Control
		Me.TextoEgreso.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoEgreso.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoEgreso.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoEgreso.Location = New System.Drawing.Point(144, 32)
		Me.TextoEgreso.MaxLength = 10
		Me.TextoEgreso.Name = "TextoEgreso"
		Me.TextoEgreso.ReadOnly = True
		Me.TextoEgreso.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoEgreso.Size = New System.Drawing.Size(73, 19)
		Me.TextoEgreso.TabIndex = 15
		Me.TextoEgreso.Text = ""
		'
		'DisenoSIJP
		'
		Me.DisenoSIJP.BackColor = System.Drawing.SystemColors.Control
		Me.DisenoSIJP.Controls.Add(Me.TextoContratacionSIJP)
		Me.DisenoSIJP.Controls.Add(Me.TextoZona)
		Me.DisenoSIJP.Controls.Add(Me.TextoActividad)
		Me.DisenoSIJP.Controls.Add(Me.TextoCondicion)
		Me.DisenoSIJP.Controls.Add(Me.TextoSituacion)
		Me.DisenoSIJP.Controls.Add(Me.EtiquetaSituacion)
		Me.DisenoSIJP.Controls.Add(Me.EtiquetaCondicion)
		Me.DisenoSIJP.Controls.Add(Me.EtiquetaActividad)
		Me.DisenoSIJP.Controls.Add(Me.EtiquetaZona)
		Me.DisenoSIJP.Controls.Add(Me.EtiquetaContratacion)
		Me.DisenoSIJP.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DisenoSIJP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DisenoSIJP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisenoSIJP.Location = New System.Drawing.Point(264, 136)
		Me.DisenoSIJP.Name = "DisenoSIJP"
		Me.DisenoSIJP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisenoSIJP.Size = New System.Drawing.Size(345, 225)
		Me.DisenoSIJP.TabIndex = 104
		Me.DisenoSIJP.TabStop = False
		Me.DisenoSIJP.Text = "Códigos de reducción para sistema SICOSS"
		'
		'TextoContratacionSIJP
		'
		Me.TextoContratacionSIJP.AcceptsReturn = True
		Me.TextoContratacionSIJP.AutoSize = False
		Me.TextoContratacionSIJP.BackColor = System.Drawing.SystemColors.Control
		Me.TextoContratacionSIJP.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoContratacionSIJP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoContratacionSIJP.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoContratacionSIJP.Location = New System.Drawing.Point(8, 192)
		Me.TextoContratacionSIJP.MaxLength = 0
		Me.TextoContratacionSIJP.Name = "TextoContratacionSIJP"
		Me.TextoContratacionSIJP.ReadOnly = True
		Me.TextoContratacionSIJP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoContratacionSIJP.Size = New System.Drawing.Size(329, 19)
		Me.TextoContratacionSIJP.TabIndex = 33
		Me.TextoContratacionSIJP.Text = ""
		'
		'TextoZona
		'
		Me.TextoZona.AcceptsReturn = True
		Me.TextoZona.AutoSize = False
		Me.TextoZona.BackColor = System.Drawing.SystemColors.Control
		Me.TextoZona.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoZona.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoZona.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoZona.Location = New System.Drawing.Point(8, 152)
		Me.TextoZona.MaxLength = 0
		Me.TextoZona.Name = "TextoZona"
		Me.TextoZona.ReadOnly = True
		Me.TextoZona.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoZona.Size = New System.Drawing.Size(329, 19)
		Me.TextoZona.TabIndex = 32
		Me.TextoZona.Text = ""
		'
		'TextoActividad
		'
		Me.TextoActividad.AcceptsReturn = True
		Me.TextoActividad.AutoSize = False
		Me.TextoActividad.BackColor = System.Drawing.SystemColors.Control
		Me.TextoActividad.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoActividad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoActividad.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoActividad.Location = New System.Drawing.Point(8, 112)
		Me.TextoActividad.MaxLength = 0
		Me.TextoActividad.Name = "TextoActividad"
		Me.TextoActividad.ReadOnly = True
		Me.TextoActividad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoActividad.Size = New System.Drawing.Size(329, 19)
		Me.TextoActividad.TabIndex = 31
		Me.TextoActividad.Text = ""
		'
		'TextoCondicion
		'
		Me.TextoCondicion.AcceptsReturn = True
		Me.TextoCondicion.AutoSize = False
		Me.TextoCondicion.BackColor = System.Drawing.SystemColors.Control
		Me.TextoCondicion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoCondicion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoCondicion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoCondicion.Location = New System.Drawing.Point(8, 72)
		Me.TextoCondicion.MaxLength = 0
		Me.TextoCondicion.Name = "TextoCondicion"
		Me.TextoCondicion.ReadOnly = True
		Me.TextoCondicion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoCondicion.Size = New System.Drawing.Size(329, 19)
		Me.TextoCondicion.TabIndex = 30
		Me.TextoCondicion.Text = ""
		'
		'TextoSituacion
		'
		Me.TextoSituacion.AcceptsReturn = True
		Me.TextoSituacion.AutoSize = False
		Me.TextoSituacion.BackColor = System.Drawing.SystemColors.Control
		Me.TextoSituacion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoSituacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoSituacion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoSituacion.Location = New System.Drawing.Point(8, 32)
		Me.TextoSituacion.MaxLength = 0
		Me.TextoSituacion.Name = "TextoSituacion"
		Me.TextoSituacion.ReadOnly = True
		Me.TextoSituacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoSituacion.Size = New System.Drawing.Size(329, 19)
		Me.TextoSituacion.TabIndex = 29
		Me.TextoSituacion.Text = ""
		'
		'EtiquetaSituacion
		'
		Me.EtiquetaSituacion.AutoSize = True
		Me.EtiquetaSituacion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaSituacion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaSituacion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaSituacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaSituacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaSituacion.Location = New System.Drawing.Point(24, 16)
		Me.EtiquetaSituacion.Name = "EtiquetaSituacion"
		Me.EtiquetaSituacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaSituacion.Size = New System.Drawing.Size(55, 16)
		Me.EtiquetaSituacion.TabIndex = 109
		Me.EtiquetaSituacion.Text = "Situación :"
		'
		'EtiquetaCondicion
		'
		Me.EtiquetaCondicion.AutoSize = True
		Me.EtiquetaCondicion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCondicion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCondicion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCondicion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCondicion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCondicion.Location = New System.Drawing.Point(24, 56)
		Me.EtiquetaCondicion.Name = "EtiquetaCondicion"
		Me.EtiquetaCondicion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCondicion.Size = New System.Drawing.Size(59, 16)
		Me.EtiquetaCondicion.TabIndex = 108
		Me.EtiquetaCondicion.Text = "Condición :"
		'
		'EtiquetaActividad
		'
		Me.EtiquetaActividad.AutoSize = True
		Me.EtiquetaActividad.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaActividad.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaActividad.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaActividad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaActividad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaActividad.Location = New System.Drawing.Point(24, 96)
		Me.EtiquetaActividad.Name = "EtiquetaActividad"
		Me.EtiquetaActividad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaActividad.Size = New System.Drawing.Size(55, 16)
		Me.EtiquetaActividad.TabIndex = 107
		Me.EtiquetaActividad.Text = "Actividad :"
		'
		'EtiquetaZona
		'
		Me.EtiquetaZona.AutoSize = True
		Me.EtiquetaZona.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaZona.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaZona.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaZona.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaZona.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaZona.Location = New System.Drawing.Point(24, 136)
		Me.EtiquetaZona.Name = "EtiquetaZona"
		Me.EtiquetaZona.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaZona.Size = New System.Drawing.Size(35, 16)
		Me.EtiquetaZona.TabIndex = 106
		Me.EtiquetaZona.Text = "Zona :"
		'
		'EtiquetaContratacion
		'
		Me.EtiquetaContratacion.AutoSize = True
		Me.EtiquetaContratacion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaContratacion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaContratacion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaContratacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaContratacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaContratacion.Location = New System.Drawing.Point(24, 176)
		Me.EtiquetaContratacion.Name = "EtiquetaContratacion"
		Me.EtiquetaContratacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaContratacion.Size = New System.Drawing.Size(72, 16)
		Me.EtiquetaContratacion.TabIndex = 105
		Me.EtiquetaContratacion.Text = "Contratación :"
		'
		'TextoOSocial
		'
		Me.TextoOSocial.AcceptsReturn = True
		Me.TextoOSocial.AutoSize = False
		Me.TextoOSocial.BackColor = System.Drawing.SystemColors.Control
		Me.TextoOSocial.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoOSocial.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoOSocial.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoOSocial.Location = New System.Drawing.Point(136, 368)
		Me.TextoOSocial.MaxLength = 0
		Me.TextoOSocial.Name = "TextoOSocial"
		Me.TextoOSocial.ReadOnly = True
		Me.TextoOSocial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoOSocial.Size = New System.Drawing.Size(464, 19)
		Me.TextoOSocial.TabIndex = 25
		Me.TextoOSocial.Text = ""
		'
		'_OrejaEmpleado_TabPage2
		'
		Me._OrejaEmpleado_TabPage2.Controls.Add(Me.DiseñoConyuge)
		Me._OrejaEmpleado_TabPage2.Controls.Add(Me.DiseñoHijo)
		Me._OrejaEmpleado_TabPage2.Location = New System.Drawing.Point(4, 22)
		Me._OrejaEmpleado_TabPage2.Name = "_OrejaEmpleado_TabPage2"
		Me._OrejaEmpleado_TabPage2.Size = New System.Drawing.Size(619, 439)
		Me._OrejaEmpleado_TabPage2.TabIndex = 2
		Me._OrejaEmpleado_TabPage2.Text = "Datos familiares"
		'
		'DiseñoConyuge
		'
		Me.DiseñoConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoConyuge.Controls.Add(Me.Picture1)
		Me.DiseñoConyuge.Controls.Add(Me.TextoNacionalidadConyuge)
		Me.DiseñoConyuge.Controls.Add(Me.TextoNombreConyuge)
		Me.DiseñoConyuge.Controls.Add(Me.TextoNacimientoConyuge)
		Me.DiseñoConyuge.Controls.Add(Me.EtiquetaNacionalidadConyuge)
		Me.DiseñoConyuge.Controls.Add(Me.EtiquetaNombreConyuge)
		Me.DiseñoConyuge.Controls.Add(Me.EtiquetaFormatoNacimientoConyuge)
		Me.DiseñoConyuge.Controls.Add(Me.EtiquetaNacimientoConyuge)
		Me.DiseñoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoConyuge.Location = New System.Drawing.Point(8, 8)
		Me.DiseñoConyuge.Name = "DiseñoConyuge"
		Me.DiseñoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoConyuge.Size = New System.Drawing.Size(609, 121)
		Me.DiseñoConyuge.TabIndex = 57
		Me.DiseñoConyuge.TabStop = False
		Me.DiseñoConyuge.Text = "Conyuge"
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.Controls.Add(Me.DiseñoDocumentoConyuge)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(400, 16)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(201, 97)
		Me.Picture1.TabIndex = 96
		Me.Picture1.TabStop = True
		'
		'DiseñoDocumentoConyuge
		'
		Me.DiseñoDocumentoConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoDocumentoConyuge.Controls.Add(Me.TextoNumeroConyuge)
		Me.DiseñoDocumentoConyuge.Controls.Add(Me.TextoTipoConyuge)
		Me.DiseñoDocumentoConyuge.Controls.Add(Me.EtiquetaNumeroConyuge)
		Me.DiseñoDocumentoConyuge.Controls.Add(Me.EtiquetaTipoDocumentoConyuge)
		Me.DiseñoDocumentoConyuge.Enabled = False
		Me.DiseñoDocumentoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoDocumentoConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoDocumentoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoDocumentoConyuge.Location = New System.Drawing.Point(0, 0)
		Me.DiseñoDocumentoConyuge.Name = "DiseñoDocumentoConyuge"
		Me.DiseñoDocumentoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoDocumentoConyuge.Size = New System.Drawing.Size(193, 89)
		Me.DiseñoDocumentoConyuge.TabIndex = 97
		Me.DiseñoDocumentoConyuge.TabStop = False
		Me.DiseñoDocumentoConyuge.Text = "Documento"
		'
		'TextoNumeroConyuge
		'
		Me.TextoNumeroConyuge.AcceptsReturn = True
		Me.TextoNumeroConyuge.AutoSize = False
		Me.TextoNumeroConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNumeroConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNumeroConyuge.Enabled = False
		Me.TextoNumeroConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNumeroConyuge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNumeroConyuge.Location = New System.Drawing.Point(40, 64)
		Me.TextoNumeroConyuge.MaxLength = 12
		Me.TextoNumeroConyuge.Name = "TextoNumeroConyuge"
		Me.TextoNumeroConyuge.ReadOnly = True
		Me.TextoNumeroConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNumeroConyuge.Size = New System.Drawing.Size(113, 19)
		Me.TextoNumeroConyuge.TabIndex = 38
		Me.TextoNumeroConyuge.Text = ""
		'
		'TextoTipoConyuge
		'
		Me.TextoTipoConyuge.AcceptsReturn = True
		Me.TextoTipoConyuge.AutoSize = False
		Me.TextoTipoConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.TextoTipoConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoTipoConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoTipoConyuge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoTipoConyuge.Location = New System.Drawing.Point(56, 24)
		Me.TextoTipoConyuge.MaxLength = 0
		Me.TextoTipoConyuge.Name = "TextoTipoConyuge"
		Me.TextoTipoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoTipoConyuge.Size = New System.Drawing.Size(57, 19)
		Me.TextoTipoConyuge.TabIndex = 37
		Me.TextoTipoConyuge.Text = ""
		'
		'EtiquetaNumeroConyuge
		'
		Me.EtiquetaNumeroConyuge.AutoSize = True
		Me.EtiquetaNumeroConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNumeroConyuge.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNumeroConyuge.Enabled = False
		Me.EtiquetaNumeroConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNumeroConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNumeroConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNumeroConyuge.Location = New System.Drawing.Point(48, 48)
		Me.EtiquetaNumeroConyuge.Name = "EtiquetaNumeroConyuge"
		Me.EtiquetaNumeroConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNumeroConyuge.Size = New System.Drawing.Size(49, 16)
		Me.EtiquetaNumeroConyuge.TabIndex = 99
		Me.EtiquetaNumeroConyuge.Text = "Número :"
		'
		'EtiquetaTipoDocumentoConyuge
		'
		Me.EtiquetaTipoDocumentoConyuge.AutoSize = True
		Me.EtiquetaTipoDocumentoConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaTipoDocumentoConyuge.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaTipoDocumentoConyuge.Enabled = False
		Me.EtiquetaTipoDocumentoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaTipoDocumentoConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaTipoDocumentoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaTipoDocumentoConyuge.Location = New System.Drawing.Point(16, 24)
		Me.EtiquetaTipoDocumentoConyuge.Name = "EtiquetaTipoDocumentoConyuge"
		Me.EtiquetaTipoDocumentoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaTipoDocumentoConyuge.Size = New System.Drawing.Size(32, 16)
		Me.EtiquetaTipoDocumentoConyuge.TabIndex = 98
		Me.EtiquetaTipoDocumentoConyuge.Text = "Tipo :"
		'
		'TextoNacionalidadConyuge
		'
		Me.TextoNacionalidadConyuge.AcceptsReturn = True
		Me.TextoNacionalidadConyuge.AutoSize = False
		Me.TextoNacionalidadConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNacionalidadConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNacionalidadConyuge.Enabled = False
		Me.TextoNacionalidadConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNacionalidadConyuge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNacionalidadConyuge.Location = New System.Drawing.Point(80, 88)
		Me.TextoNacionalidadConyuge.MaxLength = 20
		Me.TextoNacionalidadConyuge.Name = "TextoNacionalidadConyuge"
		Me.TextoNacionalidadConyuge.ReadOnly = True
		Me.TextoNacionalidadConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNacionalidadConyuge.Size = New System.Drawing.Size(145, 19)
		Me.TextoNacionalidadConyuge.TabIndex = 36
		Me.TextoNacionalidadConyuge.Text = ""
		'
		'TextoNombreConyuge
		'
		Me.TextoNombreConyuge.AcceptsReturn = True
		Me.TextoNombreConyuge.AutoSize = False
		Me.TextoNombreConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNombreConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNombreConyuge.Enabled = False
		Me.TextoNombreConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNombreConyuge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNombreConyuge.Location = New System.Drawing.Point(120, 24)
		Me.TextoNombreConyuge.MaxLength = 40
		Me.TextoNombreConyuge.Name = "TextoNombreConyuge"
		Me.TextoNombreConyuge.ReadOnly = True
		Me.TextoNombreConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNombreConyuge.Size = New System.Drawing.Size(265, 19)
		Me.TextoNombreConyuge.TabIndex = 34
		Me.TextoNombreConyuge.Text = ""
		'
		'TextoNacimientoConyuge
		'
		Me.TextoNacimientoConyuge.AcceptsReturn = True
		Me.TextoNacimientoConyuge.AutoSize = False
		Me.TextoNacimientoConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNacimientoConyuge.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNacimientoConyuge.Enabled = False
		Me.TextoNacimientoConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNacimientoConyuge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNacimientoConyuge.Location = New System.Drawing.Point(104, 56)
		Me.TextoNacimientoConyuge.MaxLength = 10
		Me.TextoNacimientoConyuge.Name = "TextoNacimientoConyuge"
		Me.TextoNacimientoConyuge.ReadOnly = True
		Me.TextoNacimientoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNacimientoConyuge.Size = New System.Drawing.Size(81, 19)
		Me.TextoNacimientoConyuge.TabIndex = 35
		Me.TextoNacimientoConyuge.Text = ""
		'
		'EtiquetaNacionalidadConyuge
		'
		Me.EtiquetaNacionalidadConyuge.AutoSize = True
		Me.EtiquetaNacionalidadConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNacionalidadConyuge.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNacionalidadConyuge.Enabled = False
		Me.EtiquetaNacionalidadConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNacionalidadConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNacionalidadConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNacionalidadConyuge.Location = New System.Drawing.Point(8, 88)
		Me.EtiquetaNacionalidadConyuge.Name = "EtiquetaNacionalidadConyuge"
		Me.EtiquetaNacionalidadConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNacionalidadConyuge.Size = New System.Drawing.Size(74, 16)
		Me.EtiquetaNacionalidadConyuge.TabIndex = 61
		Me.EtiquetaNacionalidadConyuge.Text = "Nacionalidad :"
		'
		'EtiquetaNombreConyuge
		'
		Me.EtiquetaNombreConyuge.AutoSize = True
		Me.EtiquetaNombreConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNombreConyuge.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNombreConyuge.Enabled = False
		Me.EtiquetaNombreConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNombreConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNombreConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNombreConyuge.Location = New System.Drawing.Point(8, 24)
		Me.EtiquetaNombreConyuge.Name = "EtiquetaNombreConyuge"
		Me.EtiquetaNombreConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNombreConyuge.Size = New System.Drawing.Size(110, 16)
		Me.EtiquetaNombreConyuge.TabIndex = 60
		Me.EtiquetaNombreConyuge.Text = "Nombres y apellidos :"
		'
		'EtiquetaFormatoNacimientoConyuge
		'
		Me.EtiquetaFormatoNacimientoConyuge.AutoSize = True
		Me.EtiquetaFormatoNacimientoConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaFormatoNacimientoConyuge.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaFormatoNacimientoConyuge.Enabled = False
		Me.EtiquetaFormatoNacimientoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaFormatoNacimientoConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaFormatoNacimientoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaFormatoNacimientoConyuge.Location = New System.Drawing.Point(192, 56)
		Me.EtiquetaFormatoNacimientoConyuge.Name = "EtiquetaFormatoNacimientoConyuge"
		Me.EtiquetaFormatoNacimientoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaFormatoNacimientoConyuge.Size = New System.Drawing.Size(165, 16)
		Me.EtiquetaFormatoNacimientoConyuge.TabIndex = 59
		Me.EtiquetaFormatoNacimientoConyuge.Text = "Formato requerido : dd/mm/aaaa"
		'
		'EtiquetaNacimientoConyuge
		'
		Me.EtiquetaNacimientoConyuge.AutoSize = True
		Me.EtiquetaNacimientoConyuge.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNacimientoConyuge.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNacimientoConyuge.Enabled = False
		Me.EtiquetaNacimientoConyuge.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNacimientoConyuge.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNacimientoConyuge.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNacimientoConyuge.Location = New System.Drawing.Point(8, 56)
		Me.EtiquetaNacimientoConyuge.Name = "EtiquetaNacimientoConyuge"
		Me.EtiquetaNacimientoConyuge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNacimientoConyuge.Size = New System.Drawing.Size(97, 16)
		Me.EtiquetaNacimientoConyuge.TabIndex = 58
		Me.EtiquetaNacimientoConyuge.Text = "Fecha nacimiento :"
		'
		'DiseñoHijo
		'
		Me.DiseñoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoHijo.Controls.Add(Me.TablaHijos)
		Me.DiseñoHijo.Controls.Add(Me.Picture2)
		Me.DiseñoHijo.Controls.Add(Me.TextoObservacionHijo)
		Me.DiseñoHijo.Controls.Add(Me.TextoNombreHijo)
		Me.DiseñoHijo.Controls.Add(Me.TextoNacimientoHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaObservacionHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaHijoRegistrado)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaFormatoNacimientoHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaNombreHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaNacimientoHijo)
		Me.DiseñoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoHijo.Location = New System.Drawing.Point(8, 136)
		Me.DiseñoHijo.Name = "DiseñoHijo"
		Me.DiseñoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoHijo.Size = New System.Drawing.Size(609, 301)
		Me.DiseñoHijo.TabIndex = 62
		Me.DiseñoHijo.TabStop = False
		Me.DiseñoHijo.Text = "Modificar hijos"
		'
		'TablaHijos
		'
		Me.TablaHijos.Location = New System.Drawing.Point(8, 32)
		Me.TablaHijos.MultiSelect = False
		Me.TablaHijos.Name = "TablaHijos"
		Me.TablaHijos.Size = New System.Drawing.Size(592, 120)
		Me.TablaHijos.TabIndex = 101
		Me.TablaHijos.View = System.Windows.Forms.View.Details
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.SystemColors.Control
		Me.Picture2.Controls.Add(Me.DiseñoDocumentoHijo)
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Location = New System.Drawing.Point(8, 168)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(137, 129)
		Me.Picture2.TabIndex = 100
		Me.Picture2.TabStop = True
		'
		'DiseñoDocumentoHijo
		'
		Me.DiseñoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoNumeroHijo)
		Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoTipoHijo)
		Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaNumeroHijo)
		Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaTipoDocumentoHijo)
		Me.DiseñoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoDocumentoHijo.Location = New System.Drawing.Point(0, 0)
		Me.DiseñoDocumentoHijo.Name = "DiseñoDocumentoHijo"
		Me.DiseñoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoDocumentoHijo.Size = New System.Drawing.Size(137, 129)
		Me.DiseñoDocumentoHijo.TabIndex = 101
		Me.DiseñoDocumentoHijo.TabStop = False
		Me.DiseñoDocumentoHijo.Text = "Documento"
		'
		'TextoNumeroHijo
		'
		Me.TextoNumeroHijo.AcceptsReturn = True
		Me.TextoNumeroHijo.AutoSize = False
		Me.TextoNumeroHijo.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNumeroHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNumeroHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNumeroHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNumeroHijo.Location = New System.Drawing.Point(8, 96)
		Me.TextoNumeroHijo.MaxLength = 12
		Me.TextoNumeroHijo.Name = "TextoNumeroHijo"
		Me.TextoNumeroHijo.ReadOnly = True
		Me.TextoNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNumeroHijo.Size = New System.Drawing.Size(113, 19)
		Me.TextoNumeroHijo.TabIndex = 44
		Me.TextoNumeroHijo.Text = ""
		'
		'TextoTipoHijo
		'
		Me.TextoTipoHijo.AcceptsReturn = True
		Me.TextoTipoHijo.AutoSize = False
		Me.TextoTipoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.TextoTipoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoTipoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoTipoHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoTipoHijo.Location = New System.Drawing.Point(8, 40)
		Me.TextoTipoHijo.MaxLength = 0
		Me.TextoTipoHijo.Name = "TextoTipoHijo"
		Me.TextoTipoHijo.ReadOnly = True
		Me.TextoTipoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoTipoHijo.Size = New System.Drawing.Size(49, 19)
		Me.TextoTipoHijo.TabIndex = 43
		Me.TextoTipoHijo.Text = ""
		'
		'EtiquetaNumeroHijo
		'
		Me.EtiquetaNumeroHijo.AutoSize = True
		Me.EtiquetaNumeroHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNumeroHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNumeroHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNumeroHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNumeroHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNumeroHijo.Location = New System.Drawing.Point(16, 80)
		Me.EtiquetaNumeroHijo.Name = "EtiquetaNumeroHijo"
		Me.EtiquetaNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNumeroHijo.Size = New System.Drawing.Size(49, 16)
		Me.EtiquetaNumeroHijo.TabIndex = 103
		Me.EtiquetaNumeroHijo.Text = "Número :"
		'
		'EtiquetaTipoDocumentoHijo
		'
		Me.EtiquetaTipoDocumentoHijo.AutoSize = True
		Me.EtiquetaTipoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaTipoDocumentoHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaTipoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaTipoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaTipoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaTipoDocumentoHijo.Location = New System.Drawing.Point(16, 24)
		Me.EtiquetaTipoDocumentoHijo.Name = "EtiquetaTipoDocumentoHijo"
		Me.EtiquetaTipoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaTipoDocumentoHijo.Size = New System.Drawing.Size(32, 16)
		Me.EtiquetaTipoDocumentoHijo.TabIndex = 102
		Me.EtiquetaTipoDocumentoHijo.Text = "Tipo :"
		'
		'TextoObservacionHijo
		'
		Me.TextoObservacionHijo.AcceptsReturn = True
		Me.TextoObservacionHijo.AutoSize = False
		Me.TextoObservacionHijo.BackColor = System.Drawing.SystemColors.Control
		Me.TextoObservacionHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoObservacionHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoObservacionHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoObservacionHijo.Location = New System.Drawing.Point(152, 272)
		Me.TextoObservacionHijo.MaxLength = 0
		Me.TextoObservacionHijo.Name = "TextoObservacionHijo"
		Me.TextoObservacionHijo.ReadOnly = True
		Me.TextoObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoObservacionHijo.Size = New System.Drawing.Size(449, 19)
		Me.TextoObservacionHijo.TabIndex = 42
		Me.TextoObservacionHijo.Text = ""
		'
		'TextoNombreHijo
		'
		Me.TextoNombreHijo.AcceptsReturn = True
		Me.TextoNombreHijo.AutoSize = False
		Me.TextoNombreHijo.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNombreHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNombreHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNombreHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNombreHijo.Location = New System.Drawing.Point(240, 176)
		Me.TextoNombreHijo.MaxLength = 45
		Me.TextoNombreHijo.Name = "TextoNombreHijo"
		Me.TextoNombreHijo.ReadOnly = True
		Me.TextoNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNombreHijo.Size = New System.Drawing.Size(233, 19)
		Me.TextoNombreHijo.TabIndex = 40
		Me.TextoNombreHijo.Text = ""
		'
		'TextoNacimientoHijo
		'
		Me.TextoNacimientoHijo.AcceptsReturn = True
		Me.TextoNacimientoHijo.AutoSize = False
		Me.TextoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.TextoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNacimientoHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNacimientoHijo.Location = New System.Drawing.Point(248, 208)
		Me.TextoNacimientoHijo.MaxLength = 10
		Me.TextoNacimientoHijo.Name = "TextoNacimientoHijo"
		Me.TextoNacimientoHijo.ReadOnly = True
		Me.TextoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNacimientoHijo.Size = New System.Drawing.Size(65, 19)
		Me.TextoNacimientoHijo.TabIndex = 41
		Me.TextoNacimientoHijo.Text = ""
		'
		'EtiquetaObservacionHijo
		'
		Me.EtiquetaObservacionHijo.AutoSize = True
		Me.EtiquetaObservacionHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaObservacionHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaObservacionHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaObservacionHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaObservacionHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaObservacionHijo.Location = New System.Drawing.Point(152, 256)
		Me.EtiquetaObservacionHijo.Name = "EtiquetaObservacionHijo"
		Me.EtiquetaObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaObservacionHijo.Size = New System.Drawing.Size(83, 16)
		Me.EtiquetaObservacionHijo.TabIndex = 67
		Me.EtiquetaObservacionHijo.Text = "Observaciones :"
		'
		'EtiquetaHijoRegistrado
		'
		Me.EtiquetaHijoRegistrado.AutoSize = True
		Me.EtiquetaHijoRegistrado.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaHijoRegistrado.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaHijoRegistrado.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaHijoRegistrado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaHijoRegistrado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaHijoRegistrado.Location = New System.Drawing.Point(8, 16)
		Me.EtiquetaHijoRegistrado.Name = "EtiquetaHijoRegistrado"
		Me.EtiquetaHijoRegistrado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaHijoRegistrado.Size = New System.Drawing.Size(92, 16)
		Me.EtiquetaHijoRegistrado.TabIndex = 66
		Me.EtiquetaHijoRegistrado.Text = "Hijos registrados :"
		'
		'EtiquetaFormatoNacimientoHijo
		'
		Me.EtiquetaFormatoNacimientoHijo.AutoSize = True
		Me.EtiquetaFormatoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaFormatoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaFormatoNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaFormatoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaFormatoNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaFormatoNacimientoHijo.Location = New System.Drawing.Point(320, 208)
		Me.EtiquetaFormatoNacimientoHijo.Name = "EtiquetaFormatoNacimientoHijo"
		Me.EtiquetaFormatoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaFormatoNacimientoHijo.Size = New System.Drawing.Size(165, 16)
		Me.EtiquetaFormatoNacimientoHijo.TabIndex = 65
		Me.EtiquetaFormatoNacimientoHijo.Text = "Formato requerido : dd/mm/aaaa"
		'
		'EtiquetaNombreHijo
		'
		Me.EtiquetaNombreHijo.AutoSize = True
		Me.EtiquetaNombreHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNombreHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNombreHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNombreHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNombreHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNombreHijo.Location = New System.Drawing.Point(152, 176)
		Me.EtiquetaNombreHijo.Name = "EtiquetaNombreHijo"
		Me.EtiquetaNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNombreHijo.Size = New System.Drawing.Size(87, 16)
		Me.EtiquetaNombreHijo.TabIndex = 64
		Me.EtiquetaNombreHijo.Text = "Nombre del hijo :"
		'
		'EtiquetaNacimientoHijo
		'
		Me.EtiquetaNacimientoHijo.AutoSize = True
		Me.EtiquetaNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNacimientoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNacimientoHijo.Location = New System.Drawing.Point(152, 208)
		Me.EtiquetaNacimientoHijo.Name = "EtiquetaNacimientoHijo"
		Me.EtiquetaNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNacimientoHijo.Size = New System.Drawing.Size(97, 16)
		Me.EtiquetaNacimientoHijo.TabIndex = 63
		Me.EtiquetaNacimientoHijo.Text = "Fecha nacimiento :"
		'
		'_OrejaEmpleado_TabPage3
		'
		Me._OrejaEmpleado_TabPage3.Controls.Add(Me.TablaConceptoActual)
		Me._OrejaEmpleado_TabPage3.Controls.Add(Me.EtiquetaMultiActual)
		Me._OrejaEmpleado_TabPage3.Controls.Add(Me.EtiquetaValorActual)
		Me._OrejaEmpleado_TabPage3.Controls.Add(Me.TextoMultiActual)
		Me._OrejaEmpleado_TabPage3.Controls.Add(Me.TextoValorActual)
		Me._OrejaEmpleado_TabPage3.Location = New System.Drawing.Point(4, 22)
		Me._OrejaEmpleado_TabPage3.Name = "_OrejaEmpleado_TabPage3"
		Me._OrejaEmpleado_TabPage3.Size = New System.Drawing.Size(619, 439)
		Me._OrejaEmpleado_TabPage3.TabIndex = 3
		Me._OrejaEmpleado_TabPage3.Text = "Conceptos"
		'
		'TablaConceptoActual
		'
		Me.TablaConceptoActual.Location = New System.Drawing.Point(16, 32)
		Me.TablaConceptoActual.MultiSelect = False
		Me.TablaConceptoActual.Name = "TablaConceptoActual"
		Me.TablaConceptoActual.Size = New System.Drawing.Size(576, 224)
		Me.TablaConceptoActual.TabIndex = 70
		Me.TablaConceptoActual.View = System.Windows.Forms.View.Details
		'
		'EtiquetaMultiActual
		'
		Me.EtiquetaMultiActual.AutoSize = True
		Me.EtiquetaMultiActual.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaMultiActual.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaMultiActual.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaMultiActual.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaMultiActual.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaMultiActual.Location = New System.Drawing.Point(16, 276)
		Me.EtiquetaMultiActual.Name = "EtiquetaMultiActual"
		Me.EtiquetaMultiActual.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaMultiActual.Size = New System.Drawing.Size(122, 16)
		Me.EtiquetaMultiActual.TabIndex = 68
		Me.EtiquetaMultiActual.Text = "Multiplicador a agregar :"
		'
		'EtiquetaValorActual
		'
		Me.EtiquetaValorActual.AutoSize = True
		Me.EtiquetaValorActual.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaValorActual.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaValorActual.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaValorActual.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaValorActual.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaValorActual.Location = New System.Drawing.Point(16, 356)
		Me.EtiquetaValorActual.Name = "EtiquetaValorActual"
		Me.EtiquetaValorActual.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaValorActual.Size = New System.Drawing.Size(110, 16)
		Me.EtiquetaValorActual.TabIndex = 69
		Me.EtiquetaValorActual.Text = "Valor a agregar en $ :"
		'
		'TextoMultiActual
		'
		Me.TextoMultiActual.AcceptsReturn = True
		Me.TextoMultiActual.AutoSize = False
		Me.TextoMultiActual.BackColor = System.Drawing.SystemColors.Control
		Me.TextoMultiActual.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoMultiActual.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoMultiActual.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoMultiActual.Location = New System.Drawing.Point(16, 292)
		Me.TextoMultiActual.MaxLength = 200
		Me.TextoMultiActual.Name = "TextoMultiActual"
		Me.TextoMultiActual.ReadOnly = True
		Me.TextoMultiActual.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoMultiActual.Size = New System.Drawing.Size(569, 19)
		Me.TextoMultiActual.TabIndex = 46
		Me.TextoMultiActual.Text = ""
		'
		'TextoValorActual
		'
		Me.TextoValorActual.AcceptsReturn = True
		Me.TextoValorActual.AutoSize = False
		Me.TextoValorActual.BackColor = System.Drawing.SystemColors.Control
		Me.TextoValorActual.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoValorActual.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoValorActual.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoValorActual.Location = New System.Drawing.Point(16, 372)
		Me.TextoValorActual.MaxLength = 200
		Me.TextoValorActual.Name = "TextoValorActual"
		Me.TextoValorActual.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoValorActual.Size = New System.Drawing.Size(569, 19)
		Me.TextoValorActual.TabIndex = 47
		Me.TextoValorActual.Text = ""
		'
		'Image4
		'
		Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image4.Location = New System.Drawing.Point(688, 256)
		Me.Image4.Name = "Image4"
		Me.Image4.Size = New System.Drawing.Size(32, 32)
		Me.Image4.TabIndex = 52
		Me.Image4.TabStop = False
		'
		'Image3
		'
		Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image3.Location = New System.Drawing.Point(688, 144)
		Me.Image3.Name = "Image3"
		Me.Image3.Size = New System.Drawing.Size(32, 32)
		Me.Image3.TabIndex = 53
		Me.Image3.TabStop = False
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(688, 32)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 54
		Me.Image1.TabStop = False
		'
		'Image2
		'
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(688, 368)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 55
		Me.Image2.TabStop = False
		'
		'EtiquetaEmpleado
		'
		Me.EtiquetaEmpleado.AutoSize = True
		Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEmpleado.Location = New System.Drawing.Point(8, 8)
		Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
		Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEmpleado.Size = New System.Drawing.Size(127, 16)
		Me.EtiquetaEmpleado.TabIndex = 93
		Me.EtiquetaEmpleado.Text = "Empleado seleccionado :"
		'
		'BotonListadoP
		'
		Me.BotonListadoP.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonListadoP.Location = New System.Drawing.Point(648, 80)
		Me.BotonListadoP.Name = "BotonListadoP"
		Me.BotonListadoP.Size = New System.Drawing.Size(104, 40)
		Me.BotonListadoP.TabIndex = 94
		Me.BotonListadoP.Text = "Listado Datos &personales"
		'
		'BotonListadoE
		'
		Me.BotonListadoE.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonListadoE.Location = New System.Drawing.Point(648, 192)
		Me.BotonListadoE.Name = "BotonListadoE"
		Me.BotonListadoE.Size = New System.Drawing.Size(104, 40)
		Me.BotonListadoE.TabIndex = 95
		Me.BotonListadoE.Text = "Listado Datos &empleado"
		'
		'BotonListadoF
		'
		Me.BotonListadoF.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonListadoF.Location = New System.Drawing.Point(648, 304)
		Me.BotonListadoF.Name = "BotonListadoF"
		Me.BotonListadoF.Size = New System.Drawing.Size(104, 40)
		Me.BotonListadoF.TabIndex = 96
		Me.BotonListadoF.Text = "Listado Datos &familiares"
		'
		'BotonCImpresion
		'
		Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonCImpresion.Location = New System.Drawing.Point(648, 64)
		Me.BotonCImpresion.Name = "BotonCImpresion"
		Me.BotonCImpresion.Size = New System.Drawing.Size(104, 16)
		Me.BotonCImpresion.TabIndex = 97
		Me.BotonCImpresion.Text = "Config. Imp."
		'
		'BotonConfigE
		'
		Me.BotonConfigE.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonConfigE.Location = New System.Drawing.Point(648, 176)
		Me.BotonConfigE.Name = "BotonConfigE"
		Me.BotonConfigE.Size = New System.Drawing.Size(104, 16)
		Me.BotonConfigE.TabIndex = 98
		Me.BotonConfigE.Text = "Config. Imp."
		'
		'BotonConfigF
		'
		Me.BotonConfigF.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonConfigF.Location = New System.Drawing.Point(648, 288)
		Me.BotonConfigF.Name = "BotonConfigF"
		Me.BotonConfigF.Size = New System.Drawing.Size(104, 16)
		Me.BotonConfigF.TabIndex = 99
		Me.BotonConfigF.Text = "Config. Imp."
		'
		'CheckPrevisualizarP
		'
		Me.CheckPrevisualizarP.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckPrevisualizarP.Location = New System.Drawing.Point(664, 120)
		Me.CheckPrevisualizarP.Name = "CheckPrevisualizarP"
		Me.CheckPrevisualizarP.Size = New System.Drawing.Size(88, 16)
		Me.CheckPrevisualizarP.TabIndex = 162
		Me.CheckPrevisualizarP.Text = "&Previsualizar"
		'
		'CheckPrevisualizarE
		'
		Me.CheckPrevisualizarE.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckPrevisualizarE.Location = New System.Drawing.Point(656, 232)
		Me.CheckPrevisualizarE.Name = "CheckPrevisualizarE"
		Me.CheckPrevisualizarE.Size = New System.Drawing.Size(88, 16)
		Me.CheckPrevisualizarE.TabIndex = 163
		Me.CheckPrevisualizarE.Text = "&Previsualizar"
		'
		'CheckPrevisualizarF
		'
		Me.CheckPrevisualizarF.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckPrevisualizarF.Location = New System.Drawing.Point(656, 344)
		Me.CheckPrevisualizarF.Name = "CheckPrevisualizarF"
		Me.CheckPrevisualizarF.Size = New System.Drawing.Size(88, 16)
		Me.CheckPrevisualizarF.TabIndex = 164
		Me.CheckPrevisualizarF.Text = "&Previsualizar"
		'
		'EtiquetaCentroCosto
		'
		Me.EtiquetaCentroCosto.AutoSize = True
		Me.EtiquetaCentroCosto.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaCentroCosto.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaCentroCosto.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaCentroCosto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaCentroCosto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaCentroCosto.Location = New System.Drawing.Point(24, 340)
		Me.EtiquetaCentroCosto.Name = "EtiquetaCentroCosto"
		Me.EtiquetaCentroCosto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaCentroCosto.Size = New System.Drawing.Size(66, 16)
		Me.EtiquetaCentroCosto.TabIndex = 155
		Me.EtiquetaCentroCosto.Text = "C. de costo :"
		'
		'TextoCentroCosto
		'
		Me.TextoCentroCosto.AcceptsReturn = True
		Me.TextoCentroCosto.AutoSize = False
		Me.TextoCentroCosto.BackColor = System.Drawing.SystemColors.Control
		Me.TextoCentroCosto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoCentroCosto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoCentroCosto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoCentroCosto.Location = New System.Drawing.Point(112, 340)
		Me.TextoCentroCosto.MaxLength = 10
		Me.TextoCentroCosto.Name = "TextoCentroCosto"
		Me.TextoCentroCosto.ReadOnly = True
		Me.TextoCentroCosto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoCentroCosto.Size = New System.Drawing.Size(137, 19)
		Me.TextoCentroCosto.TabIndex = 156
		Me.TextoCentroCosto.Text = ""
		'
		'CEmpleado
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BotonSalir
		Me.ClientSize = New System.Drawing.Size(766, 519)
		Me.Controls.Add(Me.CheckPrevisualizarF)
		Me.Controls.Add(Me.CheckPrevisualizarE)
		Me.Controls.Add(Me.CheckPrevisualizarP)
		Me.Controls.Add(Me.BotonConfigF)
		Me.Controls.Add(Me.BotonConfigE)
		Me.Controls.Add(Me.BotonCImpresion)
		Me.Controls.Add(Me.BotonListadoF)
		Me.Controls.Add(Me.BotonListadoE)
		Me.Controls.Add(Me.BotonListadoP)
		Me.Controls.Add(Me.BotonSalir)
		Me.Controls.Add(Me.CombinadaEmpleado)
		Me.Controls.Add(Me.OrejaEmpleado)
		Me.Controls.Add(Me.Image4)
		Me.Controls.Add(Me.Image3)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.EtiquetaEmpleado)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "CEmpleado"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Consultar empleado"
		Me.OrejaEmpleado.ResumeLayout(False)
		Me._OrejaEmpleado_TabPage0.ResumeLayout(False)
		Me.DiseñoDocumento.ResumeLayout(False)
		Me._OrejaEmpleado_TabPage1.ResumeLayout(False)
		Me.DiseñoContratacion.ResumeLayout(False)
		Me.DiseñoJubilacion.ResumeLayout(False)
		Me.DisenoSIJP.ResumeLayout(False)
		Me._OrejaEmpleado_TabPage2.ResumeLayout(False)
		Me.DiseñoConyuge.ResumeLayout(False)
		Me.Picture1.ResumeLayout(False)
		Me.DiseñoDocumentoConyuge.ResumeLayout(False)
		Me.DiseñoHijo.ResumeLayout(False)
		Me.Picture2.ResumeLayout(False)
		Me.DiseñoDocumentoHijo.ResumeLayout(False)
		Me._OrejaEmpleado_TabPage3.ResumeLayout(False)
		CType(Me.EtiquetaEmail, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
