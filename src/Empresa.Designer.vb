Option Strict Off
Option Explicit On

Partial Friend Class Empresa
	Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "

	'Form invalida a Dispose para limpiar la lista de componentes.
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
	Public WithEvents TextoRaiz As System.Windows.Forms.TextBox
	Public WithEvents BotonEliminar As System.Windows.Forms.Button
	Public WithEvents BotonCrear As System.Windows.Forms.Button
	Public WithEvents CombinadaEmpleador As System.Windows.Forms.ComboBox
	Public WithEvents BotonDeposito As System.Windows.Forms.Button
	Public WithEvents TextoBancoDeposito As System.Windows.Forms.TextBox
	Public WithEvents TextoPago As System.Windows.Forms.TextBox
	Public WithEvents TextoFechaDeposito As System.Windows.Forms.TextBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents TextoPeriodoDeposito As System.Windows.Forms.TextBox
	Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
	Public WithEvents TextoCUIT As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents TextoInscripcion As System.Windows.Forms.TextBox
	Public WithEvents TextoCaja As System.Windows.Forms.TextBox
	Public WithEvents Image3 As System.Windows.Forms.PictureBox
	Public WithEvents TextoEmpleador As System.Windows.Forms.TextBox
	Public WithEvents Image5 As System.Windows.Forms.PictureBox
	Public WithEvents BotonRegistrar As System.Windows.Forms.Button
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents DisenoEmpresaDVariables As System.Windows.Forms.GroupBox
	Public WithEvents TextoDireccion As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaPago As System.Windows.Forms.Label
	Public WithEvents EtiquetaEmpleador As System.Windows.Forms.Label
	Public WithEvents Image4 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaRequerido As System.Windows.Forms.Label
	Public WithEvents EtiquetaBanco As System.Windows.Forms.Label
	Public WithEvents EtiquetaActividad As System.Windows.Forms.Label
	Public WithEvents TextoActividad As System.Windows.Forms.TextBox
	Public WithEvents EtiquetaDireccion As System.Windows.Forms.Label
	Public WithEvents DiseñoEmpresa As System.Windows.Forms.GroupBox
	Public WithEvents EtiquetaCombinadaEmpleador As System.Windows.Forms.Label
	Public WithEvents TextoDirectorio As System.Windows.Forms.TextBox
	Friend WithEvents BotonValidar As System.Windows.Forms.Button
	Public WithEvents EtiquetaCaja As System.Windows.Forms.Label
	Public WithEvents EtiquetaDirectorio As System.Windows.Forms.Label
    Public WithEvents EtiquetaCUIT As System.Windows.Forms.Label
	Public WithEvents EtiquetaInscripcion As System.Windows.Forms.Label
	Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents EtiquetaFormatoIngreso As System.Windows.Forms.Label
	Public WithEvents EtiquetaFecha As System.Windows.Forms.Label
	Public WithEvents EtiquetaPeriodo As System.Windows.Forms.Label
	Public WithEvents DisenoUltimoDeposito As System.Windows.Forms.GroupBox
    'NOTA: el siguiente procedimiento es necesario para el Diseñador de Windows Forms
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Empresa))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextoRaiz = New System.Windows.Forms.TextBox
        Me.BotonEliminar = New System.Windows.Forms.Button
        Me.BotonCrear = New System.Windows.Forms.Button
        Me.CombinadaEmpleador = New System.Windows.Forms.ComboBox
        Me.DisenoUltimoDeposito = New System.Windows.Forms.GroupBox
        Me.BotonDeposito = New System.Windows.Forms.Button
        Me.TextoBancoDeposito = New System.Windows.Forms.TextBox
        Me.TextoFechaDeposito = New System.Windows.Forms.TextBox
        Me.TextoPeriodoDeposito = New System.Windows.Forms.TextBox
        Me.EtiquetaFormatoIngreso = New System.Windows.Forms.Label
        Me.Image5 = New System.Windows.Forms.PictureBox
        Me.EtiquetaBanco = New System.Windows.Forms.Label
        Me.EtiquetaFecha = New System.Windows.Forms.Label
        Me.EtiquetaPeriodo = New System.Windows.Forms.Label
        Me.DisenoEmpresaDVariables = New System.Windows.Forms.GroupBox
        Me.BotonValidar = New System.Windows.Forms.Button
        Me.TextoCUIT = New System.Windows.Forms.TextBox
        Me.TextoInscripcion = New System.Windows.Forms.TextBox
        Me.TextoCaja = New System.Windows.Forms.TextBox
        Me.EtiquetaRequerido = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.EtiquetaCUIT = New System.Windows.Forms.Label
        Me.EtiquetaInscripcion = New System.Windows.Forms.Label
        Me.EtiquetaCaja = New System.Windows.Forms.Label
        Me.DiseñoEmpresa = New System.Windows.Forms.GroupBox
        Me.TextoActividad = New System.Windows.Forms.TextBox
        Me.TextoPago = New System.Windows.Forms.TextBox
        Me.TextoEmpleador = New System.Windows.Forms.TextBox
        Me.TextoDireccion = New System.Windows.Forms.TextBox
        Me.EtiquetaActividad = New System.Windows.Forms.Label
        Me.EtiquetaPago = New System.Windows.Forms.Label
        Me.EtiquetaEmpleador = New System.Windows.Forms.Label
        Me.EtiquetaDireccion = New System.Windows.Forms.Label
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.Image4 = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.EtiquetaCombinadaEmpleador = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.TextoDirectorio = New System.Windows.Forms.TextBox
        Me.EtiquetaDirectorio = New System.Windows.Forms.Label
        Me.DisenoUltimoDeposito.SuspendLayout()
        Me.DisenoEmpresaDVariables.SuspendLayout()
        Me.DiseñoEmpresa.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextoRaiz
        '
        Me.TextoRaiz.AcceptsReturn = True
        Me.TextoRaiz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoRaiz.AutoSize = False
        Me.TextoRaiz.BackColor = System.Drawing.SystemColors.Control
        Me.TextoRaiz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoRaiz.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoRaiz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoRaiz.Location = New System.Drawing.Point(544, 88)
        Me.TextoRaiz.MaxLength = 0
        Me.TextoRaiz.Name = "TextoRaiz"
        Me.TextoRaiz.ReadOnly = True
        Me.TextoRaiz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoRaiz.Size = New System.Drawing.Size(97, 19)
        Me.TextoRaiz.TabIndex = 2
        Me.TextoRaiz.Text = ""
        Me.TextoRaiz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BotonEliminar
        '
        Me.BotonEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.Enabled = False
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(544, 264)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(97, 25)
        Me.BotonEliminar.TabIndex = 4
        Me.BotonEliminar.Text = "&Eliminar empresa"
        '
        'BotonCrear
        '
        Me.BotonCrear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCrear.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCrear.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCrear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCrear.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCrear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCrear.Location = New System.Drawing.Point(544, 184)
        Me.BotonCrear.Name = "BotonCrear"
        Me.BotonCrear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCrear.Size = New System.Drawing.Size(97, 25)
        Me.BotonCrear.TabIndex = 3
        Me.BotonCrear.Text = "&Crear empresa"
        '
        'CombinadaEmpleador
        '
        Me.CombinadaEmpleador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CombinadaEmpleador.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleador.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleador.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleador.Location = New System.Drawing.Point(184, 24)
        Me.CombinadaEmpleador.Name = "CombinadaEmpleador"
        Me.CombinadaEmpleador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaEmpleador.Size = New System.Drawing.Size(345, 22)
        Me.CombinadaEmpleador.Sorted = True
        Me.CombinadaEmpleador.TabIndex = 0
        '
        'DisenoUltimoDeposito
        '
        Me.DisenoUltimoDeposito.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoUltimoDeposito.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoUltimoDeposito.Controls.Add(Me.BotonDeposito)
        Me.DisenoUltimoDeposito.Controls.Add(Me.TextoBancoDeposito)
        Me.DisenoUltimoDeposito.Controls.Add(Me.TextoFechaDeposito)
        Me.DisenoUltimoDeposito.Controls.Add(Me.TextoPeriodoDeposito)
        Me.DisenoUltimoDeposito.Controls.Add(Me.EtiquetaFormatoIngreso)
        Me.DisenoUltimoDeposito.Controls.Add(Me.Image5)
        Me.DisenoUltimoDeposito.Controls.Add(Me.EtiquetaBanco)
        Me.DisenoUltimoDeposito.Controls.Add(Me.EtiquetaFecha)
        Me.DisenoUltimoDeposito.Controls.Add(Me.EtiquetaPeriodo)
        Me.DisenoUltimoDeposito.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoUltimoDeposito.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoUltimoDeposito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoUltimoDeposito.Location = New System.Drawing.Point(112, 216)
        Me.DisenoUltimoDeposito.Name = "DisenoUltimoDeposito"
        Me.DisenoUltimoDeposito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoUltimoDeposito.Size = New System.Drawing.Size(417, 121)
        Me.DisenoUltimoDeposito.TabIndex = 21
        Me.DisenoUltimoDeposito.TabStop = False
        Me.DisenoUltimoDeposito.Text = "Ultimo depósito"
        '
        'BotonDeposito
        '
        Me.BotonDeposito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonDeposito.BackColor = System.Drawing.SystemColors.Control
        Me.BotonDeposito.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonDeposito.Enabled = False
        Me.BotonDeposito.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonDeposito.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonDeposito.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonDeposito.Location = New System.Drawing.Point(296, 56)
        Me.BotonDeposito.Name = "BotonDeposito"
        Me.BotonDeposito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonDeposito.Size = New System.Drawing.Size(113, 25)
        Me.BotonDeposito.TabIndex = 12
        Me.BotonDeposito.Text = "Registrar &depósito"
        '
        'TextoBancoDeposito
        '
        Me.TextoBancoDeposito.AcceptsReturn = True
        Me.TextoBancoDeposito.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoBancoDeposito.AutoSize = False
        Me.TextoBancoDeposito.BackColor = System.Drawing.SystemColors.Window
        Me.TextoBancoDeposito.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoBancoDeposito.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoBancoDeposito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoBancoDeposito.Location = New System.Drawing.Point(112, 24)
        Me.TextoBancoDeposito.MaxLength = 0
        Me.TextoBancoDeposito.Name = "TextoBancoDeposito"
        Me.TextoBancoDeposito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoBancoDeposito.Size = New System.Drawing.Size(169, 19)
        Me.TextoBancoDeposito.TabIndex = 9
        Me.TextoBancoDeposito.Text = ""
        '
        'TextoFechaDeposito
        '
        Me.TextoFechaDeposito.AcceptsReturn = True
        Me.TextoFechaDeposito.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoFechaDeposito.AutoSize = False
        Me.TextoFechaDeposito.BackColor = System.Drawing.SystemColors.Window
        Me.TextoFechaDeposito.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoFechaDeposito.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoFechaDeposito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoFechaDeposito.Location = New System.Drawing.Point(112, 88)
        Me.TextoFechaDeposito.MaxLength = 10
        Me.TextoFechaDeposito.Name = "TextoFechaDeposito"
        Me.TextoFechaDeposito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoFechaDeposito.Size = New System.Drawing.Size(169, 19)
        Me.TextoFechaDeposito.TabIndex = 11
        Me.TextoFechaDeposito.Text = ""
        '
        'TextoPeriodoDeposito
        '
        Me.TextoPeriodoDeposito.AcceptsReturn = True
        Me.TextoPeriodoDeposito.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoPeriodoDeposito.AutoSize = False
        Me.TextoPeriodoDeposito.BackColor = System.Drawing.SystemColors.Window
        Me.TextoPeriodoDeposito.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoPeriodoDeposito.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoPeriodoDeposito.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoPeriodoDeposito.Location = New System.Drawing.Point(112, 56)
        Me.TextoPeriodoDeposito.MaxLength = 25
        Me.TextoPeriodoDeposito.Name = "TextoPeriodoDeposito"
        Me.TextoPeriodoDeposito.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoPeriodoDeposito.Size = New System.Drawing.Size(169, 19)
        Me.TextoPeriodoDeposito.TabIndex = 10
        Me.TextoPeriodoDeposito.Text = ""
        '
        'EtiquetaFormatoIngreso
        '
        Me.EtiquetaFormatoIngreso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaFormatoIngreso.AutoSize = True
        Me.EtiquetaFormatoIngreso.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoIngreso.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoIngreso.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormatoIngreso.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoIngreso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoIngreso.Location = New System.Drawing.Point(288, 92)
        Me.EtiquetaFormatoIngreso.Name = "EtiquetaFormatoIngreso"
        Me.EtiquetaFormatoIngreso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoIngreso.Size = New System.Drawing.Size(115, 16)
        Me.EtiquetaFormatoIngreso.TabIndex = 36
        Me.EtiquetaFormatoIngreso.Text = "Formato : dd/mm/aaaa"
        '
        'Image5
        '
        Me.Image5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image5.Location = New System.Drawing.Point(336, 16)
        Me.Image5.Name = "Image5"
        Me.Image5.Size = New System.Drawing.Size(32, 32)
        Me.Image5.TabIndex = 37
        Me.Image5.TabStop = False
        '
        'EtiquetaBanco
        '
        Me.EtiquetaBanco.AutoSize = True
        Me.EtiquetaBanco.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaBanco.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaBanco.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaBanco.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaBanco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaBanco.Location = New System.Drawing.Point(8, 24)
        Me.EtiquetaBanco.Name = "EtiquetaBanco"
        Me.EtiquetaBanco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaBanco.Size = New System.Drawing.Size(41, 16)
        Me.EtiquetaBanco.TabIndex = 24
        Me.EtiquetaBanco.Text = "Banco :"
        '
        'EtiquetaFecha
        '
        Me.EtiquetaFecha.AutoSize = True
        Me.EtiquetaFecha.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFecha.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFecha.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFecha.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFecha.Location = New System.Drawing.Point(8, 88)
        Me.EtiquetaFecha.Name = "EtiquetaFecha"
        Me.EtiquetaFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFecha.Size = New System.Drawing.Size(85, 16)
        Me.EtiquetaFecha.TabIndex = 23
        Me.EtiquetaFecha.Text = "Fecha depósito :"
        '
        'EtiquetaPeriodo
        '
        Me.EtiquetaPeriodo.AutoSize = True
        Me.EtiquetaPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaPeriodo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaPeriodo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaPeriodo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaPeriodo.Location = New System.Drawing.Point(8, 56)
        Me.EtiquetaPeriodo.Name = "EtiquetaPeriodo"
        Me.EtiquetaPeriodo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaPeriodo.Size = New System.Drawing.Size(49, 16)
        Me.EtiquetaPeriodo.TabIndex = 22
        Me.EtiquetaPeriodo.Text = "Período :"
        '
        'DisenoEmpresaDVariables
        '
        Me.DisenoEmpresaDVariables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoEmpresaDVariables.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoEmpresaDVariables.Controls.Add(Me.BotonValidar)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.TextoCUIT)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.TextoInscripcion)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.TextoCaja)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.EtiquetaRequerido)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.Label1)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.EtiquetaCUIT)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.EtiquetaInscripcion)
        Me.DisenoEmpresaDVariables.Controls.Add(Me.EtiquetaCaja)
        Me.DisenoEmpresaDVariables.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoEmpresaDVariables.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoEmpresaDVariables.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoEmpresaDVariables.Location = New System.Drawing.Point(112, 344)
        Me.DisenoEmpresaDVariables.Name = "DisenoEmpresaDVariables"
        Me.DisenoEmpresaDVariables.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoEmpresaDVariables.Size = New System.Drawing.Size(417, 121)
        Me.DisenoEmpresaDVariables.TabIndex = 16
        Me.DisenoEmpresaDVariables.TabStop = False
        Me.DisenoEmpresaDVariables.Text = "Empresa datos variables"
        '
        'BotonValidar
        '
        Me.BotonValidar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonValidar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonValidar.Location = New System.Drawing.Point(296, 20)
        Me.BotonValidar.Name = "BotonValidar"
        Me.BotonValidar.Size = New System.Drawing.Size(88, 24)
        Me.BotonValidar.TabIndex = 14
        Me.BotonValidar.Text = "&Validar C.U.I.T."
        '
        'TextoCUIT
        '
        Me.TextoCUIT.AcceptsReturn = True
        Me.TextoCUIT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoCUIT.AutoSize = False
        Me.TextoCUIT.BackColor = System.Drawing.SystemColors.Window
        Me.TextoCUIT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCUIT.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCUIT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCUIT.Location = New System.Drawing.Point(136, 24)
        Me.TextoCUIT.MaxLength = 15
        Me.TextoCUIT.Name = "TextoCUIT"
        Me.TextoCUIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCUIT.Size = New System.Drawing.Size(145, 19)
        Me.TextoCUIT.TabIndex = 13
        Me.TextoCUIT.Text = ""
        '
        'TextoInscripcion
        '
        Me.TextoInscripcion.AcceptsReturn = True
        Me.TextoInscripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoInscripcion.AutoSize = False
        Me.TextoInscripcion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoInscripcion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoInscripcion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoInscripcion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoInscripcion.Location = New System.Drawing.Point(136, 56)
        Me.TextoInscripcion.MaxLength = 15
        Me.TextoInscripcion.Name = "TextoInscripcion"
        Me.TextoInscripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoInscripcion.Size = New System.Drawing.Size(145, 19)
        Me.TextoInscripcion.TabIndex = 14
        Me.TextoInscripcion.Text = ""
        '
        'TextoCaja
        '
        Me.TextoCaja.AcceptsReturn = True
        Me.TextoCaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoCaja.AutoSize = False
        Me.TextoCaja.BackColor = System.Drawing.SystemColors.Window
        Me.TextoCaja.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCaja.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCaja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCaja.Location = New System.Drawing.Point(136, 88)
        Me.TextoCaja.MaxLength = 15
        Me.TextoCaja.Name = "TextoCaja"
        Me.TextoCaja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCaja.Size = New System.Drawing.Size(145, 19)
        Me.TextoCaja.TabIndex = 15
        Me.TextoCaja.Text = ""
        '
        'EtiquetaRequerido
        '
        Me.EtiquetaRequerido.AutoSize = True
        Me.EtiquetaRequerido.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaRequerido.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaRequerido.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaRequerido.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaRequerido.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaRequerido.Location = New System.Drawing.Point(112, 24)
        Me.EtiquetaRequerido.Name = "EtiquetaRequerido"
        Me.EtiquetaRequerido.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaRequerido.Size = New System.Drawing.Size(19, 16)
        Me.EtiquetaRequerido.TabIndex = 31
        Me.EtiquetaRequerido.Text = "(R)"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(288, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(121, 72)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Estos datos se llaman variables porque sus nombres pueden ser modificados en el m" & _
            "enú ""Datos>Documentación""."
        '
        'EtiquetaCUIT
        '
        Me.EtiquetaCUIT.AutoSize = True
        Me.EtiquetaCUIT.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCUIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCUIT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCUIT.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCUIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCUIT.Location = New System.Drawing.Point(8, 24)
        Me.EtiquetaCUIT.Name = "EtiquetaCUIT"
        Me.EtiquetaCUIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCUIT.Size = New System.Drawing.Size(0, 16)
        Me.EtiquetaCUIT.TabIndex = 19
        '
        'EtiquetaInscripcion
        '
        Me.EtiquetaInscripcion.AutoSize = True
        Me.EtiquetaInscripcion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaInscripcion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaInscripcion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaInscripcion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaInscripcion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaInscripcion.Location = New System.Drawing.Point(8, 56)
        Me.EtiquetaInscripcion.Name = "EtiquetaInscripcion"
        Me.EtiquetaInscripcion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaInscripcion.Size = New System.Drawing.Size(0, 16)
        Me.EtiquetaInscripcion.TabIndex = 18
        '
        'EtiquetaCaja
        '
        Me.EtiquetaCaja.AutoSize = True
        Me.EtiquetaCaja.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCaja.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCaja.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCaja.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCaja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCaja.Location = New System.Drawing.Point(8, 88)
        Me.EtiquetaCaja.Name = "EtiquetaCaja"
        Me.EtiquetaCaja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCaja.Size = New System.Drawing.Size(0, 16)
        Me.EtiquetaCaja.TabIndex = 17
        '
        'DiseñoEmpresa
        '
        Me.DiseñoEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiseñoEmpresa.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoEmpresa.Controls.Add(Me.TextoActividad)
        Me.DiseñoEmpresa.Controls.Add(Me.TextoPago)
        Me.DiseñoEmpresa.Controls.Add(Me.TextoEmpleador)
        Me.DiseñoEmpresa.Controls.Add(Me.TextoDireccion)
        Me.DiseñoEmpresa.Controls.Add(Me.EtiquetaActividad)
        Me.DiseñoEmpresa.Controls.Add(Me.EtiquetaPago)
        Me.DiseñoEmpresa.Controls.Add(Me.EtiquetaEmpleador)
        Me.DiseñoEmpresa.Controls.Add(Me.EtiquetaDireccion)
        Me.DiseñoEmpresa.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoEmpresa.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoEmpresa.Location = New System.Drawing.Point(112, 58)
        Me.DiseñoEmpresa.Name = "DiseñoEmpresa"
        Me.DiseñoEmpresa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoEmpresa.Size = New System.Drawing.Size(417, 152)
        Me.DiseñoEmpresa.TabIndex = 12
        Me.DiseñoEmpresa.TabStop = False
        Me.DiseñoEmpresa.Text = "Empresa datos fijos"
        '
        'TextoActividad
        '
        Me.TextoActividad.AcceptsReturn = True
        Me.TextoActividad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoActividad.AutoSize = False
        Me.TextoActividad.BackColor = System.Drawing.SystemColors.Window
        Me.TextoActividad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoActividad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoActividad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoActividad.Location = New System.Drawing.Point(112, 88)
        Me.TextoActividad.MaxLength = 50
        Me.TextoActividad.Name = "TextoActividad"
        Me.TextoActividad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoActividad.Size = New System.Drawing.Size(297, 19)
        Me.TextoActividad.TabIndex = 7
        Me.TextoActividad.Text = ""
        '
        'TextoPago
        '
        Me.TextoPago.AcceptsReturn = True
        Me.TextoPago.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoPago.AutoSize = False
        Me.TextoPago.BackColor = System.Drawing.SystemColors.Window
        Me.TextoPago.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoPago.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoPago.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoPago.Location = New System.Drawing.Point(112, 120)
        Me.TextoPago.MaxLength = 35
        Me.TextoPago.Name = "TextoPago"
        Me.TextoPago.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoPago.Size = New System.Drawing.Size(169, 19)
        Me.TextoPago.TabIndex = 8
        Me.TextoPago.Text = ""
        '
        'TextoEmpleador
        '
        Me.TextoEmpleador.AcceptsReturn = True
        Me.TextoEmpleador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoEmpleador.AutoSize = False
        Me.TextoEmpleador.BackColor = System.Drawing.SystemColors.Window
        Me.TextoEmpleador.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoEmpleador.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoEmpleador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoEmpleador.Location = New System.Drawing.Point(112, 24)
        Me.TextoEmpleador.MaxLength = 40
        Me.TextoEmpleador.Name = "TextoEmpleador"
        Me.TextoEmpleador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoEmpleador.Size = New System.Drawing.Size(297, 19)
        Me.TextoEmpleador.TabIndex = 5
        Me.TextoEmpleador.Text = ""
        '
        'TextoDireccion
        '
        Me.TextoDireccion.AcceptsReturn = True
        Me.TextoDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoDireccion.AutoSize = False
        Me.TextoDireccion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoDireccion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoDireccion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoDireccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDireccion.Location = New System.Drawing.Point(112, 56)
        Me.TextoDireccion.MaxLength = 50
        Me.TextoDireccion.Name = "TextoDireccion"
        Me.TextoDireccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoDireccion.Size = New System.Drawing.Size(297, 19)
        Me.TextoDireccion.TabIndex = 6
        Me.TextoDireccion.Text = ""
        '
        'EtiquetaActividad
        '
        Me.EtiquetaActividad.AutoSize = True
        Me.EtiquetaActividad.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaActividad.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaActividad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaActividad.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaActividad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaActividad.Location = New System.Drawing.Point(8, 88)
        Me.EtiquetaActividad.Name = "EtiquetaActividad"
        Me.EtiquetaActividad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaActividad.Size = New System.Drawing.Size(73, 16)
        Me.EtiquetaActividad.TabIndex = 25
        Me.EtiquetaActividad.Text = "Actividad (R) :"
        '
        'EtiquetaPago
        '
        Me.EtiquetaPago.AutoSize = True
        Me.EtiquetaPago.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaPago.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaPago.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaPago.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaPago.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaPago.Location = New System.Drawing.Point(8, 120)
        Me.EtiquetaPago.Name = "EtiquetaPago"
        Me.EtiquetaPago.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaPago.Size = New System.Drawing.Size(99, 16)
        Me.EtiquetaPago.TabIndex = 15
        Me.EtiquetaPago.Text = "Lugar de pago (R) :"
        '
        'EtiquetaEmpleador
        '
        Me.EtiquetaEmpleador.AutoSize = True
        Me.EtiquetaEmpleador.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleador.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleador.Location = New System.Drawing.Point(8, 24)
        Me.EtiquetaEmpleador.Name = "EtiquetaEmpleador"
        Me.EtiquetaEmpleador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleador.Size = New System.Drawing.Size(82, 16)
        Me.EtiquetaEmpleador.TabIndex = 14
        Me.EtiquetaEmpleador.Text = "Empleador (R) :"
        '
        'EtiquetaDireccion
        '
        Me.EtiquetaDireccion.AutoSize = True
        Me.EtiquetaDireccion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDireccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDireccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDireccion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDireccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDireccion.Location = New System.Drawing.Point(8, 56)
        Me.EtiquetaDireccion.Name = "EtiquetaDireccion"
        Me.EtiquetaDireccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDireccion.Size = New System.Drawing.Size(73, 16)
        Me.EtiquetaDireccion.TabIndex = 13
        Me.EtiquetaDireccion.Text = "Domicilio (R) :"
        '
        'BotonSalir
        '
        Me.BotonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(544, 408)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 11
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.Enabled = False
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(544, 48)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(96, 32)
        Me.BotonRegistrar.TabIndex = 1
        Me.BotonRegistrar.Text = "&Registrar empresa"
        '
        'Image4
        '
        Me.Image4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image4.Location = New System.Drawing.Point(576, 224)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(33, 33)
        Me.Image4.TabIndex = 38
        Me.Image4.TabStop = False
        '
        'Image3
        '
        Me.Image3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(576, 144)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 39
        Me.Image3.TabStop = False
        '
        'EtiquetaCombinadaEmpleador
        '
        Me.EtiquetaCombinadaEmpleador.AutoSize = True
        Me.EtiquetaCombinadaEmpleador.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCombinadaEmpleador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCombinadaEmpleador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCombinadaEmpleador.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCombinadaEmpleador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCombinadaEmpleador.Location = New System.Drawing.Point(112, 24)
        Me.EtiquetaCombinadaEmpleador.Name = "EtiquetaCombinadaEmpleador"
        Me.EtiquetaCombinadaEmpleador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCombinadaEmpleador.Size = New System.Drawing.Size(63, 16)
        Me.EtiquetaCombinadaEmpleador.TabIndex = 27
        Me.EtiquetaCombinadaEmpleador.Text = "Empleador :"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(576, 368)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 40
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(576, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 41
        Me.Image1.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(97, 3)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(456, 16)
        Me.EtiquetaComentario.TabIndex = 126
        Me.EtiquetaComentario.Text = "Para seleccionar una empresa como activa, seleccionarla de la flecha de esta caja" & _
            " de texto."
        '
        'TextoDirectorio
        '
        Me.TextoDirectorio.AcceptsReturn = True
        Me.TextoDirectorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoDirectorio.AutoSize = False
        Me.TextoDirectorio.BackColor = System.Drawing.SystemColors.Control
        Me.TextoDirectorio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoDirectorio.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoDirectorio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoDirectorio.Location = New System.Drawing.Point(568, 112)
        Me.TextoDirectorio.MaxLength = 0
        Me.TextoDirectorio.Name = "TextoDirectorio"
        Me.TextoDirectorio.ReadOnly = True
        Me.TextoDirectorio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoDirectorio.Size = New System.Drawing.Size(72, 19)
        Me.TextoDirectorio.TabIndex = 127
        Me.TextoDirectorio.Text = ""
        Me.TextoDirectorio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EtiquetaDirectorio
        '
        Me.EtiquetaDirectorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaDirectorio.AutoSize = True
        Me.EtiquetaDirectorio.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaDirectorio.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaDirectorio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaDirectorio.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaDirectorio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaDirectorio.Location = New System.Drawing.Point(544, 112)
        Me.EtiquetaDirectorio.Name = "EtiquetaDirectorio"
        Me.EtiquetaDirectorio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaDirectorio.Size = New System.Drawing.Size(24, 16)
        Me.EtiquetaDirectorio.TabIndex = 128
        Me.EtiquetaDirectorio.Text = "Dir :"
        '
        'Empresa
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(656, 473)
        Me.Controls.Add(Me.EtiquetaDirectorio)
        Me.Controls.Add(Me.TextoDirectorio)
        Me.Controls.Add(Me.TextoRaiz)
        Me.Controls.Add(Me.EtiquetaCombinadaEmpleador)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.BotonCrear)
        Me.Controls.Add(Me.CombinadaEmpleador)
        Me.Controls.Add(Me.DisenoUltimoDeposito)
        Me.Controls.Add(Me.DisenoEmpresaDVariables)
        Me.Controls.Add(Me.DiseñoEmpresa)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.Image4)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.EtiquetaComentario)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Empresa"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Empresa"
        Me.DisenoUltimoDeposito.ResumeLayout(False)
        Me.DisenoEmpresaDVariables.ResumeLayout(False)
        Me.DiseñoEmpresa.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
