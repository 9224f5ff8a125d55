Option Strict Off
Option Explicit On
Partial Friend Class NHijoS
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
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonRegistrarHijo As System.Windows.Forms.Button
    Public WithEvents OpcionDNIHijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionCIHijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionLEHijo As System.Windows.Forms.RadioButton
    Public WithEvents TextoNumeroHijo As System.Windows.Forms.TextBox
    Public WithEvents OpcionLCHijo As System.Windows.Forms.RadioButton
    Public WithEvents EtiquetaNumeroHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaTipoDocumentoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoDocumentoHijo As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents TextoNombreHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoNacimientoHijo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NHijoS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonRegistrarHijo = New System.Windows.Forms.Button
        Me.DiseñoHijo = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox
        Me.OpcionDNIHijo = New System.Windows.Forms.RadioButton
        Me.OpcionCIHijo = New System.Windows.Forms.RadioButton
        Me.OpcionLEHijo = New System.Windows.Forms.RadioButton
        Me.TextoNumeroHijo = New System.Windows.Forms.TextBox
        Me.OpcionLCHijo = New System.Windows.Forms.RadioButton
        Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label
        Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label
        Me.TextoNombreHijo = New System.Windows.Forms.TextBox
        Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox
        Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label
        Me.EtiquetaNombreHijo = New System.Windows.Forms.Label
        Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.DiseñoHijo.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DiseñoDocumentoHijo.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonSalir
        '
        Me.BotonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(552, 120)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 8
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonRegistrarHijo
        '
        Me.BotonRegistrarHijo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonRegistrarHijo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrarHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrarHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrarHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrarHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrarHijo.Location = New System.Drawing.Point(552, 48)
        Me.BotonRegistrarHijo.Name = "BotonRegistrarHijo"
        Me.BotonRegistrarHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrarHijo.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrarHijo.TabIndex = 7
        Me.BotonRegistrarHijo.Text = "&Registrar hijo"
        '
        'DiseñoHijo
        '
        Me.DiseñoHijo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiseñoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoHijo.Controls.Add(Me.Picture1)
        Me.DiseñoHijo.Controls.Add(Me.TextoNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.TextoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaFormatoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNacimientoHijo)
        Me.DiseñoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoHijo.Location = New System.Drawing.Point(8, 48)
        Me.DiseñoHijo.Name = "DiseñoHijo"
        Me.DiseñoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoHijo.Size = New System.Drawing.Size(529, 169)
        Me.DiseñoHijo.TabIndex = 4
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
        Me.Picture1.Location = New System.Drawing.Point(8, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(145, 137)
        Me.Picture1.TabIndex = 9
        Me.Picture1.TabStop = True
        '
        'DiseñoDocumentoHijo
        '
        Me.DiseñoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionDNIHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionCIHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionLEHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionLCHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaTipoDocumentoHijo)
        Me.DiseñoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumentoHijo.Location = New System.Drawing.Point(0, 0)
        Me.DiseñoDocumentoHijo.Name = "DiseñoDocumentoHijo"
        Me.DiseñoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumentoHijo.Size = New System.Drawing.Size(137, 129)
        Me.DiseñoDocumentoHijo.TabIndex = 10
        Me.DiseñoDocumentoHijo.TabStop = False
        Me.DiseñoDocumentoHijo.Text = "Documento"
        '
        'OpcionDNIHijo
        '
        Me.OpcionDNIHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionDNIHijo.Checked = True
        Me.OpcionDNIHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionDNIHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionDNIHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionDNIHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionDNIHijo.Location = New System.Drawing.Point(8, 40)
        Me.OpcionDNIHijo.Name = "OpcionDNIHijo"
        Me.OpcionDNIHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionDNIHijo.Size = New System.Drawing.Size(57, 17)
        Me.OpcionDNIHijo.TabIndex = 2
        Me.OpcionDNIHijo.TabStop = True
        '
        'OpcionCIHijo
        '
        Me.OpcionCIHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionCIHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionCIHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionCIHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionCIHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionCIHijo.Location = New System.Drawing.Point(8, 56)
        Me.OpcionCIHijo.Name = "OpcionCIHijo"
        Me.OpcionCIHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionCIHijo.Size = New System.Drawing.Size(57, 17)
        Me.OpcionCIHijo.TabIndex = 3
        Me.OpcionCIHijo.TabStop = True
        '
        'OpcionLEHijo
        '
        Me.OpcionLEHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionLEHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionLEHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionLEHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionLEHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionLEHijo.Location = New System.Drawing.Point(80, 56)
        Me.OpcionLEHijo.Name = "OpcionLEHijo"
        Me.OpcionLEHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionLEHijo.Size = New System.Drawing.Size(49, 17)
        Me.OpcionLEHijo.TabIndex = 5
        Me.OpcionLEHijo.TabStop = True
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
        Me.TextoNumeroHijo.TabIndex = 6
        Me.TextoNumeroHijo.Text = ""
        '
        'OpcionLCHijo
        '
        Me.OpcionLCHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionLCHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionLCHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionLCHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionLCHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionLCHijo.Location = New System.Drawing.Point(80, 40)
        Me.OpcionLCHijo.Name = "OpcionLCHijo"
        Me.OpcionLCHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionLCHijo.Size = New System.Drawing.Size(49, 17)
        Me.OpcionLCHijo.TabIndex = 4
        Me.OpcionLCHijo.TabStop = True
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
        Me.EtiquetaNumeroHijo.TabIndex = 17
        Me.EtiquetaNumeroHijo.Text = "Número (R) :"
        '
        'EtiquetaTipoDocumentoHijo
        '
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
        Me.EtiquetaTipoDocumentoHijo.TabIndex = 16
        Me.EtiquetaTipoDocumentoHijo.Text = "Tipo :"
        '
        'TextoNombreHijo
        '
        Me.TextoNombreHijo.AcceptsReturn = True
        Me.TextoNombreHijo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoNombreHijo.AutoSize = False
        Me.TextoNombreHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombreHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreHijo.Location = New System.Drawing.Point(280, 48)
        Me.TextoNombreHijo.MaxLength = 35
        Me.TextoNombreHijo.Name = "TextoNombreHijo"
        Me.TextoNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreHijo.Size = New System.Drawing.Size(233, 19)
        Me.TextoNombreHijo.TabIndex = 0
        Me.TextoNombreHijo.Text = ""
        '
        'TextoNacimientoHijo
        '
        Me.TextoNacimientoHijo.AcceptsReturn = True
        Me.TextoNacimientoHijo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoNacimientoHijo.AutoSize = False
        Me.TextoNacimientoHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimientoHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimientoHijo.Location = New System.Drawing.Point(280, 96)
        Me.TextoNacimientoHijo.MaxLength = 10
        Me.TextoNacimientoHijo.Name = "TextoNacimientoHijo"
        Me.TextoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimientoHijo.Size = New System.Drawing.Size(65, 19)
        Me.TextoNacimientoHijo.TabIndex = 1
        Me.TextoNacimientoHijo.Text = ""
        '
        'EtiquetaFormatoNacimientoHijo
        '
        Me.EtiquetaFormatoNacimientoHijo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaFormatoNacimientoHijo.AutoSize = True
        Me.EtiquetaFormatoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormatoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimientoHijo.Location = New System.Drawing.Point(352, 96)
        Me.EtiquetaFormatoNacimientoHijo.Name = "EtiquetaFormatoNacimientoHijo"
        Me.EtiquetaFormatoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoNacimientoHijo.Size = New System.Drawing.Size(165, 16)
        Me.EtiquetaFormatoNacimientoHijo.TabIndex = 7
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
        Me.EtiquetaNombreHijo.Location = New System.Drawing.Point(160, 48)
        Me.EtiquetaNombreHijo.Name = "EtiquetaNombreHijo"
        Me.EtiquetaNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreHijo.Size = New System.Drawing.Size(105, 16)
        Me.EtiquetaNombreHijo.TabIndex = 6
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
        Me.EtiquetaNacimientoHijo.Location = New System.Drawing.Point(160, 96)
        Me.EtiquetaNacimientoHijo.Name = "EtiquetaNacimientoHijo"
        Me.EtiquetaNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacimientoHijo.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaNacimientoHijo.TabIndex = 5
        Me.EtiquetaNacimientoHijo.Text = "Fecha nacimiento :"
        '
        'EtiquetaEmpleado
        '
        Me.EtiquetaEmpleado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 16)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(521, 17)
        Me.EtiquetaEmpleado.TabIndex = 8
        Me.EtiquetaEmpleado.Text = "Empleado seleccionado (R) :"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(584, 80)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 9
        Me.Image2.TabStop = False
        '
        'Image3
        '
        Me.Image3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(584, 8)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 10
        Me.Image3.TabStop = False
        '
        'NHijoS
        '
        Me.AcceptButton = Me.BotonRegistrarHijo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(660, 229)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonRegistrarHijo)
        Me.Controls.Add(Me.DiseñoHijo)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NHijoS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuevo hijo Sueldo"
        Me.DiseñoHijo.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DiseñoDocumentoHijo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
