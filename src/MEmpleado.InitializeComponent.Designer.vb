Partial Class MEmpleado
	Inherits System.Windows.Forms.Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.BotonEliminar = New System.Windows.Forms.Button
        Me.CombinadaEmpleado = New System.Windows.Forms.ComboBox
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.OrejaEmpleado = New System.Windows.Forms.TabControl
        Me._OrejaEmpleado_TabPage0 = New System.Windows.Forms.TabPage
        Me.EtiquetaCivil = New System.Windows.Forms.Label
        Me.EtiquetaNacionalidad = New System.Windows.Forms.Label
        Me.EtiquetaFormatoNacimiento = New System.Windows.Forms.Label
        Me.EtiquetaNacimiento = New System.Windows.Forms.Label
        Me.EtiquetaTelefono = New System.Windows.Forms.Label
        Me.EtiquetaProvincia = New System.Windows.Forms.Label
        Me.EtiquetaCP = New System.Windows.Forms.Label
        Me.EtiquetaLocalidad = New System.Windows.Forms.Label
        Me.EtiquetaDomicilio = New System.Windows.Forms.Label
        Me.EtiquetaNombre = New System.Windows.Forms.Label
        Me.EtiquetaApellido = New System.Windows.Forms.Label
        Me.EtiquetaEmail = New System.Windows.Forms.Label
        Me.CombinadaCivil = New System.Windows.Forms.ComboBox
        Me.TextoNacionalidad = New System.Windows.Forms.TextBox
        Me.TextoNacimiento = New System.Windows.Forms.TextBox
        Me.TextoTelefono = New System.Windows.Forms.TextBox
        Me.TextoCP = New System.Windows.Forms.TextBox
        Me.TextoLocalidad = New System.Windows.Forms.TextBox
        Me.TextoDomicilio = New System.Windows.Forms.TextBox
        Me.DiseñoDocumento = New System.Windows.Forms.GroupBox
        Me._OpcionEmpleado_0 = New System.Windows.Forms.RadioButton
        Me._OpcionEmpleado_1 = New System.Windows.Forms.RadioButton
        Me._OpcionEmpleado_2 = New System.Windows.Forms.RadioButton
        Me._OpcionEmpleado_3 = New System.Windows.Forms.RadioButton
        Me.TextoNumero = New System.Windows.Forms.TextBox
        Me.EtiquetaNumero = New System.Windows.Forms.Label
        Me.EtiquetaTipoDocumento = New System.Windows.Forms.Label
        Me.TextoApellido = New System.Windows.Forms.TextBox
        Me.TextoNombre = New System.Windows.Forms.TextBox
        Me.TextoEmail = New System.Windows.Forms.TextBox
        Me.CombinadaProvincia = New System.Windows.Forms.ComboBox
        Me._OrejaEmpleado_TabPage1 = New System.Windows.Forms.TabPage
        Me.BotonCentroCostoRapido = New System.Windows.Forms.Button
        Me.CombinadaCentroCosto = New System.Windows.Forms.ComboBox
        Me.EtiquetaCentroCosto = New System.Windows.Forms.Label
        Me.BotonCategoriaRapido = New System.Windows.Forms.Button
        Me.BotonValidar = New System.Windows.Forms.Button
        Me.CombinadaRemuneracionAsignada = New System.Windows.Forms.ComboBox
        Me.EtiquetaRemuneracionAsignada = New System.Windows.Forms.Label
        Me.TextoCargo = New System.Windows.Forms.TextBox
        Me.CombinadaOSocial = New System.Windows.Forms.ComboBox
        Me.DisenoSIJP = New System.Windows.Forms.GroupBox
        Me.CombinadaSituacion = New System.Windows.Forms.ComboBox
        Me.CombinadaCondicion = New System.Windows.Forms.ComboBox
        Me.CombinadaActividad = New System.Windows.Forms.ComboBox
        Me.CombinadaZona = New System.Windows.Forms.ComboBox
        Me.CombinadaContratacion = New System.Windows.Forms.ComboBox
        Me.EtiquetaSituacion = New System.Windows.Forms.Label
        Me.EtiquetaCondicion = New System.Windows.Forms.Label
        Me.EtiquetaActividad = New System.Windows.Forms.Label
        Me.EtiquetaZona = New System.Windows.Forms.Label
        Me.EtiquetaContratacion = New System.Windows.Forms.Label
        Me.TextoEgreso = New System.Windows.Forms.TextBox
        Me.CombinadaTurno = New System.Windows.Forms.ComboBox
        Me.TextoSector = New System.Windows.Forms.TextBox
        Me.TextoSindicato = New System.Windows.Forms.TextBox
        Me.CombinadaCategoria = New System.Windows.Forms.ComboBox
        Me.TextoObra = New System.Windows.Forms.TextBox
        Me.TextoCUIL = New System.Windows.Forms.TextBox
        Me.TextoAFJP = New System.Windows.Forms.TextBox
        Me.TextoObservacion = New System.Windows.Forms.TextBox
        Me.TextoOrden = New System.Windows.Forms.TextBox
        Me.TextoIngreso = New System.Windows.Forms.TextBox
        Me.DiseñoContratacion = New System.Windows.Forms.GroupBox
        Me.OpcionMensual = New System.Windows.Forms.RadioButton
        Me.OpcionJornal = New System.Windows.Forms.RadioButton
        Me.DiseñoJubilacion = New System.Windows.Forms.GroupBox
        Me.OpcionEstado = New System.Windows.Forms.RadioButton
        Me.OpcionPrivada = New System.Windows.Forms.RadioButton
        Me.EtiqutaOSocial = New System.Windows.Forms.Label
        Me.EtiquetaEgreso = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.EtiquetaRequeridoCUIL = New System.Windows.Forms.Label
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
        Me._OrejaEmpleado_TabPage2 = New System.Windows.Forms.TabPage
        Me.DiseñoConyuge = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.DiseñoDocumentoConyuge = New System.Windows.Forms.GroupBox
        Me.TextoNumeroConyuge = New System.Windows.Forms.TextBox
        Me._OpcionConyuge_2 = New System.Windows.Forms.RadioButton
        Me._OpcionConyuge_1 = New System.Windows.Forms.RadioButton
        Me._OpcionConyuge_3 = New System.Windows.Forms.RadioButton
        Me._OpcionConyuge_0 = New System.Windows.Forms.RadioButton
        Me.EtiquetaTipoDocumentoConyuge = New System.Windows.Forms.Label
        Me.EtiquetaNumeroConyuge = New System.Windows.Forms.Label
        Me.TextoNacimientoConyuge = New System.Windows.Forms.TextBox
        Me.TextoNombreConyuge = New System.Windows.Forms.TextBox
        Me.TextoNacionalidadConyuge = New System.Windows.Forms.TextBox
        Me.EtiquetaNacimientoConyuge = New System.Windows.Forms.Label
        Me.EtiquetaFormatoNacimientoConyuge = New System.Windows.Forms.Label
        Me.EtiquetaNombreConyuge = New System.Windows.Forms.Label
        Me.EtiquetaNacionalidadConyuge = New System.Windows.Forms.Label
        Me.DiseñoHijo = New System.Windows.Forms.GroupBox
        Me.BotonElimnarHijo = New System.Windows.Forms.Button
        Me.TablaHijo = New System.Windows.Forms.ListView
        Me.Picture2 = New System.Windows.Forms.Panel
        Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox
        Me.TextoNumeroHijo = New System.Windows.Forms.TextBox
        Me._OpcionHijo_3 = New System.Windows.Forms.RadioButton
        Me._OpcionHijo_2 = New System.Windows.Forms.RadioButton
        Me._OpcionHijo_1 = New System.Windows.Forms.RadioButton
        Me._OpcionHijo_0 = New System.Windows.Forms.RadioButton
        Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label
        Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label
        Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox
        Me.TextoNombreHijo = New System.Windows.Forms.TextBox
        Me.BotonRegistrarHijo = New System.Windows.Forms.Button
        Me.TextoObservacionHijo = New System.Windows.Forms.TextBox
        Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label
        Me.EtiquetaNombreHijo = New System.Windows.Forms.Label
        Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.EtiquetaHijoRegistrado = New System.Windows.Forms.Label
        Me.EtiquetaObservacionHijo = New System.Windows.Forms.Label
        Me._OrejaEmpleado_TabPage3 = New System.Windows.Forms.TabPage
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.TablaConceptoActual = New System.Windows.Forms.ListView
        Me.EtiquetaValorActual = New System.Windows.Forms.Label
        Me.EtiquetaMultiActual = New System.Windows.Forms.Label
        Me.Image5 = New System.Windows.Forms.PictureBox
        Me.Image6 = New System.Windows.Forms.PictureBox
        Me.EtiquetaConcepto = New System.Windows.Forms.Label
        Me.EtiquetaOrdenConceptoActual = New System.Windows.Forms.Label
        Me.TextoValorActual = New System.Windows.Forms.TextBox
        Me.TextoMultiActual = New System.Windows.Forms.TextBox
        Me._BotonFormula_3 = New System.Windows.Forms.Button
        Me._BotonFormula_2 = New System.Windows.Forms.Button
        Me.CheckAlternativoActual = New System.Windows.Forms.CheckBox
        Me.CheckDesactivadoActual = New System.Windows.Forms.CheckBox
        Me.BotonRegistrarActual = New System.Windows.Forms.Button
        Me.BotonEliminarConcepto = New System.Windows.Forms.Button
        Me.TextoOrdenConceptoActual = New System.Windows.Forms.TextBox
        Me._OrejaEmpleado_TabPage4 = New System.Windows.Forms.TabPage
        Me.TablaConceptoDisponible = New System.Windows.Forms.ListView
        Me.EtiquetaMultiplicador = New System.Windows.Forms.Label
        Me.EtiquetaConceptoDisponible = New System.Windows.Forms.Label
        Me.Image4 = New System.Windows.Forms.PictureBox
        Me.EtiquetaValor = New System.Windows.Forms.Label
        Me.EtiquetaOrdenConcepto = New System.Windows.Forms.Label
        Me._BotonFormula_0 = New System.Windows.Forms.Button
        Me._BotonFormula_1 = New System.Windows.Forms.Button
        Me.TextoMulti = New System.Windows.Forms.TextBox
        Me.BotonRegistrarConcepto = New System.Windows.Forms.Button
        Me.TextoValor = New System.Windows.Forms.TextBox
        Me.CheckDesactivado = New System.Windows.Forms.CheckBox
        Me.CheckAlternativo = New System.Windows.Forms.CheckBox
        Me.TextoOrdenConcepto = New System.Windows.Forms.TextBox
        Me._OrejaEmpleado_TabPage5 = New System.Windows.Forms.TabPage
        Me.TablaCampo = New System.Windows.Forms.ListView
        Me.Image8 = New System.Windows.Forms.PictureBox
        Me.EtiquetaCampo = New System.Windows.Forms.Label
        Me.EtiquetaNumerico = New System.Windows.Forms.Label
        Me.EtiquetaAlfanumerico = New System.Windows.Forms.Label
        Me.BotonRegistrarCampo = New System.Windows.Forms.Button
        Me.TextoValorNumerico = New System.Windows.Forms.TextBox
        Me.TextoValorAlfanumerico = New System.Windows.Forms.TextBox
        Me._BotonFormula_4 = New System.Windows.Forms.Button
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.BotonFormula = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.OpcionConyuge = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OpcionEmpleado = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OpcionHijo = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.OrejaEmpleado.SuspendLayout()
        Me._OrejaEmpleado_TabPage0.SuspendLayout()
        Me.DiseñoDocumento.SuspendLayout()
        Me._OrejaEmpleado_TabPage1.SuspendLayout()
        Me.DisenoSIJP.SuspendLayout()
        Me.DiseñoContratacion.SuspendLayout()
        Me.DiseñoJubilacion.SuspendLayout()
        Me._OrejaEmpleado_TabPage2.SuspendLayout()
        Me.DiseñoConyuge.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DiseñoDocumentoConyuge.SuspendLayout()
        Me.DiseñoHijo.SuspendLayout()
        Me.Picture2.SuspendLayout()
        Me.DiseñoDocumentoHijo.SuspendLayout()
        Me._OrejaEmpleado_TabPage3.SuspendLayout()
        Me.DisenoComentario.SuspendLayout()
        Me._OrejaEmpleado_TabPage4.SuspendLayout()
        Me._OrejaEmpleado_TabPage5.SuspendLayout()
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpcionConyuge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpcionEmpleado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonEliminar
        '
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(648, 136)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(105, 25)
        Me.BotonEliminar.TabIndex = 83
        Me.BotonEliminar.Text = "&Eliminar empleado"
        '
        'CombinadaEmpleado
        '
        Me.CombinadaEmpleado.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleado.Location = New System.Drawing.Point(152, 8)
        Me.CombinadaEmpleado.Name = "CombinadaEmpleado"
        Me.CombinadaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaEmpleado.Size = New System.Drawing.Size(313, 22)
        Me.CombinadaEmpleado.TabIndex = 0
        '
        'BotonSalir
        '
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(648, 216)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(105, 25)
        Me.BotonSalir.TabIndex = 84
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(648, 56)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(105, 25)
        Me.BotonRegistrar.TabIndex = 82
        Me.BotonRegistrar.Text = "&Modificar empleado"
        '
        'OrejaEmpleado
        '
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage0)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage1)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage2)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage3)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage4)
        Me.OrejaEmpleado.Controls.Add(Me._OrejaEmpleado_TabPage5)
        Me.OrejaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrejaEmpleado.ItemSize = New System.Drawing.Size(42, 18)
        Me.OrejaEmpleado.Location = New System.Drawing.Point(8, 40)
        Me.OrejaEmpleado.Name = "OrejaEmpleado"
        Me.OrejaEmpleado.SelectedIndex = 0
        Me.OrejaEmpleado.Size = New System.Drawing.Size(627, 465)
        Me.OrejaEmpleado.TabIndex = 17
        '
        '_OrejaEmpleado_TabPage0
        '
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaCivil)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNacionalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaFormatoNacimiento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNacimiento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaTelefono)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaProvincia)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaCP)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaLocalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaDomicilio)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaNombre)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaApellido)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.EtiquetaEmail)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.CombinadaCivil)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNacionalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNacimiento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoTelefono)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoCP)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoLocalidad)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoDomicilio)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.DiseñoDocumento)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoApellido)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoNombre)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.TextoEmail)
        Me._OrejaEmpleado_TabPage0.Controls.Add(Me.CombinadaProvincia)
        Me._OrejaEmpleado_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._OrejaEmpleado_TabPage0.Name = "_OrejaEmpleado_TabPage0"
        Me._OrejaEmpleado_TabPage0.Size = New System.Drawing.Size(619, 439)
        Me._OrejaEmpleado_TabPage0.TabIndex = 0
        Me._OrejaEmpleado_TabPage0.Text = "D. personales"
        '
        'EtiquetaCivil
        '
        Me.EtiquetaCivil.AutoSize = True
        Me.EtiquetaCivil.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCivil.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCivil.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCivil.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCivil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCivil.Location = New System.Drawing.Point(24, 304)
        Me.EtiquetaCivil.Name = "EtiquetaCivil"
        Me.EtiquetaCivil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCivil.Size = New System.Drawing.Size(66, 16)
        Me.EtiquetaCivil.TabIndex = 113
        Me.EtiquetaCivil.Text = "Estado civil :"
        '
        'EtiquetaNacionalidad
        '
        Me.EtiquetaNacionalidad.AutoSize = True
        Me.EtiquetaNacionalidad.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacionalidad.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacionalidad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNacionalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacionalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacionalidad.Location = New System.Drawing.Point(24, 272)
        Me.EtiquetaNacionalidad.Name = "EtiquetaNacionalidad"
        Me.EtiquetaNacionalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacionalidad.Size = New System.Drawing.Size(74, 16)
        Me.EtiquetaNacionalidad.TabIndex = 114
        Me.EtiquetaNacionalidad.Text = "Nacionalidad :"
        '
        'EtiquetaFormatoNacimiento
        '
        Me.EtiquetaFormatoNacimiento.AutoSize = True
        Me.EtiquetaFormatoNacimiento.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoNacimiento.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoNacimiento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormatoNacimiento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimiento.Location = New System.Drawing.Point(224, 336)
        Me.EtiquetaFormatoNacimiento.Name = "EtiquetaFormatoNacimiento"
        Me.EtiquetaFormatoNacimiento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoNacimiento.Size = New System.Drawing.Size(165, 16)
        Me.EtiquetaFormatoNacimiento.TabIndex = 115
        Me.EtiquetaFormatoNacimiento.Text = "Formato requerido : dd/mm/aaaa"
        '
        'EtiquetaNacimiento
        '
        Me.EtiquetaNacimiento.AutoSize = True
        Me.EtiquetaNacimiento.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacimiento.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacimiento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNacimiento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacimiento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacimiento.Location = New System.Drawing.Point(24, 336)
        Me.EtiquetaNacimiento.Name = "EtiquetaNacimiento"
        Me.EtiquetaNacimiento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacimiento.Size = New System.Drawing.Size(112, 16)
        Me.EtiquetaNacimiento.TabIndex = 116
        Me.EtiquetaNacimiento.Text = "Fecha de nacimiento :"
        '
        'EtiquetaTelefono
        '
        Me.EtiquetaTelefono.AutoSize = True
        Me.EtiquetaTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTelefono.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTelefono.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTelefono.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTelefono.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTelefono.Location = New System.Drawing.Point(24, 208)
        Me.EtiquetaTelefono.Name = "EtiquetaTelefono"
        Me.EtiquetaTelefono.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTelefono.Size = New System.Drawing.Size(58, 16)
        Me.EtiquetaTelefono.TabIndex = 117
        Me.EtiquetaTelefono.Text = "Teléfonos :"
        '
        'EtiquetaProvincia
        '
        Me.EtiquetaProvincia.AutoSize = True
        Me.EtiquetaProvincia.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaProvincia.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaProvincia.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaProvincia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaProvincia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaProvincia.Location = New System.Drawing.Point(224, 168)
        Me.EtiquetaProvincia.Name = "EtiquetaProvincia"
        Me.EtiquetaProvincia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaProvincia.Size = New System.Drawing.Size(55, 16)
        Me.EtiquetaProvincia.TabIndex = 118
        Me.EtiquetaProvincia.Text = "Provincia :"
        '
        'EtiquetaCP
        '
        Me.EtiquetaCP.AutoSize = True
        Me.EtiquetaCP.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCP.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCP.Location = New System.Drawing.Point(224, 136)
        Me.EtiquetaCP.Name = "EtiquetaCP"
        Me.EtiquetaCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCP.Size = New System.Drawing.Size(79, 16)
        Me.EtiquetaCP.TabIndex = 119
        Me.EtiquetaCP.Text = "Código Postal :"
        '
        'EtiquetaLocalidad
        '
        Me.EtiquetaLocalidad.AutoSize = True
        Me.EtiquetaLocalidad.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaLocalidad.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaLocalidad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaLocalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaLocalidad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaLocalidad.Location = New System.Drawing.Point(224, 104)
        Me.EtiquetaLocalidad.Name = "EtiquetaLocalidad"
        Me.EtiquetaLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaLocalidad.Size = New System.Drawing.Size(57, 16)
        Me.EtiquetaLocalidad.TabIndex = 120
        Me.EtiquetaLocalidad.Text = "Localidad :"
        '
        'EtiquetaDomicilio
        '
        Me.EtiquetaDomicilio.AutoSize = True
        Me.EtiquetaDomicilio.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDomicilio.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDomicilio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDomicilio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDomicilio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDomicilio.Location = New System.Drawing.Point(224, 72)
        Me.EtiquetaDomicilio.Name = "EtiquetaDomicilio"
        Me.EtiquetaDomicilio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDomicilio.Size = New System.Drawing.Size(55, 16)
        Me.EtiquetaDomicilio.TabIndex = 121
        Me.EtiquetaDomicilio.Text = "Domicilio :"
        '
        'EtiquetaNombre
        '
        Me.EtiquetaNombre.AutoSize = True
        Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombre.Location = New System.Drawing.Point(336, 24)
        Me.EtiquetaNombre.Name = "EtiquetaNombre"
        Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombre.Size = New System.Drawing.Size(73, 16)
        Me.EtiquetaNombre.TabIndex = 123
        Me.EtiquetaNombre.Text = "Nombres (R) :"
        '
        'EtiquetaApellido
        '
        Me.EtiquetaApellido.AutoSize = True
        Me.EtiquetaApellido.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaApellido.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaApellido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaApellido.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaApellido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaApellido.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaApellido.Name = "EtiquetaApellido"
        Me.EtiquetaApellido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaApellido.Size = New System.Drawing.Size(137, 16)
        Me.EtiquetaApellido.TabIndex = 124
        Me.EtiquetaApellido.Text = "Apellido del empleado (R) :"
        '
        'EtiquetaEmail
        '
        Me.EtiquetaEmail.AutoSize = True
        Me.EtiquetaEmail.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmail.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmail.Location = New System.Drawing.Point(24, 240)
        Me.EtiquetaEmail.Name = "EtiquetaEmail"
        Me.EtiquetaEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmail.Size = New System.Drawing.Size(41, 16)
        Me.EtiquetaEmail.TabIndex = 154
        Me.EtiquetaEmail.Text = "E-mail :"
        '
        'CombinadaCivil
        '
        Me.CombinadaCivil.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaCivil.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaCivil.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaCivil.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaCivil.Items.AddRange(New Object() {"Casado/a", "Divorciado/a", "Soltero/a", "Viudo/a"})
        Me.CombinadaCivil.Location = New System.Drawing.Point(120, 304)
        Me.CombinadaCivil.Name = "CombinadaCivil"
        Me.CombinadaCivil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaCivil.Size = New System.Drawing.Size(113, 22)
        Me.CombinadaCivil.Sorted = True
        Me.CombinadaCivil.TabIndex = 15
        '
        'TextoNacionalidad
        '
        Me.TextoNacionalidad.AcceptsReturn = True
        Me.TextoNacionalidad.AutoSize = False
        Me.TextoNacionalidad.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacionalidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacionalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacionalidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacionalidad.Location = New System.Drawing.Point(120, 272)
        Me.TextoNacionalidad.MaxLength = 20
        Me.TextoNacionalidad.Name = "TextoNacionalidad"
        Me.TextoNacionalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacionalidad.Size = New System.Drawing.Size(193, 19)
        Me.TextoNacionalidad.TabIndex = 14
        Me.TextoNacionalidad.Text = ""
        '
        'TextoNacimiento
        '
        Me.TextoNacimiento.AcceptsReturn = True
        Me.TextoNacimiento.AutoSize = False
        Me.TextoNacimiento.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacimiento.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimiento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimiento.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimiento.Location = New System.Drawing.Point(136, 336)
        Me.TextoNacimiento.MaxLength = 10
        Me.TextoNacimiento.Name = "TextoNacimiento"
        Me.TextoNacimiento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimiento.Size = New System.Drawing.Size(73, 19)
        Me.TextoNacimiento.TabIndex = 16
        Me.TextoNacimiento.Text = ""
        '
        'TextoTelefono
        '
        Me.TextoTelefono.AcceptsReturn = True
        Me.TextoTelefono.AutoSize = False
        Me.TextoTelefono.BackColor = System.Drawing.SystemColors.Window
        Me.TextoTelefono.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoTelefono.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoTelefono.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoTelefono.Location = New System.Drawing.Point(120, 208)
        Me.TextoTelefono.MaxLength = 30
        Me.TextoTelefono.Name = "TextoTelefono"
        Me.TextoTelefono.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoTelefono.Size = New System.Drawing.Size(193, 19)
        Me.TextoTelefono.TabIndex = 12
        Me.TextoTelefono.Text = ""
        '
        'TextoCP
        '
        Me.TextoCP.AcceptsReturn = True
        Me.TextoCP.AutoSize = False
        Me.TextoCP.BackColor = System.Drawing.SystemColors.Window
        Me.TextoCP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCP.Location = New System.Drawing.Point(320, 136)
        Me.TextoCP.MaxLength = 5
        Me.TextoCP.Name = "TextoCP"
        Me.TextoCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCP.Size = New System.Drawing.Size(225, 19)
        Me.TextoCP.TabIndex = 10
        Me.TextoCP.Text = ""
        '
        'TextoLocalidad
        '
        Me.TextoLocalidad.AcceptsReturn = True
        Me.TextoLocalidad.AutoSize = False
        Me.TextoLocalidad.BackColor = System.Drawing.SystemColors.Window
        Me.TextoLocalidad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoLocalidad.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoLocalidad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoLocalidad.Location = New System.Drawing.Point(320, 104)
        Me.TextoLocalidad.MaxLength = 15
        Me.TextoLocalidad.Name = "TextoLocalidad"
        Me.TextoLocalidad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoLocalidad.Size = New System.Drawing.Size(225, 19)
        Me.TextoLocalidad.TabIndex = 9
        Me.TextoLocalidad.Text = ""
        '
        'TextoDomicilio
        '
        Me.TextoDomicilio.AcceptsReturn = True
        Me.TextoDomicilio.AutoSize = False
        Me.TextoDomicilio.BackColor = System.Drawing.SystemColors.Window
        Me.TextoDomicilio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoDomicilio.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoDomicilio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDomicilio.Location = New System.Drawing.Point(320, 72)
        Me.TextoDomicilio.MaxLength = 40
        Me.TextoDomicilio.Name = "TextoDomicilio"
        Me.TextoDomicilio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoDomicilio.Size = New System.Drawing.Size(225, 19)
        Me.TextoDomicilio.TabIndex = 8
        Me.TextoDomicilio.Text = ""
        '
        'DiseñoDocumento
        '
        Me.DiseñoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_0)
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_1)
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_2)
        Me.DiseñoDocumento.Controls.Add(Me._OpcionEmpleado_3)
        Me.DiseñoDocumento.Controls.Add(Me.TextoNumero)
        Me.DiseñoDocumento.Controls.Add(Me.EtiquetaNumero)
        Me.DiseñoDocumento.Controls.Add(Me.EtiquetaTipoDocumento)
        Me.DiseñoDocumento.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumento.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumento.Location = New System.Drawing.Point(24, 64)
        Me.DiseñoDocumento.Name = "DiseñoDocumento"
        Me.DiseñoDocumento.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumento.Size = New System.Drawing.Size(137, 129)
        Me.DiseñoDocumento.TabIndex = 98
        Me.DiseñoDocumento.TabStop = False
        Me.DiseñoDocumento.Text = "Documento"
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
        '_OpcionEmpleado_1
        '
        Me._OpcionEmpleado_1.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionEmpleado_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionEmpleado_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionEmpleado_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionEmpleado_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEmpleado.SetIndex(Me._OpcionEmpleado_1, CType(1, Short))
        Me._OpcionEmpleado_1.Location = New System.Drawing.Point(8, 56)
        Me._OpcionEmpleado_1.Name = "_OpcionEmpleado_1"
        Me._OpcionEmpleado_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionEmpleado_1.Size = New System.Drawing.Size(57, 17)
        Me._OpcionEmpleado_1.TabIndex = 4
        Me._OpcionEmpleado_1.TabStop = True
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
        '_OpcionEmpleado_3
        '
        Me._OpcionEmpleado_3.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionEmpleado_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionEmpleado_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionEmpleado_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionEmpleado_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEmpleado.SetIndex(Me._OpcionEmpleado_3, CType(3, Short))
        Me._OpcionEmpleado_3.Location = New System.Drawing.Point(80, 56)
        Me._OpcionEmpleado_3.Name = "_OpcionEmpleado_3"
        Me._OpcionEmpleado_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionEmpleado_3.Size = New System.Drawing.Size(49, 17)
        Me._OpcionEmpleado_3.TabIndex = 6
        Me._OpcionEmpleado_3.TabStop = True
        '
        'TextoNumero
        '
        Me.TextoNumero.AcceptsReturn = True
        Me.TextoNumero.AutoSize = False
        Me.TextoNumero.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNumero.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumero.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumero.Location = New System.Drawing.Point(8, 96)
        Me.TextoNumero.MaxLength = 12
        Me.TextoNumero.Name = "TextoNumero"
        Me.TextoNumero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumero.Size = New System.Drawing.Size(113, 19)
        Me.TextoNumero.TabIndex = 7
        Me.TextoNumero.Text = ""
        '
        'EtiquetaNumero
        '
        Me.EtiquetaNumero.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumero.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumero.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNumero.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumero.ForeColor = System.Drawing.SystemColors.ControlText
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
