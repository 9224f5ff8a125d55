Partial Friend Class NEmpleado
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.TextoLegajo = New System.Windows.Forms.TextBox
        Me.TextoApellido = New System.Windows.Forms.TextBox
        Me.TextoNombre = New System.Windows.Forms.TextBox
        Me.OrejaEmpleado = New System.Windows.Forms.TabControl
        Me._OrejaEmpleado_TabPage0 = New System.Windows.Forms.TabPage
        Me.EtiquetaDomicilio = New System.Windows.Forms.Label
        Me.EtiquetaLocalidad = New System.Windows.Forms.Label
        Me.EtiquetaCP = New System.Windows.Forms.Label
        Me.EtiquetaProvincia = New System.Windows.Forms.Label
        Me.EtiquetaTelefono = New System.Windows.Forms.Label
        Me.EtiquetaNacimiento = New System.Windows.Forms.Label
        Me.EtiquetaFormatoNacimiento = New System.Windows.Forms.Label
        Me.EtiquetaNacionalidad = New System.Windows.Forms.Label
        Me.EtiquetaCivil = New System.Windows.Forms.Label
        Me.EtiquetaEmail = New System.Windows.Forms.Label
        Me.DiseñoDocumento = New System.Windows.Forms.GroupBox
        Me.TextoNumero = New System.Windows.Forms.TextBox
        Me._OpcionEmpleado_3 = New System.Windows.Forms.RadioButton
        Me._OpcionEmpleado_2 = New System.Windows.Forms.RadioButton
        Me._OpcionEmpleado_1 = New System.Windows.Forms.RadioButton
        Me._OpcionEmpleado_0 = New System.Windows.Forms.RadioButton
        Me.EtiquetaTipoDocumento = New System.Windows.Forms.Label
        Me.EtiquetaNumero = New System.Windows.Forms.Label
        Me.TextoDomicilio = New System.Windows.Forms.TextBox
        Me.TextoLocalidad = New System.Windows.Forms.TextBox
        Me.TextoCP = New System.Windows.Forms.TextBox
        Me.TextoTelefono = New System.Windows.Forms.TextBox
        Me.TextoNacimiento = New System.Windows.Forms.TextBox
        Me.TextoNacionalidad = New System.Windows.Forms.TextBox
        Me.CombinadaCivil = New System.Windows.Forms.ComboBox
        Me.TextoEmail = New System.Windows.Forms.TextBox
        Me.CombinadaProvincia = New System.Windows.Forms.ComboBox
        Me._OrejaEmpleado_TabPage1 = New System.Windows.Forms.TabPage
        Me.BotonCentroCostoRapido = New System.Windows.Forms.Button
        Me.CombinadaCentroCosto = New System.Windows.Forms.ComboBox
        Me.EtiquetaCentroCosto = New System.Windows.Forms.Label
        Me.BotonCategoriaRapido = New System.Windows.Forms.Button
        Me.BotonValidar = New System.Windows.Forms.Button
        Me.TextoCargo = New System.Windows.Forms.TextBox
        Me.CombinadaOSocial = New System.Windows.Forms.ComboBox
        Me.DisenoSIJP = New System.Windows.Forms.GroupBox
        Me.CombinadaContratacion = New System.Windows.Forms.ComboBox
        Me.CombinadaZona = New System.Windows.Forms.ComboBox
        Me.CombinadaActividad = New System.Windows.Forms.ComboBox
        Me.CombinadaCondicion = New System.Windows.Forms.ComboBox
        Me.CombinadaSituacion = New System.Windows.Forms.ComboBox
        Me.EtiquetaContratacion = New System.Windows.Forms.Label
        Me.EtiquetaZona = New System.Windows.Forms.Label
        Me.EtiquetaActividad = New System.Windows.Forms.Label
        Me.EtiquetaCondicion = New System.Windows.Forms.Label
        Me.EtiquetaSituacion = New System.Windows.Forms.Label
        Me.TextoEgreso = New System.Windows.Forms.TextBox
        Me.DiseñoJubilacion = New System.Windows.Forms.GroupBox
        Me.OpcionPrivada = New System.Windows.Forms.RadioButton
        Me.OpcionEstado = New System.Windows.Forms.RadioButton
        Me.DiseñoContratacion = New System.Windows.Forms.GroupBox
        Me.OpcionJornal = New System.Windows.Forms.RadioButton
        Me.OpcionMensual = New System.Windows.Forms.RadioButton
        Me.TextoIngreso = New System.Windows.Forms.TextBox
        Me.TextoOrden = New System.Windows.Forms.TextBox
        Me.TextoObservacion = New System.Windows.Forms.TextBox
        Me.TextoAFJP = New System.Windows.Forms.TextBox
        Me.TextoCUIL = New System.Windows.Forms.TextBox
        Me.TextoObra = New System.Windows.Forms.TextBox
        Me.CombinadaCategoria = New System.Windows.Forms.ComboBox
        Me.TextoSindicato = New System.Windows.Forms.TextBox
        Me.TextoSector = New System.Windows.Forms.TextBox
        Me.CombinadaTurno = New System.Windows.Forms.ComboBox
        Me.EtiqutaOSocial = New System.Windows.Forms.Label
        Me.EtiquetaEgreso = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.EtiquetaRequeridoCUIL = New System.Windows.Forms.Label
        Me.EtiquetaIngreso = New System.Windows.Forms.Label
        Me.EtiquetaFormatoIngreso = New System.Windows.Forms.Label
        Me.EtiquetaOrden = New System.Windows.Forms.Label
        Me.EtiquetaObservaciones = New System.Windows.Forms.Label
        Me.EtiquetaAFJP = New System.Windows.Forms.Label
        Me.EtiquetaCUIL = New System.Windows.Forms.Label
        Me.EtiquetaObra = New System.Windows.Forms.Label
        Me.EtiquetaCategoria = New System.Windows.Forms.Label
        Me.EtiquetaCargo = New System.Windows.Forms.Label
        Me.EtiquetaSindicato = New System.Windows.Forms.Label
        Me.EtiquetaSector = New System.Windows.Forms.Label
        Me.EtiquetaTurno = New System.Windows.Forms.Label
        Me._OrejaEmpleado_TabPage2 = New System.Windows.Forms.TabPage
        Me.DisenoConyuge = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.DiseñoDocumentoConyuge = New System.Windows.Forms.GroupBox
        Me._OpcionConyuge_0 = New System.Windows.Forms.RadioButton
        Me._OpcionConyuge_1 = New System.Windows.Forms.RadioButton
        Me._OpcionConyuge_2 = New System.Windows.Forms.RadioButton
        Me._OpcionConyuge_3 = New System.Windows.Forms.RadioButton
        Me.TextoNumeroConyuge = New System.Windows.Forms.TextBox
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
        Me.Picture2 = New System.Windows.Forms.Panel
        Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox
        Me._OpcionHijo_0 = New System.Windows.Forms.RadioButton
        Me._OpcionHijo_1 = New System.Windows.Forms.RadioButton
        Me._OpcionHijo_2 = New System.Windows.Forms.RadioButton
        Me._OpcionHijo_3 = New System.Windows.Forms.RadioButton
        Me.TextoNumeroHijo = New System.Windows.Forms.TextBox
        Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label
        Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label
        Me.ListaHijoRegistro = New System.Windows.Forms.ListBox
        Me.TextoObservacionHijo = New System.Windows.Forms.TextBox
        Me.BotonRegistrarHijo = New System.Windows.Forms.Button
        Me.TextoNombreHijo = New System.Windows.Forms.TextBox
        Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox
        Me.EtiquetaObservacionHijo = New System.Windows.Forms.Label
        Me.EtiquetaHijoRegistrado = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label
        Me.EtiquetaNombreHijo = New System.Windows.Forms.Label
        Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label
        Me._OrejaEmpleado_TabPage3 = New System.Windows.Forms.TabPage
        Me.TablaConceptoNuevo = New System.Windows.Forms.ListView
        Me.DiseñoConceptoRegistrado = New System.Windows.Forms.GroupBox
        Me.TablaConceptoDisponible = New System.Windows.Forms.ListView
        Me.TextoOrdenConcepto = New System.Windows.Forms.TextBox
        Me._BotonFormula_0 = New System.Windows.Forms.Button
        Me._BotonFormula_1 = New System.Windows.Forms.Button
        Me.TextoMulti = New System.Windows.Forms.TextBox
        Me.BotonRegistrarConcepto = New System.Windows.Forms.Button
        Me.TextoValor = New System.Windows.Forms.TextBox
        Me.CheckDesactivado = New System.Windows.Forms.CheckBox
        Me.CheckAlternativo = New System.Windows.Forms.CheckBox
        Me.EtiquetaOrdenConcepto = New System.Windows.Forms.Label
        Me.EtiquetaMultiplicador = New System.Windows.Forms.Label
        Me.EtiquetaConceptoDisponible = New System.Windows.Forms.Label
        Me.Image4 = New System.Windows.Forms.PictureBox
        Me.EtiquetaValor = New System.Windows.Forms.Label
        Me.EtiquetaConceptoNuevo = New System.Windows.Forms.Label
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.EtiquetaLegajo = New System.Windows.Forms.Label
        Me.EtiquetaApellido = New System.Windows.Forms.Label
        Me.EtiquetaNombre = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.BotonFormula = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.OpcionConyuge = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OpcionEmpleado = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OpcionHijo = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.OrejaEmpleado.SuspendLayout()
        Me._OrejaEmpleado_TabPage0.SuspendLayout()
        Me.DiseñoDocumento.SuspendLayout()
        Me._OrejaEmpleado_TabPage1.SuspendLayout()
        Me.DisenoSIJP.SuspendLayout()
        Me.DiseñoJubilacion.SuspendLayout()
        Me.DiseñoContratacion.SuspendLayout()
        Me._OrejaEmpleado_TabPage2.SuspendLayout()
        Me.DisenoConyuge.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DiseñoDocumentoConyuge.SuspendLayout()
        Me.DiseñoHijo.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.DiseñoDocumentoHijo.SuspendLayout()
        Me._OrejaEmpleado_TabPage3.SuspendLayout()
        Me.DiseñoConceptoRegistrado.SuspendLayout()
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpcionConyuge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpcionEmpleado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextoLegajo
        '
        Me.TextoLegajo.AcceptsReturn = True
        Me.TextoLegajo.AutoSize = False
        Me.TextoLegajo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoLegajo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoLegajo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoLegajo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoLegajo.Location = New System.Drawing.Point(576, 8)
        Me.TextoLegajo.MaxLength = 3
        Me.TextoLegajo.Name = "TextoLegajo"
        Me.TextoLegajo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoLegajo.Size = New System.Drawing.Size(57, 19)
        Me.TextoLegajo.TabIndex = 2
        Me.TextoLegajo.Text = ""
        '
        'TextoApellido
        '
        Me.TextoApellido.AcceptsReturn = True
        Me.TextoApellido.AutoSize = False
        Me.TextoApellido.BackColor = System.Drawing.SystemColors.Window
        Me.TextoApellido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoApellido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoApellido.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoApellido.Location = New System.Drawing.Point(80, 8)
        Me.TextoApellido.MaxLength = 20
        Me.TextoApellido.Name = "TextoApellido"
        Me.TextoApellido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoApellido.Size = New System.Drawing.Size(129, 19)
        Me.TextoApellido.TabIndex = 0
        Me.TextoApellido.Text = ""
        '
        'TextoNombre
        '
        Me.TextoNombre.AcceptsReturn = True
        Me.TextoNombre.AutoSize = False
        Me.TextoNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombre.Location = New System.Drawing.Point(312, 8)
        Me.TextoNombre.MaxLength = 25
        Me.TextoNombre.Name = "TextoNombre"
        Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombre.Size = New System.Drawing.Size(113, 19)
        Me.TextoNombre.TabIndex = 1
        Me.TextoNombre.Text = ""
        '
        'OrejaEmpleado
        '
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage0)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage1)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage2)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage3)
        Me.OrejaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrejaEmpleado.ItemSize = New System.Drawing.Size(42, 18)
        Me.OrejaEmpleado.Location = New System.Drawing.Point(8, 32)
        Me.OrejaEmpleado.Name = "OrejaEmpleado"
        Me.OrejaEmpleado.SelectedIndex = 0
        Me.OrejaEmpleado.Size = New System.Drawing.Size(627, 456)
        Me.OrejaEmpleado.TabIndex = 17
        '
        '_OrejaEmpleado_TabPage0
        '
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaDomicilio)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaLocalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaCP)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaProvincia)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaTelefono)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNacimiento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaFormatoNacimiento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNacionalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaCivil)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaEmail)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.DiseñoDocumento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoDomicilio)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoLocalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoCP)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoTelefono)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNacimiento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNacionalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.CombinadaCivil)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoEmail)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.CombinadaProvincia)
        Me._OrejaEmpleado_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._OrejaEmpleado_TabPage0.Name = "_OrejaEmpleado_TabPage0"
        Me._OrejaEmpleado_TabPage0.Size = New System.Drawing.Size(619, 430)
        Me._OrejaEmpleado_TabPage0.TabIndex = 0
        Me._OrejaEmpleado_TabPage0.Text = "Datos personales"
        '
        'EtiquetaDomicilio
        '
        Me.EtiquetaDomicilio.AutoSize = True
        Me.EtiquetaDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDomicilio.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDomicilio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDomicilio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDomicilio.Location = New System.Drawing.Point(40, 32)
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
        Me.EtiquetaLocalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaLocalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaLocalidad.Location = New System.Drawing.Point(40, 72)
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
        Me.EtiquetaCP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCP.Location = New System.Drawing.Point(40, 104)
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
        Me.EtiquetaProvincia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaProvincia.Location = New System.Drawing.Point(40, 136)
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
        Me.EtiquetaTelefono.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTelefono.Location = New System.Drawing.Point(40, 176)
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
        Me.EtiquetaNacimiento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacimiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacimiento.Location = New System.Drawing.Point(48, 336)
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
        Me.EtiquetaFormatoNacimiento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimiento.Location = New System.Drawing.Point(264, 336)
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
        Me.EtiquetaNacionalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacionalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacionalidad.Location = New System.Drawing.Point(40, 256)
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
        Me.EtiquetaCivil.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCivil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCivil.Location = New System.Drawing.Point(48, 296)
        Me.EtiquetaCivil.Name = "EtiquetaCivil"
        Me.EtiquetaCivil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCivil.Size = New System.Drawing.Size(66, 16)
        Me.EtiquetaCivil.TabIndex = 80
        Me.EtiquetaCivil.Text = "Estado civil :"
        '
        'EtiquetaEmail
        '
        Me.EtiquetaEmail.AutoSize = True
        Me.EtiquetaEmail.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmail.Location = New System.Drawing.Point(40, 216)
        Me.EtiquetaEmail.Name = "EtiquetaEmail"
        Me.EtiquetaEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmail.Size = New System.Drawing.Size(41, 16)
        Me.EtiquetaEmail.TabIndex = 134
        Me.EtiquetaEmail.Text = "E-mail :"
        '
        'DiseñoDocumento
        '
        Me.DiseñoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumento.Controls.Add(Me.TextoNumero)
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_3)
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_2)
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_1)
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_0)
        Me.DiseñoDocumento.Controls.Add(Me.EtiquetaTipoDocumento)
        Me.DiseñoDocumento.Controls.Add(Me.EtiquetaNumero)
        Me.DiseñoDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumento.Location = New System.Drawing.Point(424, 32)
        Me.DiseñoDocumento.Name = "DiseñoDocumento"
        Me.DiseñoDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumento.Size = New System.Drawing.Size(137, 137)
        Me.DiseñoDocumento.TabIndex = 69
        Me.DiseñoDocumento.TabStop = False
        Me.DiseñoDocumento.Text = "Documento"
        '
        'TextoNumero
        '
        Me.TextoNumero.AcceptsReturn = True
        Me.TextoNumero.AutoSize = False
        Me.TextoNumero.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNumero.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumero.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumero.Location = New System.Drawing.Point(8, 104)
        Me.TextoNumero.MaxLength = 12
        Me.TextoNumero.Name = "TextoNumero"
        Me.TextoNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumero.Size = New System.Drawing.Size(113, 19)
        Me.TextoNumero.TabIndex = 7
        Me.TextoNumero.Text = ""
        '
        '_OpcionEmpleado_3
        '
        Me._OpcionEmpleado_3.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionEmpleado_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionEmpleado_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionEmpleado_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionEmpleado_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEmpleado.SetIndex(Me._OpcionEmpleado_3, CType(3, Short))
        Me._OpcionEmpleado_3.Location = New System.Drawing.Point(80, 64)
        Me._OpcionEmpleado_3.Name = "_OpcionEmpleado_3"
        Me._OpcionEmpleado_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionEmpleado_3.Size = New System.Drawing.Size(49, 17)
        Me._OpcionEmpleado_3.TabIndex = 6
        Me._OpcionEmpleado_3.TabStop = True
        '
        '_OpcionEmpleado_2
        '
        Me._OpcionEmpleado_2.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionEmpleado_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionEmpleado_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionEmpleado_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionEmpleado_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEmpleado.SetIndex(Me._OpcionEmpleado_2, CType(2, Short))
        Me._OpcionEmpleado_2.Location = New System.Drawing.Point(80, 40)
        Me._OpcionEmpleado_2.Name = "_OpcionEmpleado_2"
        Me._OpcionEmpleado_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionEmpleado_2.Size = New System.Drawing.Size(49, 17)
        Me._OpcionEmpleado_2.TabIndex = 5
        Me._OpcionEmpleado_2.TabStop = True
        '
        '_OpcionEmpleado_1
        '
        Me._OpcionEmpleado_1.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionEmpleado_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionEmpleado_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionEmpleado_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionEmpleado_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEmpleado.SetIndex(Me._OpcionEmpleado_1, CType(1, Short))
        Me._OpcionEmpleado_1.Location = New System.Drawing.Point(8, 64)
        Me._OpcionEmpleado_1.Name = "_OpcionEmpleado_1"
        Me._OpcionEmpleado_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionEmpleado_1.Size = New System.Drawing.Size(57, 17)
        Me._OpcionEmpleado_1.TabIndex = 4
        Me._OpcionEmpleado_1.TabStop = True
        '
        '_OpcionEmpleado_0
        '
        Me._OpcionEmpleado_0.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionEmpleado_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionEmpleado_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionEmpleado_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionEmpleado_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEmpleado.SetIndex(Me._OpcionEmpleado_0, CType(0, Short))
        Me._OpcionEmpleado_0.Location = New System.Drawing.Point(8, 40)
        Me._OpcionEmpleado_0.Name = "_OpcionEmpleado_0"
        Me._OpcionEmpleado_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionEmpleado_0.Size = New System.Drawing.Size(57, 17)
        Me._OpcionEmpleado_0.TabIndex = 3
        Me._OpcionEmpleado_0.TabStop = True
        '
        'EtiquetaTipoDocumento
        '
        Me.EtiquetaTipoDocumento.AutoSize = True
        Me.EtiquetaTipoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTipoDocumento.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTipoDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTipoDocumento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTipoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTipoDocumento.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaTipoDocumento.Name = "EtiquetaTipoDocumento"
        Me.EtiquetaTipoDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTipoDocumento.Size = New System.Drawing.Size(32, 16)
        Me.EtiquetaTipoDocumento.TabIndex = 71
        Me.EtiquetaTipoDocumento.Text = "Tipo :"
        '
        'EtiquetaNumero
        '
        Me.EtiquetaNumero.AutoSize = True
        Me.EtiquetaNumero.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumero.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumero.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNumero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumero.Location = New System.Drawing.Point(16, 88)
        Me.EtiquetaNumero.Name = "EtiquetaNumero"
        Me.EtiquetaNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumero.Size = New System.Drawing.Size(49, 16)
        Me.EtiquetaNumero.TabIndex = 70
        Me.EtiquetaNumero.Text = "Número :"
        '
        'TextoDomicilio
        '
        Me.TextoDomicilio.AcceptsReturn = True
        Me.TextoDomicilio.AutoSize = False
        Me.TextoDomicilio.BackColor = System.Drawing.SystemColors.Window
        Me.TextoDomicilio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoDomicilio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoDomicilio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDomicilio.Location = New System.Drawing.Point(128, 32)
        Me.TextoDomicilio.MaxLength = 40
        Me.TextoDomicilio.Name = "TextoDomicilio"
        Me.TextoDomicilio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoDomicilio.Size = New System.Drawing.Size(225, 19)
        Me.TextoDomicilio.TabIndex = 8
        Me.TextoDomicilio.Text = ""
        '
        'TextoLocalidad
        '
        Me.TextoLocalidad.AcceptsReturn = True
        Me.TextoLocalidad.AutoSize = False
        Me.TextoLocalidad.BackColor = System.Drawing.SystemColors.Window
        Me.TextoLocalidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoLocalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoLocalidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoLocalidad.Location = New System.Drawing.Point(128, 72)
        Me.TextoLocalidad.MaxLength = 15
        Me.TextoLocalidad.Name = "TextoLocalidad"
        Me.TextoLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoLocalidad.Size = New System.Drawing.Size(225, 19)
        Me.TextoLocalidad.TabIndex = 9
        Me.TextoLocalidad.Text = ""
        '
        'TextoCP
        '
        Me.TextoCP.AcceptsReturn = True
        Me.TextoCP.AutoSize = False
        Me.TextoCP.BackColor = System.Drawing.SystemColors.Window
        Me.TextoCP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCP.Location = New System.Drawing.Point(128, 104)
        Me.TextoCP.MaxLength = 8
        Me.TextoCP.Name = "TextoCP"
        Me.TextoCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCP.Size = New System.Drawing.Size(225, 19)
        Me.TextoCP.TabIndex = 10
        Me.TextoCP.Text = ""
        '
        'TextoTelefono
        '
        Me.TextoTelefono.AcceptsReturn = True
        Me.TextoTelefono.AutoSize = False
        Me.TextoTelefono.BackColor = System.Drawing.SystemColors.Window
        Me.TextoTelefono.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoTelefono.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoTelefono.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoTelefono.Location = New System.Drawing.Point(128, 176)
        Me.TextoTelefono.MaxLength = 20
        Me.TextoTelefono.Name = "TextoTelefono"
        Me.TextoTelefono.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoTelefono.Size = New System.Drawing.Size(193, 19)
        Me.TextoTelefono.TabIndex = 12
        Me.TextoTelefono.Text = ""
        '
        'TextoNacimiento
        '
        Me.TextoNacimiento.AcceptsReturn = True
        Me.TextoNacimiento.AutoSize = False
        Me.TextoNacimiento.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacimiento.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimiento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimiento.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimiento.Location = New System.Drawing.Point(168, 336)
        Me.TextoNacimiento.MaxLength = 10
        Me.TextoNacimiento.Name = "TextoNacimiento"
        Me.TextoNacimiento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimiento.Size = New System.Drawing.Size(73, 19)
        Me.TextoNacimiento.TabIndex = 16
        Me.TextoNacimiento.Text = ""
        '
        'TextoNacionalidad
        '
        Me.TextoNacionalidad.AcceptsReturn = True
        Me.TextoNacionalidad.AutoSize = False
        Me.TextoNacionalidad.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacionalidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacionalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacionalidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacionalidad.Location = New System.Drawing.Point(128, 256)
        Me.TextoNacionalidad.MaxLength = 20
        Me.TextoNacionalidad.Name = "TextoNacionalidad"
        Me.TextoNacionalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacionalidad.Size = New System.Drawing.Size(193, 19)
        Me.TextoNacionalidad.TabIndex = 14
        Me.TextoNacionalidad.Text = ""
        '
        'CombinadaCivil
        '
        Me.CombinadaCivil.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCivil.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCivil.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCivil.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCivil.Items.AddRange(New Object() {"Casado/a", "Divorciado/a", "Soltero/a", "Viudo/a"})
        Me.CombinadaCivil.Location = New System.Drawing.Point(128, 296)
        Me.CombinadaCivil.Name = "CombinadaCivil"
        Me.CombinadaCivil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCivil.Size = New System.Drawing.Size(113, 22)
        Me.CombinadaCivil.Sorted = True
        Me.CombinadaCivil.TabIndex = 15
        '
        'TextoEmail
        '
        Me.TextoEmail.AcceptsReturn = True
        Me.TextoEmail.AutoSize = False
        Me.TextoEmail.BackColor = System.Drawing.SystemColors.Window
        Me.TextoEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoEmail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoEmail.Location = New System.Drawing.Point(128, 216)
        Me.TextoEmail.MaxLength = 50
        Me.TextoEmail.Name = "TextoEmail"
        Me.TextoEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoEmail.Size = New System.Drawing.Size(193, 19)
        Me.TextoEmail.TabIndex = 13
        Me.TextoEmail.Text = ""
        '
        'CombinadaProvincia
        '
        Me.CombinadaProvincia.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaProvincia.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaProvincia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaProvincia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaProvincia.Location = New System.Drawing.Point(128, 136)
        Me.CombinadaProvincia.Name = "CombinadaProvincia"
        Me.CombinadaProvincia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaProvincia.Size = New System.Drawing.Size(225, 22)
        Me.CombinadaProvincia.Sorted = True
        Me.CombinadaProvincia.TabIndex = 11
        '
        '_OrejaEmpleado_TabPage1
        '
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.BotonCentroCostoRapido)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.CombinadaCentroCosto)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.EtiquetaCentroCosto)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.BotonCategoriaRapido)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.BotonValidar)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCargo)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.CombinadaOSocial)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DisenoSIJP)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoEgreso)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DiseñoJubilacion)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.DiseñoContratacion)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoIngreso)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoOrden)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoObservacion)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoAFJP)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoCUIL)
        Me._OrejaEmpleado_TabPage1.Controls.Add(Me.TextoObra)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region
End Class
