Option Strict Off
Option Explicit On
Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Partial Friend Class ISueldos
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ISueldos))
		
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.BotonExportacionSIJP = New System.Windows.Forms.Button
		Me.BotonHijoSueldo = New System.Windows.Forms.Button
		Me.BotonLibro = New System.Windows.Forms.Button
		Me.ListaSueldo = New System.Windows.Forms.ListBox
		Me.TextoObservacion = New System.Windows.Forms.TextBox
		Me.TextoLiqInvisible = New System.Windows.Forms.TextBox
		Me.CheckConfirmada = New System.Windows.Forms.CheckBox
		Me.TextoFechaPeriodo = New System.Windows.Forms.TextBox
		Me.TextoFecha = New System.Windows.Forms.TextBox
		Me.BotonEliminar = New System.Windows.Forms.Button
		Me.TextoLiqNeto = New System.Windows.Forms.TextBox
		Me.TextoLiqDeduccion = New System.Windows.Forms.TextBox
		Me.TextoLiqAdicional = New System.Windows.Forms.TextBox
		Me.TextoLiqBruto = New System.Windows.Forms.TextBox
		Me.DisenoValor = New System.Windows.Forms.GroupBox
		Me.TablaConcepto = New System.Windows.Forms.ListView
		Me.BotonCalculo = New System.Windows.Forms.Button
		Me.BotonEliminarConcepto = New System.Windows.Forms.Button
		Me.TextoInvisible = New System.Windows.Forms.TextBox
		Me.BotonAdicion = New System.Windows.Forms.Button
		Me.BotonModificar = New System.Windows.Forms.Button
		Me.TextoHistorico = New System.Windows.Forms.TextBox
		Me.TextoNeto = New System.Windows.Forms.TextBox
		Me.TextoDeduccion = New System.Windows.Forms.TextBox
		Me.TextoAdicional = New System.Windows.Forms.TextBox
		Me.TextoBruto = New System.Windows.Forms.TextBox
		Me.ListaEmpleado = New System.Windows.Forms.ListBox
		Me.EtiquetaInvisible = New System.Windows.Forms.Label
		Me.EtiquetaHistorico = New System.Windows.Forms.Label
		Me.EtiquetaNeto = New System.Windows.Forms.Label
		Me.EtiquetaDeduccion = New System.Windows.Forms.Label
		Me.EtiquetaAdicional = New System.Windows.Forms.Label
		Me.EtiquetaBruto = New System.Windows.Forms.Label
		Me.EtiquetaConcepto = New System.Windows.Forms.Label
		Me.EtiquetaEmpleado = New System.Windows.Forms.Label
		Me.BotonSalir = New System.Windows.Forms.Button
		Me.Image6 = New System.Windows.Forms.PictureBox
		Me.Image5 = New System.Windows.Forms.PictureBox
		Me.Image4 = New System.Windows.Forms.PictureBox
		Me.EtiquetaObservacion = New System.Windows.Forms.Label
		Me.EtiquetaLiqInvesible = New System.Windows.Forms.Label
		Me.EtiquetaFechaPeriodo = New System.Windows.Forms.Label
		Me.EtiquetaFecha = New System.Windows.Forms.Label
		Me.Image7 = New System.Windows.Forms.PictureBox
		Me.EtiquetaLiqNeto = New System.Windows.Forms.Label
		Me.EtiquetaLiqDeduccion = New System.Windows.Forms.Label
		Me.EtiquetaLiqAdicional = New System.Windows.Forms.Label
		Me.EtiquetaLiqBruto = New System.Windows.Forms.Label
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.EtiquetaLiquidacion = New System.Windows.Forms.Label
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.PrintDocumentoR = New System.Drawing.Printing.PrintDocument
		Me.BotonRecibos = New System.Windows.Forms.Button
		Me.BotonCImpresionR = New System.Windows.Forms.Button
		Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
		Me.SaveFileDialogo = New System.Windows.Forms.SaveFileDialog
		Me.PrintDocumento2R = New System.Drawing.Printing.PrintDocument
		Me.Check2Recibos = New System.Windows.Forms.CheckBox
		Me.DisenoValor.SuspendLayout()
		Me.SuspendLayout()
		'
		'BotonExportacionSIJP
		'
		Me.BotonExportacionSIJP.BackColor = System.Drawing.SystemColors.Control
		Me.BotonExportacionSIJP.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonExportacionSIJP.Enabled = False
		Me.BotonExportacionSIJP.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonExportacionSIJP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonExportacionSIJP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonExportacionSIJP.Location = New System.Drawing.Point(664, 296)
		Me.BotonExportacionSIJP.Name = "BotonExportacionSIJP"
		Me.BotonExportacionSIJP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonExportacionSIJP.Size = New System.Drawing.Size(89, 32)
		Me.BotonExportacionSIJP.TabIndex = 46
		Me.BotonExportacionSIJP.Text = "Exportación SIC&OSS"
		'
		'BotonHijoSueldo
		'
		Me.BotonHijoSueldo.BackColor = System.Drawing.SystemColors.Control
		Me.BotonHijoSueldo.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonHijoSueldo.Enabled = False
		Me.BotonHijoSueldo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonHijoSueldo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonHijoSueldo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonHijoSueldo.Location = New System.Drawing.Point(664, 232)
		Me.BotonHijoSueldo.Name = "BotonHijoSueldo"
		Me.BotonHijoSueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonHijoSueldo.Size = New System.Drawing.Size(89, 25)
		Me.BotonHijoSueldo.TabIndex = 10
		Me.BotonHijoSueldo.Text = "&Hijos sueldo"
		'
		'BotonLibro
		'
		Me.BotonLibro.BackColor = System.Drawing.SystemColors.Control
		Me.BotonLibro.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonLibro.Enabled = False
		Me.BotonLibro.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonLibro.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonLibro.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonLibro.Location = New System.Drawing.Point(664, 160)
		Me.BotonLibro.Name = "BotonLibro"
		Me.BotonLibro.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonLibro.Size = New System.Drawing.Size(89, 32)
		Me.BotonLibro.TabIndex = 9
		Me.BotonLibro.Text = "Imprimir &Libro de sueldos"
		'
		'ListaSueldo
		'
		Me.ListaSueldo.BackColor = System.Drawing.SystemColors.Window
		Me.ListaSueldo.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListaSueldo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListaSueldo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListaSueldo.ItemHeight = 14
		Me.ListaSueldo.Location = New System.Drawing.Point(8, 32)
		Me.ListaSueldo.Name = "ListaSueldo"
		Me.ListaSueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListaSueldo.Size = New System.Drawing.Size(209, 102)
		Me.ListaSueldo.TabIndex = 0
		'
		'TextoObservacion
		'
		Me.TextoObservacion.AcceptsReturn = True
		Me.TextoObservacion.AutoSize = False
		Me.TextoObservacion.BackColor = System.Drawing.SystemColors.Window
		Me.TextoObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoObservacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoObservacion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoObservacion.Location = New System.Drawing.Point(344, 120)
		Me.TextoObservacion.MaxLength = 0
		Me.TextoObservacion.Name = "TextoObservacion"
		Me.TextoObservacion.ReadOnly = True
		Me.TextoObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoObservacion.Size = New System.Drawing.Size(305, 19)
		Me.TextoObservacion.TabIndex = 44
		Me.TextoObservacion.Text = ""
		'
		'TextoLiqInvisible
		'
		Me.TextoLiqInvisible.AcceptsReturn = True
		Me.TextoLiqInvisible.AutoSize = False
		Me.TextoLiqInvisible.BackColor = System.Drawing.SystemColors.Window
		Me.TextoLiqInvisible.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoLiqInvisible.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoLiqInvisible.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoLiqInvisible.Location = New System.Drawing.Point(344, 96)
		Me.TextoLiqInvisible.MaxLength = 0
		Me.TextoLiqInvisible.Name = "TextoLiqInvisible"
		Me.TextoLiqInvisible.ReadOnly = True
		Me.TextoLiqInvisible.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoLiqInvisible.Size = New System.Drawing.Size(65, 19)
		Me.TextoLiqInvisible.TabIndex = 42
		Me.TextoLiqInvisible.Text = ""
		'
		'CheckConfirmada
		'
		Me.CheckConfirmada.BackColor = System.Drawing.SystemColors.Control
		Me.CheckConfirmada.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckConfirmada.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckConfirmada.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckConfirmada.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckConfirmada.Location = New System.Drawing.Point(480, 24)
		Me.CheckConfirmada.Name = "CheckConfirmada"
		Me.CheckConfirmada.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CheckConfirmada.Size = New System.Drawing.Size(153, 17)
		Me.CheckConfirmada.TabIndex = 39
		Me.CheckConfirmada.Text = "Liquidación confirmada"
		'
		'TextoFechaPeriodo
		'
		Me.TextoFechaPeriodo.AcceptsReturn = True
		Me.TextoFechaPeriodo.AutoSize = False
		Me.TextoFechaPeriodo.BackColor = System.Drawing.SystemColors.Window
		Me.TextoFechaPeriodo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoFechaPeriodo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoFechaPeriodo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoFechaPeriodo.Location = New System.Drawing.Point(576, 72)
		Me.TextoFechaPeriodo.MaxLength = 0
		Me.TextoFechaPeriodo.Name = "TextoFechaPeriodo"
		Me.TextoFechaPeriodo.ReadOnly = True
		Me.TextoFechaPeriodo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoFechaPeriodo.Size = New System.Drawing.Size(73, 19)
		Me.TextoFechaPeriodo.TabIndex = 36
		Me.TextoFechaPeriodo.Text = ""
		'
		'TextoFecha
		'
		Me.TextoFecha.AcceptsReturn = True
		Me.TextoFecha.AutoSize = False
		Me.TextoFecha.BackColor = System.Drawing.SystemColors.Window
		Me.TextoFecha.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoFecha.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoFecha.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoFecha.Location = New System.Drawing.Point(576, 48)
		Me.TextoFecha.MaxLength = 0
		Me.TextoFecha.Name = "TextoFecha"
		Me.TextoFecha.ReadOnly = True
		Me.TextoFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoFecha.Size = New System.Drawing.Size(73, 19)
		Me.TextoFecha.TabIndex = 33
		Me.TextoFecha.Text = ""
		'
		'BotonEliminar
		'
		Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonEliminar.Enabled = False
		Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonEliminar.Location = New System.Drawing.Point(664, 368)
		Me.BotonEliminar.Name = "BotonEliminar"
		Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonEliminar.Size = New System.Drawing.Size(89, 25)
		Me.BotonEliminar.TabIndex = 11
		Me.BotonEliminar.Text = "Elimi&nar sueldo"
		'
		'TextoLiqNeto
		'
		Me.TextoLiqNeto.AcceptsReturn = True
		Me.TextoLiqNeto.AutoSize = False
		Me.TextoLiqNeto.BackColor = System.Drawing.SystemColors.Window
		Me.TextoLiqNeto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoLiqNeto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoLiqNeto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoLiqNeto.Location = New System.Drawing.Point(576, 96)
		Me.TextoLiqNeto.MaxLength = 0
		Me.TextoLiqNeto.Name = "TextoLiqNeto"
		Me.TextoLiqNeto.ReadOnly = True
		Me.TextoLiqNeto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoLiqNeto.Size = New System.Drawing.Size(73, 20)
		Me.TextoLiqNeto.TabIndex = 28
		Me.TextoLiqNeto.Text = ""
		'
		'TextoLiqDeduccion
		'
		Me.TextoLiqDeduccion.AcceptsReturn = True
		Me.TextoLiqDeduccion.AutoSize = False
		Me.TextoLiqDeduccion.BackColor = System.Drawing.SystemColors.Window
		Me.TextoLiqDeduccion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoLiqDeduccion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoLiqDeduccion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoLiqDeduccion.Location = New System.Drawing.Point(344, 72)
		Me.TextoLiqDeduccion.MaxLength = 0
		Me.TextoLiqDeduccion.Name = "TextoLiqDeduccion"
		Me.TextoLiqDeduccion.ReadOnly = True
		Me.TextoLiqDeduccion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoLiqDeduccion.Size = New System.Drawing.Size(65, 19)
		Me.TextoLiqDeduccion.TabIndex = 27
		Me.TextoLiqDeduccion.Text = ""
		'
		'TextoLiqAdicional
		'
		Me.TextoLiqAdicional.AcceptsReturn = True
		Me.TextoLiqAdicional.AutoSize = False
		Me.TextoLiqAdicional.BackColor = System.Drawing.SystemColors.Window
		Me.TextoLiqAdicional.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoLiqAdicional.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoLiqAdicional.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoLiqAdicional.Location = New System.Drawing.Point(344, 48)
		Me.TextoLiqAdicional.MaxLength = 0
		Me.TextoLiqAdicional.Name = "TextoLiqAdicional"
		Me.TextoLiqAdicional.ReadOnly = True
		Me.TextoLiqAdicional.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoLiqAdicional.Size = New System.Drawing.Size(65, 19)
		Me.TextoLiqAdicional.TabIndex = 14
		Me.TextoLiqAdicional.Text = ""
		'
		'TextoLiqBruto
		'
		Me.TextoLiqBruto.AcceptsReturn = True
		Me.TextoLiqBruto.AutoSize = False
		Me.TextoLiqBruto.BackColor = System.Drawing.SystemColors.Window
		Me.TextoLiqBruto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoLiqBruto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoLiqBruto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoLiqBruto.Location = New System.Drawing.Point(344, 24)
		Me.TextoLiqBruto.MaxLength = 0
		Me.TextoLiqBruto.Name = "TextoLiqBruto"
		Me.TextoLiqBruto.ReadOnly = True
		Me.TextoLiqBruto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoLiqBruto.Size = New System.Drawing.Size(65, 19)
		Me.TextoLiqBruto.TabIndex = 13
		Me.TextoLiqBruto.Text = ""
		'
		'DisenoValor
		'
		Me.DisenoValor.BackColor = System.Drawing.SystemColors.Control
		Me.DisenoValor.Controls.Add(Me.TablaConcepto)
		Me.DisenoValor.Controls.Add(Me.BotonCalculo)
		Me.DisenoValor.Controls.Add(Me.BotonEliminarConcepto)
		Me.DisenoValor.Controls.Add(Me.TextoInvisible)
		Me.DisenoValor.Controls.Add(Me.BotonAdicion)
		Me.DisenoValor.Controls.Add(Me.BotonModificar)
		Me.DisenoValor.Controls.Add(Me.TextoHistorico)
		Me.DisenoValor.Controls.Add(Me.TextoNeto)
		Me.DisenoValor.Controls.Add(Me.TextoDeduccion)
		Me.DisenoValor.Controls.Add(Me.TextoAdicional)
		Me.DisenoValor.Controls.Add(Me.TextoBruto)
		Me.DisenoValor.Controls.Add(Me.ListaEmpleado)
		Me.DisenoValor.Controls.Add(Me.EtiquetaInvisible)
		Me.DisenoValor.Controls.Add(Me.EtiquetaHistorico)
		Me.DisenoValor.Controls.Add(Me.EtiquetaNeto)
		Me.DisenoValor.Controls.Add(Me.EtiquetaDeduccion)
		Me.DisenoValor.Controls.Add(Me.EtiquetaAdicional)
		Me.DisenoValor.Controls.Add(Me.EtiquetaBruto)
		Me.DisenoValor.Controls.Add(Me.EtiquetaConcepto)
		Me.DisenoValor.Controls.Add(Me.EtiquetaEmpleado)
		Me.DisenoValor.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DisenoValor.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DisenoValor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DisenoValor.Location = New System.Drawing.Point(8, 152)
		Me.DisenoValor.Name = "DisenoValor"
		Me.DisenoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DisenoValor.Size = New System.Drawing.Size(649, 353)
		Me.DisenoValor.TabIndex = 16
		Me.DisenoValor.TabStop = False
		Me.DisenoValor.Text = "Valores liquidados"
		'
		'TablaConcepto
		'
		Me.TablaConcepto.Location = New System.Drawing.Point(8, 168)
		Me.TablaConcepto.MultiSelect = False
		Me.TablaConcepto.Name = "TablaConcepto"
		Me.TablaConcepto.Size = New System.Drawing.Size(624, 144)
		Me.TablaConcepto.TabIndex = 42
		Me.TablaConcepto.View = System.Windows.Forms.View.Details
		'
		'BotonCalculo
		'
		Me.BotonCalculo.BackColor = System.Drawing.SystemColors.Control
		Me.BotonCalculo.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonCalculo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonCalculo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonCalculo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonCalculo.Location = New System.Drawing.Point(8, 320)
		Me.BotonCalculo.Name = "BotonCalculo"
		Me.BotonCalculo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonCalculo.Size = New System.Drawing.Size(137, 25)
		Me.BotonCalculo.TabIndex = 3
		Me.BotonCalculo.Text = "&Recalcular empleado"
		'
		'BotonEliminarConcepto
		'
		Me.BotonEliminarConcepto.BackColor = System.Drawing.SystemColors.Control
		Me.BotonEliminarConcepto.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonEliminarConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonEliminarConcepto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonEliminarConcepto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonEliminarConcepto.Location = New System.Drawing.Point(200, 320)
		Me.BotonEliminarConcepto.Name = "BotonEliminarConcepto"
		Me.BotonEliminarConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonEliminarConcepto.Size = New System.Drawing.Size(137, 25)
		Me.BotonEliminarConcepto.TabIndex = 4
		Me.BotonEliminarConcepto.Text = "&Eliminar concepto"
		'
		'TextoInvisible
		'
		Me.TextoInvisible.AcceptsReturn = True
		Me.TextoInvisible.AutoSize = False
		Me.TextoInvisible.BackColor = System.Drawing.SystemColors.Window
		Me.TextoInvisible.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoInvisible.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoInvisible.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoInvisible.Location = New System.Drawing.Point(536, 80)
		Me.TextoInvisible.MaxLength = 0
		Me.TextoInvisible.Name = "TextoInvisible"
		Me.TextoInvisible.ReadOnly = True
		Me.TextoInvisible.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoInvisible.Size = New System.Drawing.Size(97, 19)
		Me.TextoInvisible.TabIndex = 40
		Me.TextoInvisible.Text = ""
		'
		'BotonAdicion
		'
		Me.BotonAdicion.BackColor = System.Drawing.SystemColors.Control
		Me.BotonAdicion.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonAdicion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonAdicion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonAdicion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonAdicion.Location = New System.Drawing.Point(344, 320)
		Me.BotonAdicion.Name = "BotonAdicion"
		Me.BotonAdicion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonAdicion.Size = New System.Drawing.Size(137, 25)
		Me.BotonAdicion.TabIndex = 5
		Me.BotonAdicion.Text = "&Adicionar concepto"
		'
		'BotonModificar
		'
		Me.BotonModificar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonModificar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonModificar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonModificar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonModificar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonModificar.Location = New System.Drawing.Point(488, 320)
		Me.BotonModificar.Name = "BotonModificar"
		Me.BotonModificar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonModificar.Size = New System.Drawing.Size(153, 25)
		Me.BotonModificar.TabIndex = 6
		Me.BotonModificar.Text = "&Modificar concepto"
		'
		'TextoHistorico
		'
		Me.TextoHistorico.AcceptsReturn = True
		Me.TextoHistorico.AutoSize = False
		Me.TextoHistorico.BackColor = System.Drawing.SystemColors.Window
		Me.TextoHistorico.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoHistorico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoHistorico.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoHistorico.Location = New System.Drawing.Point(536, 48)
		Me.TextoHistorico.MaxLength = 0
		Me.TextoHistorico.Name = "TextoHistorico"
		Me.TextoHistorico.ReadOnly = True
		Me.TextoHistorico.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoHistorico.Size = New System.Drawing.Size(41, 19)
		Me.TextoHistorico.TabIndex = 38
		Me.TextoHistorico.Text = ""
		'
		'TextoNeto
		'
		Me.TextoNeto.AcceptsReturn = True
		Me.TextoNeto.AutoSize = False
		Me.TextoNeto.BackColor = System.Drawing.SystemColors.Window
		Me.TextoNeto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNeto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNeto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNeto.Location = New System.Drawing.Point(536, 112)
		Me.TextoNeto.MaxLength = 0
		Me.TextoNeto.Name = "TextoNeto"
		Me.TextoNeto.ReadOnly = True
		Me.TextoNeto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNeto.Size = New System.Drawing.Size(97, 19)
		Me.TextoNeto.TabIndex = 26
		Me.TextoNeto.Text = ""
		'
		'TextoDeduccion
		'
		Me.TextoDeduccion.AcceptsReturn = True
		Me.TextoDeduccion.AutoSize = False
		Me.TextoDeduccion.BackColor = System.Drawing.SystemColors.Window
		Me.TextoDeduccion.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoDeduccion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoDeduccion.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoDeduccion.Location = New System.Drawing.Point(336, 112)
		Me.TextoDeduccion.MaxLength = 0
		Me.TextoDeduccion.Name = "TextoDeduccion"
		Me.TextoDeduccion.ReadOnly = True
		Me.TextoDeduccion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoDeduccion.Size = New System.Drawing.Size(97, 19)
		Me.TextoDeduccion.TabIndex = 25
		Me.TextoDeduccion.Text = ""
		'
		'TextoAdicional
		'
		Me.TextoAdicional.AcceptsReturn = True
		Me.TextoAdicional.AutoSize = False
		Me.TextoAdicional.BackColor = System.Drawing.SystemColors.Window
		Me.TextoAdicional.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoAdicional.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoAdicional.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoAdicional.Location = New System.Drawing.Point(336, 80)
		Me.TextoAdicional.MaxLength = 0
		Me.TextoAdicional.Name = "TextoAdicional"
		Me.TextoAdicional.ReadOnly = True
		Me.TextoAdicional.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoAdicional.Size = New System.Drawing.Size(97, 19)
		Me.TextoAdicional.TabIndex = 24
		Me.TextoAdicional.Text = ""
		'
		'TextoBruto
		'
		Me.TextoBruto.AcceptsReturn = True
		Me.TextoBruto.AutoSize = False
		Me.TextoBruto.BackColor = System.Drawing.SystemColors.Window
		Me.TextoBruto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoBruto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoBruto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoBruto.Location = New System.Drawing.Point(336, 48)
		Me.TextoBruto.MaxLength = 0
		Me.TextoBruto.Name = "TextoBruto"
		Me.TextoBruto.ReadOnly = True
		Me.TextoBruto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoBruto.Size = New System.Drawing.Size(97, 19)
		Me.TextoBruto.TabIndex = 23
		Me.TextoBruto.Text = ""
		'
		'ListaEmpleado
		'
		Me.ListaEmpleado.BackColor = System.Drawing.SystemColors.Window
		Me.ListaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListaEmpleado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ListaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListaEmpleado.ItemHeight = 14
		Me.ListaEmpleado.Location = New System.Drawing.Point(8, 32)
		Me.ListaEmpleado.Name = "ListaEmpleado"
		Me.ListaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListaEmpleado.Size = New System.Drawing.Size(233, 116)
		Me.ListaEmpleado.TabIndex = 1
		'
		'EtiquetaInvisible
		'
		Me.EtiquetaInvisible.AutoSize = True
		Me.EtiquetaInvisible.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaInvisible.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaInvisible.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaInvisible.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaInvisible.Location = New System.Drawing.Point(448, 80)
		Me.EtiquetaInvisible.Name = "EtiquetaInvisible"
		Me.EtiquetaInvisible.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaInvisible.Size = New System.Drawing.Size(77, 16)
		Me.EtiquetaInvisible.TabIndex = 41
		Me.EtiquetaInvisible.Text = "Total Invisible :"
		'
		'EtiquetaHistorico
		'
		Me.EtiquetaHistorico.AutoSize = True
		Me.EtiquetaHistorico.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaHistorico.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaHistorico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaHistorico.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaHistorico.Location = New System.Drawing.Point(448, 48)
		Me.EtiquetaHistorico.Name = "EtiquetaHistorico"
		Me.EtiquetaHistorico.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaHistorico.Size = New System.Drawing.Size(53, 16)
		Me.EtiquetaHistorico.TabIndex = 37
		Me.EtiquetaHistorico.Text = "Histórico :"
		'
		'EtiquetaNeto
		'
		Me.EtiquetaNeto.AutoSize = True
		Me.EtiquetaNeto.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNeto.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNeto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNeto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNeto.Location = New System.Drawing.Point(448, 112)
		Me.EtiquetaNeto.Name = "EtiquetaNeto"
		Me.EtiquetaNeto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNeto.Size = New System.Drawing.Size(65, 16)
		Me.EtiquetaNeto.TabIndex = 22
		Me.EtiquetaNeto.Text = "Total neto :"
		'
		'EtiquetaDeduccion
		'
		Me.EtiquetaDeduccion.AutoSize = True
		Me.EtiquetaDeduccion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaDeduccion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaDeduccion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaDeduccion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaDeduccion.Location = New System.Drawing.Point(248, 112)
		Me.EtiquetaDeduccion.Name = "EtiquetaDeduccion"
		Me.EtiquetaDeduccion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaDeduccion.Size = New System.Drawing.Size(88, 16)
		Me.EtiquetaDeduccion.TabIndex = 21
		Me.EtiquetaDeduccion.Text = "Total deducción :"
		'
		'EtiquetaAdicional
		'
		Me.EtiquetaAdicional.AutoSize = True
		Me.EtiquetaAdicional.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaAdicional.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaAdicional.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaAdicional.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaAdicional.Location = New System.Drawing.Point(248, 80)
		Me.EtiquetaAdicional.Name = "EtiquetaAdicional"
		Me.EtiquetaAdicional.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaAdicional.Size = New System.Drawing.Size(81, 16)
		Me.EtiquetaAdicional.TabIndex = 20
		Me.EtiquetaAdicional.Text = "Total adicional :"
		'
		'EtiquetaBruto
		'
		Me.EtiquetaBruto.AutoSize = True
		Me.EtiquetaBruto.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaBruto.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaBruto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaBruto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaBruto.Location = New System.Drawing.Point(248, 48)
		Me.EtiquetaBruto.Name = "EtiquetaBruto"
		Me.EtiquetaBruto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaBruto.Size = New System.Drawing.Size(63, 16)
		Me.EtiquetaBruto.TabIndex = 19
		Me.EtiquetaBruto.Text = "Total bruto :"
		'
		'EtiquetaConcepto
		'
		Me.EtiquetaConcepto.AutoSize = True
		Me.EtiquetaConcepto.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaConcepto.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaConcepto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaConcepto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaConcepto.Location = New System.Drawing.Point(16, 152)
		Me.EtiquetaConcepto.Name = "EtiquetaConcepto"
		Me.EtiquetaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaConcepto.Size = New System.Drawing.Size(133, 16)
		Me.EtiquetaConcepto.TabIndex = 18
		Me.EtiquetaConcepto.Text = "Conceptos de liquidación :"
		'
		'EtiquetaEmpleado
		'
		Me.EtiquetaEmpleado.AutoSize = True
		Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 16)
		Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
		Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEmpleado.Size = New System.Drawing.Size(65, 16)
		Me.EtiquetaEmpleado.TabIndex = 17
		Me.EtiquetaEmpleado.Text = "Empleados :"
		'
		'BotonSalir
		'
		Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
		Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonSalir.Location = New System.Drawing.Point(664, 432)
		Me.BotonSalir.Name = "BotonSalir"
		Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonSalir.Size = New System.Drawing.Size(89, 25)
		Me.BotonSalir.TabIndex = 12
		Me.BotonSalir.Text = "&Cerrar ventana"
		'
		'Image6
		'
		Me.Image6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image6.Image = CType(resources.GetObject("Image6.Image"), System.Drawing.Image)
		Me.Image6.Location = New System.Drawing.Point(696, 264)
		Me.Image6.Name = "Image6"
		Me.Image6.Size = New System.Drawing.Size(32, 32)
		Me.Image6.TabIndex = 47
		Me.Image6.TabStop = False
		'
		'Image5
		'
		Me.Image5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image5.Image = CType(resources.GetObject("Image5.Image"), System.Drawing.Image)
		Me.Image5.Location = New System.Drawing.Point(696, 200)
		Me.Image5.Name = "Image5"
		Me.Image5.Size = New System.Drawing.Size(32, 32)
		Me.Image5.TabIndex = 48
		Me.Image5.TabStop = False
		'
		'Image4
		'
		Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image4.Location = New System.Drawing.Point(696, 128)
		Me.Image4.Name = "Image4"
		Me.Image4.Size = New System.Drawing.Size(32, 32)
		Me.Image4.TabIndex = 49
		Me.Image4.TabStop = False
		'
		'EtiquetaObservacion
		'
		Me.EtiquetaObservacion.AutoSize = True
		Me.EtiquetaObservacion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaObservacion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaObservacion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaObservacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaObservacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaObservacion.Location = New System.Drawing.Point(224, 120)
		Me.EtiquetaObservacion.Name = "EtiquetaObservacion"
		Me.EtiquetaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaObservacion.Size = New System.Drawing.Size(72, 16)
		Me.EtiquetaObservacion.TabIndex = 45
		Me.EtiquetaObservacion.Text = "Observación :"
		'
		'EtiquetaLiqInvesible
		'
		Me.EtiquetaLiqInvesible.AutoSize = True
		Me.EtiquetaLiqInvesible.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLiqInvesible.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLiqInvesible.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLiqInvesible.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLiqInvesible.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLiqInvesible.Location = New System.Drawing.Point(224, 96)
		Me.EtiquetaLiqInvesible.Name = "EtiquetaLiqInvesible"
		Me.EtiquetaLiqInvesible.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLiqInvesible.Size = New System.Drawing.Size(101, 16)
		Me.EtiquetaLiqInvesible.TabIndex = 43
		Me.EtiquetaLiqInvesible.Text = "Gran total invisible :"
		'
		'EtiquetaFechaPeriodo
		'
		Me.EtiquetaFechaPeriodo.AutoSize = True
		Me.EtiquetaFechaPeriodo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaFechaPeriodo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaFechaPeriodo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaFechaPeriodo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaFechaPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaFechaPeriodo.Location = New System.Drawing.Point(448, 72)
		Me.EtiquetaFechaPeriodo.Name = "EtiquetaFechaPeriodo"
		Me.EtiquetaFechaPeriodo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaFechaPeriodo.Size = New System.Drawing.Size(49, 16)
		Me.EtiquetaFechaPeriodo.TabIndex = 35
		Me.EtiquetaFechaPeriodo.Text = "Período :"
		'
		'EtiquetaFecha
		'
		Me.EtiquetaFecha.AutoSize = True
		Me.EtiquetaFecha.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaFecha.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaFecha.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaFecha.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaFecha.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaFecha.Location = New System.Drawing.Point(448, 48)
		Me.EtiquetaFecha.Name = "EtiquetaFecha"
		Me.EtiquetaFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaFecha.Size = New System.Drawing.Size(68, 16)
		Me.EtiquetaFecha.TabIndex = 34
		Me.EtiquetaFecha.Text = "Fecha pago :"
		'
		'Image7
		'
		Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image7.Location = New System.Drawing.Point(696, 336)
		Me.Image7.Name = "Image7"
		Me.Image7.Size = New System.Drawing.Size(32, 32)
		Me.Image7.TabIndex = 51
		Me.Image7.TabStop = False
		'
		'EtiquetaLiqNeto
		'
		Me.EtiquetaLiqNeto.AutoSize = True
		Me.EtiquetaLiqNeto.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLiqNeto.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLiqNeto.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLiqNeto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLiqNeto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLiqNeto.Location = New System.Drawing.Point(448, 96)
		Me.EtiquetaLiqNeto.Name = "EtiquetaLiqNeto"
		Me.EtiquetaLiqNeto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLiqNeto.Size = New System.Drawing.Size(108, 18)
		Me.EtiquetaLiqNeto.TabIndex = 32
		Me.EtiquetaLiqNeto.Text = "Gran total neto :"
		'
		'EtiquetaLiqDeduccion
		'
		Me.EtiquetaLiqDeduccion.AutoSize = True
		Me.EtiquetaLiqDeduccion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLiqDeduccion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLiqDeduccion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLiqDeduccion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLiqDeduccion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLiqDeduccion.Location = New System.Drawing.Point(224, 72)
		Me.EtiquetaLiqDeduccion.Name = "EtiquetaLiqDeduccion"
		Me.EtiquetaLiqDeduccion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLiqDeduccion.Size = New System.Drawing.Size(112, 16)
		Me.EtiquetaLiqDeduccion.TabIndex = 31
		Me.EtiquetaLiqDeduccion.Text = "Gran total deducción :"
		'
		'EtiquetaLiqAdicional
		'
		Me.EtiquetaLiqAdicional.AutoSize = True
		Me.EtiquetaLiqAdicional.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLiqAdicional.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLiqAdicional.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLiqAdicional.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLiqAdicional.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLiqAdicional.Location = New System.Drawing.Point(224, 48)
		Me.EtiquetaLiqAdicional.Name = "EtiquetaLiqAdicional"
		Me.EtiquetaLiqAdicional.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLiqAdicional.Size = New System.Drawing.Size(105, 16)
		Me.EtiquetaLiqAdicional.TabIndex = 30
		Me.EtiquetaLiqAdicional.Text = "Gran total adicional :"
		'
		'EtiquetaLiqBruto
		'
		Me.EtiquetaLiqBruto.AutoSize = True
		Me.EtiquetaLiqBruto.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLiqBruto.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLiqBruto.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLiqBruto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLiqBruto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLiqBruto.Location = New System.Drawing.Point(224, 24)
		Me.EtiquetaLiqBruto.Name = "EtiquetaLiqBruto"
		Me.EtiquetaLiqBruto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLiqBruto.Size = New System.Drawing.Size(86, 16)
		Me.EtiquetaLiqBruto.TabIndex = 29
		Me.EtiquetaLiqBruto.Text = "Gran total bruto :"
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(696, 8)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 52
		Me.Image1.TabStop = False
		'
		'EtiquetaLiquidacion
		'
		Me.EtiquetaLiquidacion.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLiquidacion.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLiquidacion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLiquidacion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLiquidacion.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLiquidacion.Location = New System.Drawing.Point(8, 16)
		Me.EtiquetaLiquidacion.Name = "EtiquetaLiquidacion"
		Me.EtiquetaLiquidacion.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLiquidacion.Size = New System.Drawing.Size(129, 17)
		Me.EtiquetaLiquidacion.TabIndex = 15
		Me.EtiquetaLiquidacion.Text = "Liquidaciones de sueldos :"
		'
		'Image2
		'
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(696, 400)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 53
		Me.Image2.TabStop = False
		'
		'BotonRecibos
		'
		Me.BotonRecibos.Enabled = False
		Me.BotonRecibos.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonRecibos.Location = New System.Drawing.Point(664, 56)
		Me.BotonRecibos.Name = "BotonRecibos"
		Me.BotonRecibos.Size = New System.Drawing.Size(88, 32)
		Me.BotonRecibos.TabIndex = 56
		Me.BotonRecibos.Text = "Imprimir &Recibos"
		'
		'BotonCImpresionR
		'
		Me.BotonCImpresionR.Enabled = False
		Me.BotonCImpresionR.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonCImpresionR.Location = New System.Drawing.Point(664, 40)
		Me.BotonCImpresionR.Name = "BotonCImpresionR"
		Me.BotonCImpresionR.Size = New System.Drawing.Size(89, 16)
		Me.BotonCImpresionR.TabIndex = 57
		Me.BotonCImpresionR.Text = "Config. Imp."
		'
		'CheckPrevisualizar
		'
		Me.CheckPrevisualizar.Enabled = False
		Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckPrevisualizar.Location = New System.Drawing.Point(672, 88)
		Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
		Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
		Me.CheckPrevisualizar.TabIndex = 162
		Me.CheckPrevisualizar.Text = "&Previsualizar"
		'
		'Check2Recibos
		'
		Me.Check2Recibos.Checked = True
		Me.Check2Recibos.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check2Recibos.Enabled = False
		Me.Check2Recibos.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Check2Recibos.Location = New System.Drawing.Point(672, 104)
		Me.Check2Recibos.Name = "Check2Recibos"
		Me.Check2Recibos.Size = New System.Drawing.Size(88, 16)
		Me.Check2Recibos.TabIndex = 163
		Me.Check2Recibos.Text = "&2 recibos/hoja"
		'
		'ISueldos
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(766, 517)
		Me.Controls.Add(Me.Check2Recibos)
		Me.Controls.Add(Me.CheckPrevisualizar)
		Me.Controls.Add(Me.BotonCImpresionR)
		Me.Controls.Add(Me.BotonRecibos)
		Me.Controls.Add(Me.TextoObservacion)
		Me.Controls.Add(Me.TextoLiqInvisible)
		Me.Controls.Add(Me.TextoFechaPeriodo)
		Me.Controls.Add(Me.TextoFecha)
		Me.Controls.Add(Me.TextoLiqNeto)
		Me.Controls.Add(Me.TextoLiqDeduccion)
		Me.Controls.Add(Me.TextoLiqAdicional)
		Me.Controls.Add(Me.TextoLiqBruto)
		Me.Controls.Add(Me.EtiquetaObservacion)
		Me.Controls.Add(Me.EtiquetaLiqInvesible)
		Me.Controls.Add(Me.EtiquetaFechaPeriodo)
		Me.Controls.Add(Me.EtiquetaFecha)
		Me.Controls.Add(Me.EtiquetaLiqNeto)
		Me.Controls.Add(Me.EtiquetaLiqDeduccion)
		Me.Controls.Add(Me.EtiquetaLiqAdicional)
		Me.Controls.Add(Me.EtiquetaLiqBruto)
		Me.Controls.Add(Me.BotonExportacionSIJP)
		Me.Controls.Add(Me.BotonHijoSueldo)
		Me.Controls.Add(Me.BotonLibro)
		Me.Controls.Add(Me.ListaSueldo)
		Me.Controls.Add(Me.CheckConfirmada)
		Me.Controls.Add(Me.BotonEliminar)
		Me.Controls.Add(Me.DisenoValor)
		Me.Controls.Add(Me.BotonSalir)
		Me.Controls.Add(Me.Image6)
		Me.Controls.Add(Me.Image5)
		Me.Controls.Add(Me.Image4)
		Me.Controls.Add(Me.Image7)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.EtiquetaLiquidacion)
		Me.Controls.Add(Me.Image2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "ISueldos"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Consulta/Impresión de sueldos"
		Me.DisenoValor.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
