Imports ADODB
Imports Ent = GalveTor.EntradasSalidas
Imports Lstd = GalveTor.LStandard
Imports System.Drawing.Printing
Imports GalveTor.Disenos

Partial Friend Class LSueldos
	Inherits System.Windows.Forms.Form
#Region "InitializeComponent"
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LSueldos))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DisenoOpcion = New System.Windows.Forms.GroupBox
        Me.OpcionCentro = New System.Windows.Forms.RadioButton
        Me.OpcionTabla = New System.Windows.Forms.RadioButton
        Me.OpcionTotal = New System.Windows.Forms.RadioButton
        Me.OpcionEmpleado = New System.Windows.Forms.RadioButton
        Me.OpcionSueldo = New System.Windows.Forms.RadioButton
        Me.CheckDatoEmpleado = New System.Windows.Forms.CheckBox
        Me.CheckTotal = New System.Windows.Forms.CheckBox
        Me.CheckDescripcion = New System.Windows.Forms.CheckBox
        Me.DisenoSueldos = New System.Windows.Forms.GroupBox
        Me.ListaSueldo = New System.Windows.Forms.ListBox
        Me.DisenoConcepto = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.DisenoTipo = New System.Windows.Forms.GroupBox
        Me.OpcionRetencion = New System.Windows.Forms.RadioButton
        Me.OpcionExenta = New System.Windows.Forms.RadioButton
        Me.OpcionDeduccion = New System.Windows.Forms.RadioButton
        Me.OpcionInvisible = New System.Windows.Forms.RadioButton
        Me.ListaConcepto = New System.Windows.Forms.ListBox
        Me.OpcionNoseleccionConcepto = New System.Windows.Forms.RadioButton
        Me.OpcionSeleccionConcepto = New System.Windows.Forms.RadioButton
        Me.disenoEmpleado = New System.Windows.Forms.GroupBox
        Me.ListaEmpleado = New System.Windows.Forms.ListBox
        Me.BotonImprimirLista = New System.Windows.Forms.Button
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
        Me.BotonCImpresion = New System.Windows.Forms.Button
        Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
        Me.DisenoExcel = New System.Windows.Forms.GroupBox
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.TablaExportacion = New System.Windows.Forms.ListView
        Me.BotonExportarExcel = New System.Windows.Forms.Button
        Me.Imagen3 = New System.Windows.Forms.PictureBox
        Me.DisenoOpcion.SuspendLayout()
        Me.DisenoSueldos.SuspendLayout()
        Me.DisenoConcepto.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DisenoTipo.SuspendLayout()
        Me.disenoEmpleado.SuspendLayout()
        Me.DisenoExcel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DisenoOpcion
        '
        Me.DisenoOpcion.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoOpcion.Controls.Add(Me.OpcionCentro)
        Me.DisenoOpcion.Controls.Add(Me.OpcionTabla)
        Me.DisenoOpcion.Controls.Add(Me.OpcionTotal)
        Me.DisenoOpcion.Controls.Add(Me.OpcionEmpleado)
        Me.DisenoOpcion.Controls.Add(Me.OpcionSueldo)
        Me.DisenoOpcion.Controls.Add(Me.CheckDatoEmpleado)
        Me.DisenoOpcion.Controls.Add(Me.CheckTotal)
        Me.DisenoOpcion.Controls.Add(Me.CheckDescripcion)
        Me.DisenoOpcion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoOpcion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoOpcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoOpcion.Location = New System.Drawing.Point(376, 280)
        Me.DisenoOpcion.Name = "DisenoOpcion"
        Me.DisenoOpcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoOpcion.Size = New System.Drawing.Size(168, 217)
        Me.DisenoOpcion.TabIndex = 10
        Me.DisenoOpcion.TabStop = False
        Me.DisenoOpcion.Text = "Opciones del listado"
        '
        'OpcionCentro
        '
        Me.OpcionCentro.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionCentro.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionCentro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionCentro.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionCentro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionCentro.Location = New System.Drawing.Point(16, 112)
        Me.OpcionCentro.Name = "OpcionCentro"
        Me.OpcionCentro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionCentro.Size = New System.Drawing.Size(144, 17)
        Me.OpcionCentro.TabIndex = 18
        Me.OpcionCentro.TabStop = True
        Me.OpcionCentro.Text = "Listado Centro de costos"
        '
        'OpcionTabla
        '
        Me.OpcionTabla.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionTabla.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionTabla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionTabla.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionTabla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionTabla.Location = New System.Drawing.Point(16, 88)
        Me.OpcionTabla.Name = "OpcionTabla"
        Me.OpcionTabla.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionTabla.Size = New System.Drawing.Size(144, 17)
        Me.OpcionTabla.TabIndex = 17
        Me.OpcionTabla.TabStop = True
        Me.OpcionTabla.Text = "Listado Tabla conceptos"
        '
        'OpcionTotal
        '
        Me.OpcionTotal.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionTotal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionTotal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionTotal.Location = New System.Drawing.Point(16, 64)
        Me.OpcionTotal.Name = "OpcionTotal"
        Me.OpcionTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionTotal.Size = New System.Drawing.Size(144, 17)
        Me.OpcionTotal.TabIndex = 16
        Me.OpcionTotal.TabStop = True
        Me.OpcionTotal.Text = "Listado de Totales"
        '
        'OpcionEmpleado
        '
        Me.OpcionEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionEmpleado.Checked = True
        Me.OpcionEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionEmpleado.Location = New System.Drawing.Point(16, 16)
        Me.OpcionEmpleado.Name = "OpcionEmpleado"
        Me.OpcionEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionEmpleado.Size = New System.Drawing.Size(144, 17)
        Me.OpcionEmpleado.TabIndex = 15
        Me.OpcionEmpleado.TabStop = True
        Me.OpcionEmpleado.Text = "Ordenado por Empleados"
        '
        'OpcionSueldo
        '
        Me.OpcionSueldo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionSueldo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionSueldo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionSueldo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionSueldo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionSueldo.Location = New System.Drawing.Point(16, 40)
        Me.OpcionSueldo.Name = "OpcionSueldo"
        Me.OpcionSueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionSueldo.Size = New System.Drawing.Size(144, 17)
        Me.OpcionSueldo.TabIndex = 14
        Me.OpcionSueldo.TabStop = True
        Me.OpcionSueldo.Text = "Ordenado por Sueldos"
        '
        'CheckDatoEmpleado
        '
        Me.CheckDatoEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDatoEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDatoEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckDatoEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDatoEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDatoEmpleado.Location = New System.Drawing.Point(16, 168)
        Me.CheckDatoEmpleado.Name = "CheckDatoEmpleado"
        Me.CheckDatoEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDatoEmpleado.Size = New System.Drawing.Size(144, 17)
        Me.CheckDatoEmpleado.TabIndex = 13
        Me.CheckDatoEmpleado.Text = "Datos lab. del empleado"
        '
        'CheckTotal
        '
        Me.CheckTotal.BackColor = System.Drawing.SystemColors.Control
        Me.CheckTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckTotal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckTotal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckTotal.Location = New System.Drawing.Point(16, 192)
        Me.CheckTotal.Name = "CheckTotal"
        Me.CheckTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckTotal.Size = New System.Drawing.Size(144, 17)
        Me.CheckTotal.TabIndex = 12
        Me.CheckTotal.Text = "Totales del empleado"
        '
        'CheckDescripcion
        '
        Me.CheckDescripcion.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDescripcion.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDescripcion.Enabled = False
        Me.CheckDescripcion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckDescripcion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDescripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDescripcion.Location = New System.Drawing.Point(16, 144)
        Me.CheckDescripcion.Name = "CheckDescripcion"
        Me.CheckDescripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDescripcion.Size = New System.Drawing.Size(144, 17)
        Me.CheckDescripcion.TabIndex = 11
        Me.CheckDescripcion.Text = "Datos de la liq. de sueldos"
        '
        'DisenoSueldos
        '
        Me.DisenoSueldos.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoSueldos.Controls.Add(Me.ListaSueldo)
        Me.DisenoSueldos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoSueldos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoSueldos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoSueldos.Location = New System.Drawing.Point(8, 16)
        Me.DisenoSueldos.Name = "DisenoSueldos"
        Me.DisenoSueldos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoSueldos.Size = New System.Drawing.Size(257, 257)
        Me.DisenoSueldos.TabIndex = 8
        Me.DisenoSueldos.TabStop = False
        Me.DisenoSueldos.Text = "Seleccione las Liquidaciones de sueldos"
        '
        'ListaSueldo
        '
        Me.ListaSueldo.BackColor = System.Drawing.SystemColors.Window
        Me.ListaSueldo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaSueldo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaSueldo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaSueldo.ItemHeight = 14
        Me.ListaSueldo.Location = New System.Drawing.Point(8, 24)
        Me.ListaSueldo.Name = "ListaSueldo"
        Me.ListaSueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaSueldo.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListaSueldo.Size = New System.Drawing.Size(241, 214)
        Me.ListaSueldo.TabIndex = 9
        '
        'DisenoConcepto
        '
        Me.DisenoConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoConcepto.Controls.Add(Me.Picture1)
        Me.DisenoConcepto.Controls.Add(Me.ListaConcepto)
        Me.DisenoConcepto.Controls.Add(Me.OpcionNoseleccionConcepto)
        Me.DisenoConcepto.Controls.Add(Me.OpcionSeleccionConcepto)
        Me.DisenoConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoConcepto.Location = New System.Drawing.Point(8, 280)
        Me.DisenoConcepto.Name = "DisenoConcepto"
        Me.DisenoConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoConcepto.Size = New System.Drawing.Size(360, 217)
        Me.DisenoConcepto.TabIndex = 7
        Me.DisenoConcepto.TabStop = False
        Me.DisenoConcepto.Text = "Seleccione los Conceptos deseados"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.DisenoTipo)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(240, 40)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(113, 169)
        Me.Picture1.TabIndex = 18
        Me.Picture1.TabStop = True
        '
        'DisenoTipo
        '
        Me.DisenoTipo.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoTipo.Controls.Add(Me.OpcionRetencion)
        Me.DisenoTipo.Controls.Add(Me.OpcionExenta)
        Me.DisenoTipo.Controls.Add(Me.OpcionDeduccion)
        Me.DisenoTipo.Controls.Add(Me.OpcionInvisible)
        Me.DisenoTipo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoTipo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoTipo.Location = New System.Drawing.Point(0, 0)
        Me.DisenoTipo.Name = "DisenoTipo"
        Me.DisenoTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoTipo.Size = New System.Drawing.Size(113, 169)
        Me.DisenoTipo.TabIndex = 19
        Me.DisenoTipo.TabStop = False
        Me.DisenoTipo.Text = "Tipo de concepto"
        '
        'OpcionRetencion
        '
        Me.OpcionRetencion.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionRetencion.Checked = True
        Me.OpcionRetencion.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionRetencion.Enabled = False
        Me.OpcionRetencion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionRetencion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionRetencion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionRetencion.Location = New System.Drawing.Point(16, 40)
        Me.OpcionRetencion.Name = "OpcionRetencion"
        Me.OpcionRetencion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionRetencion.Size = New System.Drawing.Size(89, 17)
        Me.OpcionRetencion.TabIndex = 23
        Me.OpcionRetencion.TabStop = True
        Me.OpcionRetencion.Text = "R. Retención"
        '
        'OpcionExenta
        '
        Me.OpcionExenta.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionExenta.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionExenta.Enabled = False
        Me.OpcionExenta.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionExenta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionExenta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionExenta.Location = New System.Drawing.Point(16, 64)
        Me.OpcionExenta.Name = "OpcionExenta"
        Me.OpcionExenta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionExenta.Size = New System.Drawing.Size(89, 17)
        Me.OpcionExenta.TabIndex = 22
        Me.OpcionExenta.TabStop = True
        Me.OpcionExenta.Text = "R. Exenta"
        '
        'OpcionDeduccion
        '
        Me.OpcionDeduccion.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionDeduccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionDeduccion.Enabled = False
        Me.OpcionDeduccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionDeduccion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionDeduccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionDeduccion.Location = New System.Drawing.Point(16, 88)
        Me.OpcionDeduccion.Name = "OpcionDeduccion"
        Me.OpcionDeduccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionDeduccion.Size = New System.Drawing.Size(89, 17)
        Me.OpcionDeduccion.TabIndex = 21
        Me.OpcionDeduccion.TabStop = True
        Me.OpcionDeduccion.Text = "Deducción"
        '
        'OpcionInvisible
        '
        Me.OpcionInvisible.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionInvisible.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionInvisible.Enabled = False
        Me.OpcionInvisible.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionInvisible.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionInvisible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionInvisible.Location = New System.Drawing.Point(16, 112)
        Me.OpcionInvisible.Name = "OpcionInvisible"
        Me.OpcionInvisible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionInvisible.Size = New System.Drawing.Size(89, 17)
        Me.OpcionInvisible.TabIndex = 20
        Me.OpcionInvisible.TabStop = True
        Me.OpcionInvisible.Text = "Invisible"
        '
        'ListaConcepto
        '
        Me.ListaConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.ListaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaConcepto.Enabled = False
        Me.ListaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaConcepto.ItemHeight = 14
        Me.ListaConcepto.Location = New System.Drawing.Point(8, 48)
        Me.ListaConcepto.Name = "ListaConcepto"
        Me.ListaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaConcepto.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListaConcepto.Size = New System.Drawing.Size(224, 158)
        Me.ListaConcepto.Sorted = True
        Me.ListaConcepto.TabIndex = 3
        '
        'OpcionNoseleccionConcepto
        '
        Me.OpcionNoseleccionConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionNoseleccionConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionNoseleccionConcepto.Enabled = False
        Me.OpcionNoseleccionConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionNoseleccionConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionNoseleccionConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionNoseleccionConcepto.Location = New System.Drawing.Point(152, 24)
        Me.OpcionNoseleccionConcepto.Name = "OpcionNoseleccionConcepto"
        Me.OpcionNoseleccionConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionNoseleccionConcepto.Size = New System.Drawing.Size(128, 17)
        Me.OpcionNoseleccionConcepto.TabIndex = 2
        Me.OpcionNoseleccionConcepto.TabStop = True
        Me.OpcionNoseleccionConcepto.Text = "No imprimir selección"
        '
        'OpcionSeleccionConcepto
        '
        Me.OpcionSeleccionConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionSeleccionConcepto.Checked = True
        Me.OpcionSeleccionConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionSeleccionConcepto.Enabled = False
        Me.OpcionSeleccionConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionSeleccionConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionSeleccionConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionSeleccionConcepto.Location = New System.Drawing.Point(8, 24)
        Me.OpcionSeleccionConcepto.Name = "OpcionSeleccionConcepto"
        Me.OpcionSeleccionConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionSeleccionConcepto.Size = New System.Drawing.Size(112, 17)
        Me.OpcionSeleccionConcepto.TabIndex = 1
        Me.OpcionSeleccionConcepto.TabStop = True
        Me.OpcionSeleccionConcepto.Text = "Imprimir selección"
        '
        'disenoEmpleado
        '
        Me.disenoEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.disenoEmpleado.Controls.Add(Me.ListaEmpleado)
        Me.disenoEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.disenoEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.disenoEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.disenoEmpleado.Location = New System.Drawing.Point(272, 16)
        Me.disenoEmpleado.Name = "disenoEmpleado"
        Me.disenoEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.disenoEmpleado.Size = New System.Drawing.Size(369, 257)
        Me.disenoEmpleado.TabIndex = 6
        Me.disenoEmpleado.TabStop = False
        Me.disenoEmpleado.Text = "Seleccione los Empleados deseados"
        '
        'ListaEmpleado
        '
        Me.ListaEmpleado.BackColor = System.Drawing.SystemColors.Window
        Me.ListaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaEmpleado.Enabled = False
        Me.ListaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaEmpleado.ItemHeight = 14
        Me.ListaEmpleado.Location = New System.Drawing.Point(8, 24)
        Me.ListaEmpleado.Name = "ListaEmpleado"
        Me.ListaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaEmpleado.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListaEmpleado.Size = New System.Drawing.Size(353, 214)
        Me.ListaEmpleado.TabIndex = 0
        '
        'BotonImprimirLista
        '
        Me.BotonImprimirLista.BackColor = System.Drawing.SystemColors.Control
        Me.BotonImprimirLista.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonImprimirLista.Enabled = False
        Me.BotonImprimirLista.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonImprimirLista.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonImprimirLista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonImprimirLista.Location = New System.Drawing.Point(656, 72)
        Me.BotonImprimirLista.Name = "BotonImprimirLista"
        Me.BotonImprimirLista.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonImprimirLista.Size = New System.Drawing.Size(97, 25)
        Me.BotonImprimirLista.TabIndex = 4
        Me.BotonImprimirLista.Text = "&Listado"
        '
        'BotonSalir
        '
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(656, 240)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 5
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(688, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 11
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(688, 200)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 12
        Me.Image2.TabStop = False
        '
        'BotonCImpresion
        '
        Me.BotonCImpresion.Enabled = False
        Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCImpresion.Location = New System.Drawing.Point(656, 56)
        Me.BotonCImpresion.Name = "BotonCImpresion"
        Me.BotonCImpresion.Size = New System.Drawing.Size(96, 16)
        Me.BotonCImpresion.TabIndex = 4
        Me.BotonCImpresion.Text = "Config. Imp."
        '
        'CheckPrevisualizar
        '
        Me.CheckPrevisualizar.Enabled = False
        Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizar.Location = New System.Drawing.Point(664, 96)
        Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
        Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizar.TabIndex = 162
        Me.CheckPrevisualizar.Text = "&Previsualizar"
        '
        'DisenoExcel
        '
        Me.DisenoExcel.Controls.Add(Me.ProgressBar)
        Me.DisenoExcel.Controls.Add(Me.TablaExportacion)
        Me.DisenoExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoExcel.Location = New System.Drawing.Point(552, 280)
        Me.DisenoExcel.Name = "DisenoExcel"
        Me.DisenoExcel.Size = New System.Drawing.Size(208, 224)
        Me.DisenoExcel.TabIndex = 163
        Me.DisenoExcel.TabStop = False
        Me.DisenoExcel.Text = "Exportar a Excel"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(8, 200)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(192, 16)
        Me.ProgressBar.TabIndex = 1
        '
        'TablaExportacion
        '
        Me.TablaExportacion.Location = New System.Drawing.Point(8, 16)
        Me.TablaExportacion.Name = "TablaExportacion"
        Me.TablaExportacion.Size = New System.Drawing.Size(192, 176)
        Me.TablaExportacion.TabIndex = 0
        Me.TablaExportacion.View = System.Windows.Forms.View.Details
        '
        'BotonExportarExcel
        '
        Me.BotonExportarExcel.BackColor = System.Drawing.SystemColors.Control
        Me.BotonExportarExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonExportarExcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonExportarExcel.Enabled = False
        Me.BotonExportarExcel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonExportarExcel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonExportarExcel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonExportarExcel.Location = New System.Drawing.Point(656, 160)
        Me.BotonExportarExcel.Name = "BotonExportarExcel"
        Me.BotonExportarExcel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonExportarExcel.Size = New System.Drawing.Size(97, 25)
        Me.BotonExportarExcel.TabIndex = 164
        Me.BotonExportarExcel.Text = "&Exportar Excel"
        '
        'Imagen3
        '
        Me.Imagen3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen3.Image = CType(resources.GetObject("Imagen3.Image"), System.Drawing.Image)
        Me.Imagen3.Location = New System.Drawing.Point(688, 120)
        Me.Imagen3.Name = "Imagen3"
        Me.Imagen3.Size = New System.Drawing.Size(32, 32)
        Me.Imagen3.TabIndex = 165
        Me.Imagen3.TabStop = False
        '
        'LSueldos
        '
        Me.AcceptButton = Me.BotonImprimirLista
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(770, 517)
        Me.Controls.Add(Me.BotonExportarExcel)
        Me.Controls.Add(Me.Imagen3)
        Me.Controls.Add(Me.DisenoExcel)
        Me.Controls.Add(Me.CheckPrevisualizar)
        Me.Controls.Add(Me.BotonCImpresion)
        Me.Controls.Add(Me.DisenoOpcion)
        Me.Controls.Add(Me.DisenoSueldos)
        Me.Controls.Add(Me.DisenoConcepto)
        Me.Controls.Add(Me.disenoEmpleado)
        Me.Controls.Add(Me.BotonImprimirLista)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "LSueldos"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Listados de sueldos"
        Me.DisenoOpcion.ResumeLayout(False)
        Me.DisenoSueldos.ResumeLayout(False)
        Me.DisenoConcepto.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DisenoTipo.ResumeLayout(False)
        Me.disenoEmpleado.ResumeLayout(False)
        Me.DisenoExcel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
