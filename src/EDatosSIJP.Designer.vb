Partial Class EDatosSIJP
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
	Public WithEvents BotonListado As System.Windows.Forms.Button
	Public WithEvents BotonModificar As System.Windows.Forms.Button
	Public WithEvents BotonFormula As System.Windows.Forms.Button
	Public WithEvents TextoValorNumerico As System.Windows.Forms.TextBox
	Public WithEvents TextoValorAlfanumerico As System.Windows.Forms.TextBox
	Public WithEvents TextoLargo As System.Windows.Forms.TextBox
	Public WithEvents TextoInicio As System.Windows.Forms.TextBox
	Public WithEvents BotonSalir As System.Windows.Forms.Button
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaValorNumerico As System.Windows.Forms.Label
	Public WithEvents EtiquetaValorAlfanumerico As System.Windows.Forms.Label
	Public WithEvents EtiquetaLargo As System.Windows.Forms.Label
	Public WithEvents EtiquetaIncio As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
	'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
	Friend WithEvents TablaDato As System.Windows.Forms.ListView
	Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EDatosSIJP))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.BotonListado = New System.Windows.Forms.Button
		Me.BotonModificar = New System.Windows.Forms.Button
		Me.BotonFormula = New System.Windows.Forms.Button
		Me.TextoValorNumerico = New System.Windows.Forms.TextBox
		Me.TextoValorAlfanumerico = New System.Windows.Forms.TextBox
		Me.TextoLargo = New System.Windows.Forms.TextBox
		Me.TextoInicio = New System.Windows.Forms.TextBox
		Me.BotonSalir = New System.Windows.Forms.Button
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Image3 = New System.Windows.Forms.PictureBox
		Me.EtiquetaValorNumerico = New System.Windows.Forms.Label
		Me.EtiquetaValorAlfanumerico = New System.Windows.Forms.Label
		Me.EtiquetaLargo = New System.Windows.Forms.Label
		Me.EtiquetaIncio = New System.Windows.Forms.Label
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
		Me.BotonCImpresion = New System.Windows.Forms.Button
		Me.TablaDato = New System.Windows.Forms.ListView
		Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
		Me.SuspendLayout()
		Me.BotonListado.BackColor = System.Drawing.SystemColors.Control
		Me.BotonListado.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonListado.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonListado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonListado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonListado.Location = New System.Drawing.Point(648, 136)
		Me.BotonListado.Name = "BotonListado"
		Me.BotonListado.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonListado.Size = New System.Drawing.Size(97, 25)
		Me.BotonListado.TabIndex = 12
		Me.BotonListado.Text = "&Listados"
		Me.BotonModificar.BackColor = System.Drawing.SystemColors.Control
		Me.BotonModificar.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonModificar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonModificar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonModificar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonModificar.Location = New System.Drawing.Point(648, 48)
		Me.BotonModificar.Name = "BotonModificar"
		Me.BotonModificar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonModificar.Size = New System.Drawing.Size(97, 25)
		Me.BotonModificar.TabIndex = 11
		Me.BotonModificar.Text = "&Modificar campo"
		Me.BotonFormula.BackColor = System.Drawing.SystemColors.Control
		Me.BotonFormula.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonFormula.Enabled = False
		Me.BotonFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonFormula.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonFormula.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonFormula.Location = New System.Drawing.Point(536, 336)
		Me.BotonFormula.Name = "BotonFormula"
		Me.BotonFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonFormula.Size = New System.Drawing.Size(97, 25)
		Me.BotonFormula.TabIndex = 10
		Me.BotonFormula.Text = "&Editar fórmula"
		Me.TextoValorNumerico.AcceptsReturn = True
		Me.TextoValorNumerico.AutoSize = False
		Me.TextoValorNumerico.BackColor = System.Drawing.SystemColors.Window
		Me.TextoValorNumerico.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoValorNumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoValorNumerico.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoValorNumerico.Location = New System.Drawing.Point(176, 336)
		Me.TextoValorNumerico.MaxLength = 0
		Me.TextoValorNumerico.Name = "TextoValorNumerico"
		Me.TextoValorNumerico.ReadOnly = True
		Me.TextoValorNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoValorNumerico.Size = New System.Drawing.Size(353, 19)
		Me.TextoValorNumerico.TabIndex = 8
		Me.TextoValorNumerico.Text = ""
		Me.TextoValorAlfanumerico.AcceptsReturn = True
		Me.TextoValorAlfanumerico.AutoSize = False
		Me.TextoValorAlfanumerico.BackColor = System.Drawing.SystemColors.Window
		Me.TextoValorAlfanumerico.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoValorAlfanumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoValorAlfanumerico.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoValorAlfanumerico.Location = New System.Drawing.Point(176, 304)
		Me.TextoValorAlfanumerico.MaxLength = 0
		Me.TextoValorAlfanumerico.Name = "TextoValorAlfanumerico"
		Me.TextoValorAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoValorAlfanumerico.Size = New System.Drawing.Size(353, 19)
		Me.TextoValorAlfanumerico.TabIndex = 4
		Me.TextoValorAlfanumerico.Text = ""
		Me.TextoLargo.AcceptsReturn = True
		Me.TextoLargo.AutoSize = False
		Me.TextoLargo.BackColor = System.Drawing.SystemColors.Window
		Me.TextoLargo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoLargo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoLargo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoLargo.Location = New System.Drawing.Point(176, 272)
		Me.TextoLargo.MaxLength = 0
		Me.TextoLargo.Name = "TextoLargo"
		Me.TextoLargo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoLargo.Size = New System.Drawing.Size(129, 19)
		Me.TextoLargo.TabIndex = 3
		Me.TextoLargo.Text = ""
		Me.TextoInicio.AcceptsReturn = True
		Me.TextoInicio.AutoSize = False
		Me.TextoInicio.BackColor = System.Drawing.SystemColors.Window
		Me.TextoInicio.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextoInicio.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextoInicio.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextoInicio.Location = New System.Drawing.Point(176, 240)
		Me.TextoInicio.MaxLength = 0
		Me.TextoInicio.Name = "TextoInicio"
		Me.TextoInicio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TextoInicio.Size = New System.Drawing.Size(129, 19)
		Me.TextoInicio.TabIndex = 2
		Me.TextoInicio.Text = ""
		Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
		Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
		Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BotonSalir.Location = New System.Drawing.Point(648, 224)
		Me.BotonSalir.Name = "BotonSalir"
		Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
		Me.BotonSalir.TabIndex = 1
		Me.BotonSalir.Text = "&Verificar y Salir"
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(680, 88)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		Me.Image1.TabIndex = 14
		Me.Image1.TabStop = False
		Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image3.Location = New System.Drawing.Point(680, 8)
		Me.Image3.Name = "Image3"
		Me.Image3.Size = New System.Drawing.Size(32, 32)
		Me.Image3.TabIndex = 15
		Me.Image3.TabStop = False
		Me.EtiquetaValorNumerico.AutoSize = True
		Me.EtiquetaValorNumerico.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaValorNumerico.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaValorNumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaValorNumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaValorNumerico.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaValorNumerico.Location = New System.Drawing.Point(24, 336)
		Me.EtiquetaValorNumerico.Name = "EtiquetaValorNumerico"
		Me.EtiquetaValorNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaValorNumerico.Size = New System.Drawing.Size(127, 16)
		Me.EtiquetaValorNumerico.TabIndex = 9
		Me.EtiquetaValorNumerico.Text = "Expresión Numérico (R) :"
		Me.EtiquetaValorAlfanumerico.AutoSize = True
		Me.EtiquetaValorAlfanumerico.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaValorAlfanumerico.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaValorAlfanumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaValorAlfanumerico.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaValorAlfanumerico.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaValorAlfanumerico.Location = New System.Drawing.Point(24, 304)
		Me.EtiquetaValorAlfanumerico.Name = "EtiquetaValorAlfanumerico"
		Me.EtiquetaValorAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaValorAlfanumerico.Size = New System.Drawing.Size(148, 16)
		Me.EtiquetaValorAlfanumerico.TabIndex = 7
		Me.EtiquetaValorAlfanumerico.Text = "Expresión Alfa numérico (R) :"
		Me.EtiquetaLargo.AutoSize = True
		Me.EtiquetaLargo.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaLargo.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaLargo.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaLargo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaLargo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaLargo.Location = New System.Drawing.Point(24, 272)
		Me.EtiquetaLargo.Name = "EtiquetaLargo"
		Me.EtiquetaLargo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaLargo.Size = New System.Drawing.Size(38, 16)
		Me.EtiquetaLargo.TabIndex = 6
		Me.EtiquetaLargo.Text = "Largo :"
		Me.EtiquetaIncio.AutoSize = True
		Me.EtiquetaIncio.BackColor = System.Drawing.SystemColors.Control
		Me.EtiquetaIncio.Cursor = System.Windows.Forms.Cursors.Default
		Me.EtiquetaIncio.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.EtiquetaIncio.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EtiquetaIncio.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EtiquetaIncio.Location = New System.Drawing.Point(24, 240)
		Me.EtiquetaIncio.Name = "EtiquetaIncio"
		Me.EtiquetaIncio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EtiquetaIncio.Size = New System.Drawing.Size(36, 16)
		Me.EtiquetaIncio.TabIndex = 5
		Me.EtiquetaIncio.Text = "Inicio :"
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(680, 184)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(32, 32)
		Me.Image2.TabIndex = 16
		Me.Image2.TabStop = False
		Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.BotonCImpresion.Location = New System.Drawing.Point(648, 120)
		Me.BotonCImpresion.Name = "BotonCImpresion"
		Me.BotonCImpresion.Size = New System.Drawing.Size(96, 16)
		Me.BotonCImpresion.TabIndex = 55
		Me.BotonCImpresion.Text = "Config. Imp."
		Me.TablaDato.Location = New System.Drawing.Point(16, 16)
		Me.TablaDato.MultiSelect = False
		Me.TablaDato.Name = "TablaDato"
		Me.TablaDato.Size = New System.Drawing.Size(616, 208)
		Me.TablaDato.TabIndex = 56
		Me.TablaDato.View = System.Windows.Forms.View.Details
		Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.CheckPrevisualizar.Location = New System.Drawing.Point(656, 160)
		Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
		Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
		Me.CheckPrevisualizar.TabIndex = 163
		Me.CheckPrevisualizar.Text = "&Previsualizar"
		Me.AcceptButton = Me.BotonModificar
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.BotonSalir
		Me.ClientSize = New System.Drawing.Size(755, 375)
		Me.Controls.Add(Me.CheckPrevisualizar)
		Me.Controls.Add(Me.TablaDato)
		Me.Controls.Add(Me.BotonCImpresion)
		Me.Controls.Add(Me.BotonListado)
		Me.Controls.Add(Me.BotonModificar)
		Me.Controls.Add(Me.BotonFormula)
		Me.Controls.Add(Me.TextoValorNumerico)
		Me.Controls.Add(Me.TextoValorAlfanumerico)
		Me.Controls.Add(Me.TextoLargo)
		Me.Controls.Add(Me.TextoInicio)
		Me.Controls.Add(Me.EtiquetaValorNumerico)
		Me.Controls.Add(Me.EtiquetaValorAlfanumerico)
		Me.Controls.Add(Me.EtiquetaLargo)
		Me.Controls.Add(Me.EtiquetaIncio)
		Me.Controls.Add(Me.BotonSalir)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Image3)
		Me.Controls.Add(Me.Image2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "EDatosSIJP"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Text = "Estructura de datos en archivo SICOSS"
		Me.ResumeLayout(False)

	End Sub
	#End Region 
End Class
