Partial Class NHijo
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
    Public WithEvents CombinadaEmpleado As System.Windows.Forms.ComboBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonRegistrarHijo As System.Windows.Forms.Button
    Public WithEvents _OpcionHijo_0 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionHijo_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionHijo_3 As System.Windows.Forms.RadioButton
    Public WithEvents TextoNumeroHijo As System.Windows.Forms.TextBox
    Public WithEvents _OpcionHijo_2 As System.Windows.Forms.RadioButton
    Public WithEvents EtiquetaNumeroHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaTipoDocumentoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoDocumentoHijo As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents TextoObservacionHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoNombreHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoNacimientoHijo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaObservacionHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetaGrillaHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents OpcionHijo As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Friend WithEvents TablaHijo As System.Windows.Forms.ListView
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NHijo))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CombinadaEmpleado = New System.Windows.Forms.ComboBox
		Me.BotonSalir = New System.Windows.Forms.Button
		Me.BotonRegistrarHijo = New System.Windows.Forms.Button
		Me.DiseñoHijo = New System.Windows.Forms.GroupBox
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox
		Me._OpcionHijo_0 = New System.Windows.Forms.RadioButton
		Me._OpcionHijo_1 = New System.Windows.Forms.RadioButton
		Me._OpcionHijo_3 = New System.Windows.Forms.RadioButton
		Me.TextoNumeroHijo = New System.Windows.Forms.TextBox
		Me._OpcionHijo_2 = New System.Windows.Forms.RadioButton
		Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label
		Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label
		Me.TextoObservacionHijo = New System.Windows.Forms.TextBox
		Me.TextoNombreHijo = New System.Windows.Forms.TextBox
		Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox
		Me.EtiquetaObservacionHijo = New System.Windows.Forms.Label
		Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label
		Me.EtiquetaNombreHijo = New System.Windows.Forms.Label
		Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label
		Me.EtiquetaGrillaHijo = New System.Windows.Forms.Label
		Me.EtiquetaEmpleado = New System.Windows.Forms.Label
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Image3 = New System.Windows.Forms.PictureBox
		Me.OpcionHijo = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.TablaHijo = New System.Windows.Forms.ListView
		Me.DiseñoHijo.SuspendLayout()
		Me.Picture1.SuspendLayout()
		Me.DiseñoDocumentoHijo.SuspendLayout()
		CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'CombinadaEmpleado
		'
		Me.CombinadaEmpleado.BackColor = System.Drawing.SystemColors.Window
		Me.CombinadaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
		Me.CombinadaEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CombinadaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CombinadaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CombinadaEmpleado.Location = New System.Drawing.Point(168, 16)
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
		Me.BotonSalir.Location = New System.Drawing.Point(624, 120)
		Me.BotonSalir.Name = "BotonSalir"
		Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
		Me.BotonSalir.TabIndex = 6
		Me.BotonSalir.Text = "&Cerrar ventana"
		'
		'BotonRegistrarHijo
		'
		Me.BotonRegistrarHijo.BackColor = System.Drawing.SystemColors.Control
		Me.BotonRegistrarHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonRegistrarHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonRegistrarHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonRegistrarHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonRegistrarHijo.Location = New System.Drawing.Point(624, 48)
		Me.BotonRegistrarHijo.Name = "BotonRegistrarHijo"
		Me.BotonRegistrarHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonRegistrarHijo.Size = New System.Drawing.Size(97, 25)
		Me.BotonRegistrarHijo.TabIndex = 5
		Me.BotonRegistrarHijo.Text = "&Registrar hijo"
		'
		'DiseñoHijo
		'
		Me.DiseñoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoHijo.Controls.Add(Me.Picture1)
		Me.DiseñoHijo.Controls.Add(Me.TextoObservacionHijo)
		Me.DiseñoHijo.Controls.Add(Me.TextoNombreHijo)
		Me.DiseñoHijo.Controls.Add(Me.TextoNacimientoHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaObservacionHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaFormatoNacimientoHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaNombreHijo)
		Me.DiseñoHijo.Controls.Add(Me.EtiquetaNacimientoHijo)
		Me.DiseñoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoHijo.Location = New System.Drawing.Point(8, 48)
		Me.DiseñoHijo.Name = "DiseñoHijo"
		Me.DiseñoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoHijo.Size = New System.Drawing.Size(609, 217)
		Me.DiseñoHijo.TabIndex = 1
		Me.DiseñoHijo.TabStop = False
		Me.DiseñoHijo.Text = "Nuevo hijos"
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.Controls.Add(Me.DiseñoDocumentoHijo)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(8, 80)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(145, 129)
		Me.Picture1.TabIndex = 4
		Me.Picture1.TabStop = True
		'
		'DiseñoDocumentoHijo
		'
		Me.DiseñoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_0)
		Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_1)
		Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_3)
		Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoNumeroHijo)
		Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_2)
		Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaNumeroHijo)
		Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaTipoDocumentoHijo)
		Me.DiseñoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.DiseñoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DiseñoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DiseñoDocumentoHijo.Location = New System.Drawing.Point(0, 0)
		Me.DiseñoDocumentoHijo.Name = "DiseñoDocumentoHijo"
		Me.DiseñoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DiseñoDocumentoHijo.Size = New System.Drawing.Size(137, 129)
		Me.DiseñoDocumentoHijo.TabIndex = 3
		Me.DiseñoDocumentoHijo.TabStop = False
		Me.DiseñoDocumentoHijo.Text = "Documento"
		'
		'_OpcionHijo_0
		'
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
		Me._OpcionHijo_0.TabIndex = 3
		Me._OpcionHijo_0.TabStop = True
		'
		'_OpcionHijo_1
		'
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
		Me._OpcionHijo_1.TabIndex = 4
		Me._OpcionHijo_1.TabStop = True
		'
		'_OpcionHijo_3
		'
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
		Me._OpcionHijo_3.TabIndex = 6
		Me._OpcionHijo_3.TabStop = True
		'
		'TextoNumeroHijo
		'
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
		Me.TextoNumeroHijo.TabIndex = 7
		Me.TextoNumeroHijo.Text = ""
		'
		'_OpcionHijo_2
		'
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
		Me._OpcionHijo_2.TabIndex = 5
		Me._OpcionHijo_2.TabStop = True
		'
		'EtiquetaNumeroHijo
		'
		Me.EtiquetaNumeroHijo.AutoSize = True
		Me.EtiquetaNumeroHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaNumeroHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaNumeroHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaNumeroHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaNumeroHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaNumeroHijo.Location = New System.Drawing.Point(16, 80)
		Me.EtiquetaNumeroHijo.Name = "EtiquetaNumeroHijo"
		Me.EtiquetaNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaNumeroHijo.Size = New System.Drawing.Size(68, 16)
		Me.EtiquetaNumeroHijo.TabIndex = 22
		Me.EtiquetaNumeroHijo.Text = "Número (R) :"
		'
		'EtiquetaTipoDocumentoHijo
		'
		Me.EtiquetaTipoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaTipoDocumentoHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaTipoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaTipoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaTipoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaTipoDocumentoHijo.Location = New System.Drawing.Point(16, 24)
		Me.EtiquetaTipoDocumentoHijo.Name = "EtiquetaTipoDocumentoHijo"
		Me.EtiquetaTipoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaTipoDocumentoHijo.Size = New System.Drawing.Size(33, 17)
		Me.EtiquetaTipoDocumentoHijo.TabIndex = 21
		Me.EtiquetaTipoDocumentoHijo.Text = "Tipo :"
		'
		'TextoObservacionHijo
		'
		Me.TextoObservacionHijo.AcceptsReturn = True
		Me.TextoObservacionHijo.AutoSize = False
		Me.TextoObservacionHijo.BackColor = System.Drawing.SystemColors.Window
		Me.TextoObservacionHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoObservacionHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoObservacionHijo.Location = New System.Drawing.Point(160, 176)
		Me.TextoObservacionHijo.MaxLength = 0
		Me.TextoObservacionHijo.Name = "TextoObservacionHijo"
		Me.TextoObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoObservacionHijo.Size = New System.Drawing.Size(441, 19)
		Me.TextoObservacionHijo.TabIndex = 8
		Me.TextoObservacionHijo.Text = ""
		'
		'TextoNombreHijo
		'
		Me.TextoNombreHijo.AcceptsReturn = True
		Me.TextoNombreHijo.AutoSize = False
		Me.TextoNombreHijo.BackColor = System.Drawing.SystemColors.Window
		Me.TextoNombreHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNombreHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNombreHijo.Location = New System.Drawing.Point(128, 24)
		Me.TextoNombreHijo.MaxLength = 35
		Me.TextoNombreHijo.Name = "TextoNombreHijo"
		Me.TextoNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNombreHijo.Size = New System.Drawing.Size(233, 19)
		Me.TextoNombreHijo.TabIndex = 2
		Me.TextoNombreHijo.Text = ""
		'
		'TextoNacimientoHijo
		'
		Me.TextoNacimientoHijo.AcceptsReturn = True
		Me.TextoNacimientoHijo.AutoSize = False
		Me.TextoNacimientoHijo.BackColor = System.Drawing.SystemColors.Window
		Me.TextoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoNacimientoHijo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoNacimientoHijo.Location = New System.Drawing.Point(128, 56)
		Me.TextoNacimientoHijo.MaxLength = 10
		Me.TextoNacimientoHijo.Name = "TextoNacimientoHijo"
		Me.TextoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoNacimientoHijo.Size = New System.Drawing.Size(65, 19)
		Me.TextoNacimientoHijo.TabIndex = 2
		Me.TextoNacimientoHijo.Text = ""
		'
		'EtiquetaObservacionHijo
		'
		Me.EtiquetaObservacionHijo.AutoSize = True
		Me.EtiquetaObservacionHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaObservacionHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaObservacionHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaObservacionHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaObservacionHijo.Location = New System.Drawing.Point(160, 160)
		Me.EtiquetaObservacionHijo.Name = "EtiquetaObservacionHijo"
		Me.EtiquetaObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaObservacionHijo.Size = New System.Drawing.Size(83, 16)
		Me.EtiquetaObservacionHijo.TabIndex = 11
		Me.EtiquetaObservacionHijo.Text = "Observaciones :"
		'
		'EtiquetaFormatoNacimientoHijo
		'
		Me.EtiquetaFormatoNacimientoHijo.AutoSize = True
		Me.EtiquetaFormatoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaFormatoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaFormatoNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaFormatoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaFormatoNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaFormatoNacimientoHijo.Location = New System.Drawing.Point(200, 56)
		Me.EtiquetaFormatoNacimientoHijo.Name = "EtiquetaFormatoNacimientoHijo"
		Me.EtiquetaFormatoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaFormatoNacimientoHijo.Size = New System.Drawing.Size(165, 16)
		Me.EtiquetaFormatoNacimientoHijo.TabIndex = 10
		Me.EtiquetaFormatoNacimientoHijo.Text = "Formato requerido : dd/mm/aaaa"
		'
		'EtiquetaNombreHijo
		'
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
		Me.EtiquetaNombreHijo.TabIndex = 9
		Me.EtiquetaNombreHijo.Text = "Nombre del hijo (R) :"
		'
		'EtiquetaNacimientoHijo
		'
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
		Me.EtiquetaNacimientoHijo.TabIndex = 8
		Me.EtiquetaNacimientoHijo.Text = "Fecha nacimiento :"
		'
		'EtiquetaGrillaHijo
		'
		Me.EtiquetaGrillaHijo.AutoSize = True
		Me.EtiquetaGrillaHijo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaGrillaHijo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaGrillaHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaGrillaHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaGrillaHijo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaGrillaHijo.Location = New System.Drawing.Point(16, 272)
		Me.EtiquetaGrillaHijo.Name = "EtiquetaGrillaHijo"
		Me.EtiquetaGrillaHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaGrillaHijo.Size = New System.Drawing.Size(167, 16)
		Me.EtiquetaGrillaHijo.TabIndex = 13
		Me.EtiquetaGrillaHijo.Text = "Hijos recientemiente registrados :"
		'
		'EtiquetaEmpleado
		'
		Me.EtiquetaEmpleado.AutoSize = True
		Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 16)
		Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
		Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaEmpleado.Size = New System.Drawing.Size(145, 16)
		Me.EtiquetaEmpleado.TabIndex = 12
		Me.EtiquetaEmpleado.Text = "Empleado seleccionado (R) :"
		'
		'Image2
		'
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(656, 80)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 24
		Me.Image2.TabStop = False
		'
		'Image3
		'
		Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image3.Location = New System.Drawing.Point(656, 8)
		Me.Image3.Name = "Image3"
		Me.Image3.Size = New System.Drawing.Size(32, 32)
		Me.Image3.TabIndex = 25
		Me.Image3.TabStop = False
		'
		'TablaHijo
		'
		Me.TablaHijo.Location = New System.Drawing.Point(8, 288)
		Me.TablaHijo.Name = "TablaHijo"
		Me.TablaHijo.Size = New System.Drawing.Size(712, 112)
		Me.TablaHijo.TabIndex = 26
		Me.TablaHijo.View = System.Windows.Forms.View.Details
		'
		'NHijo
		'
		Me.AcceptButton = Me.BotonRegistrarHijo
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BotonSalir
		Me.ClientSize = New System.Drawing.Size(733, 414)
		Me.Controls.Add(Me.TablaHijo)
		Me.Controls.Add(Me.CombinadaEmpleado)
		Me.Controls.Add(Me.BotonSalir)
		Me.Controls.Add(Me.BotonRegistrarHijo)
		Me.Controls.Add(Me.DiseñoHijo)
		Me.Controls.Add(Me.EtiquetaGrillaHijo)
		Me.Controls.Add(Me.EtiquetaEmpleado)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.Image3)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.MaximizeBox = False
		Me.Name = "NHijo"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Nuevo hijo"
		Me.DiseñoHijo.ResumeLayout(False)
		Me.Picture1.ResumeLayout(False)
		Me.DiseñoDocumentoHijo.ResumeLayout(False)
		CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
