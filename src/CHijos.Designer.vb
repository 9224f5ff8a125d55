Option Strict Off
Option Explicit On
Partial Class CHijos
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CHijos))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.DiseñoHijo = New System.Windows.Forms.GroupBox
        Me.TablaHijo = New System.Windows.Forms.ListView
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox
        Me.TextoNumeroHijo = New System.Windows.Forms.TextBox
        Me.TextoTipo = New System.Windows.Forms.TextBox
        Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label
        Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label
        Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox
        Me.TextoNombreHijo = New System.Windows.Forms.TextBox
        Me.TextoObservacionHijo = New System.Windows.Forms.TextBox
        Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label
        Me.EtiquetaNombreHijo = New System.Windows.Forms.Label
        Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label
        Me.EtiquetaHijoRegistrado = New System.Windows.Forms.Label
        Me.EtiquetaObservacionHijo = New System.Windows.Forms.Label
        Me.CombinadaEmpleado = New System.Windows.Forms.ComboBox
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.DiseñoHijo.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DiseñoDocumentoHijo.SuspendLayout()
        Me.SuspendLayout()
        '
        'DiseñoHijo
        '
        Me.DiseñoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoHijo.Controls.Add(Me.TablaHijo)
        Me.DiseñoHijo.Controls.Add(Me.Picture1)
        Me.DiseñoHijo.Controls.Add(Me.TextoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.TextoNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.TextoObservacionHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaFormatoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaHijoRegistrado)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaObservacionHijo)
        Me.DiseñoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoHijo.Location = New System.Drawing.Point(8, 32)
        Me.DiseñoHijo.Name = "DiseñoHijo"
        Me.DiseñoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoHijo.Size = New System.Drawing.Size(609, 309)
        Me.DiseñoHijo.TabIndex = 2
        Me.DiseñoHijo.TabStop = False
        Me.DiseñoHijo.Text = "Modificar hijos"
        '
        'TablaHijo
        '
        Me.TablaHijo.Location = New System.Drawing.Point(8, 32)
        Me.TablaHijo.MultiSelect = False
        Me.TablaHijo.Name = "TablaHijo"
        Me.TablaHijo.Size = New System.Drawing.Size(592, 120)
        Me.TablaHijo.TabIndex = 12
        Me.TablaHijo.View = System.Windows.Forms.View.Details
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.DiseñoDocumentoHijo)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 168)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(137, 137)
        Me.Picture1.TabIndex = 5
        Me.Picture1.TabStop = True
        '
        'DiseñoDocumentoHijo
        '
        Me.DiseñoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoTipo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaTipoDocumentoHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaNumeroHijo)
        Me.DiseñoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumentoHijo.Location = New System.Drawing.Point(0, 0)
        Me.DiseñoDocumentoHijo.Name = "DiseñoDocumentoHijo"
        Me.DiseñoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumentoHijo.Size = New System.Drawing.Size(137, 129)
        Me.DiseñoDocumentoHijo.TabIndex = 4
        Me.DiseñoDocumentoHijo.TabStop = False
        Me.DiseñoDocumentoHijo.Text = "Documento"
        '
        'TextoNumeroHijo
        '
        Me.TextoNumeroHijo.AcceptsReturn = True
        Me.TextoNumeroHijo.AutoSize = False
        Me.TextoNumeroHijo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNumeroHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumeroHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumeroHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumeroHijo.Location = New System.Drawing.Point(8, 96)
        Me.TextoNumeroHijo.MaxLength = 12
        Me.TextoNumeroHijo.Name = "TextoNumeroHijo"
        Me.TextoNumeroHijo.ReadOnly = True
        Me.TextoNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumeroHijo.Size = New System.Drawing.Size(113, 19)
        Me.TextoNumeroHijo.TabIndex = 5
        Me.TextoNumeroHijo.Text = ""
        '
        'TextoTipo
        '
        Me.TextoTipo.AcceptsReturn = True
        Me.TextoTipo.AutoSize = False
        Me.TextoTipo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoTipo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoTipo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoTipo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoTipo.Location = New System.Drawing.Point(8, 48)
        Me.TextoTipo.MaxLength = 0
        Me.TextoTipo.Name = "TextoTipo"
        Me.TextoTipo.ReadOnly = True
        Me.TextoTipo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoTipo.Size = New System.Drawing.Size(49, 19)
        Me.TextoTipo.TabIndex = 4
        Me.TextoTipo.Text = ""
        '
        'EtiquetaTipoDocumentoHijo
        '
        Me.EtiquetaTipoDocumentoHijo.AutoSize = True
        Me.EtiquetaTipoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTipoDocumentoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTipoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTipoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTipoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTipoDocumentoHijo.Location = New System.Drawing.Point(8, 32)
        Me.EtiquetaTipoDocumentoHijo.Name = "EtiquetaTipoDocumentoHijo"
        Me.EtiquetaTipoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTipoDocumentoHijo.Size = New System.Drawing.Size(32, 16)
        Me.EtiquetaTipoDocumentoHijo.TabIndex = 18
        Me.EtiquetaTipoDocumentoHijo.Text = "Tipo :"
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
        Me.EtiquetaNumeroHijo.Size = New System.Drawing.Size(49, 16)
        Me.EtiquetaNumeroHijo.TabIndex = 17
        Me.EtiquetaNumeroHijo.Text = "Número :"
        '
        'TextoNacimientoHijo
        '
        Me.TextoNacimientoHijo.AcceptsReturn = True
        Me.TextoNacimientoHijo.AutoSize = False
        Me.TextoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimientoHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimientoHijo.Location = New System.Drawing.Point(248, 208)
        Me.TextoNacimientoHijo.MaxLength = 10
        Me.TextoNacimientoHijo.Name = "TextoNacimientoHijo"
        Me.TextoNacimientoHijo.ReadOnly = True
        Me.TextoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimientoHijo.Size = New System.Drawing.Size(65, 19)
        Me.TextoNacimientoHijo.TabIndex = 3
        Me.TextoNacimientoHijo.Text = ""
        '
        'TextoNombreHijo
        '
        Me.TextoNombreHijo.AcceptsReturn = True
        Me.TextoNombreHijo.AutoSize = False
        Me.TextoNombreHijo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNombreHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreHijo.Location = New System.Drawing.Point(248, 176)
        Me.TextoNombreHijo.MaxLength = 35
        Me.TextoNombreHijo.Name = "TextoNombreHijo"
        Me.TextoNombreHijo.ReadOnly = True
        Me.TextoNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreHijo.Size = New System.Drawing.Size(233, 19)
        Me.TextoNombreHijo.TabIndex = 2
        Me.TextoNombreHijo.Text = ""
        '
        'TextoObservacionHijo
        '
        Me.TextoObservacionHijo.AcceptsReturn = True
        Me.TextoObservacionHijo.AutoSize = False
        Me.TextoObservacionHijo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoObservacionHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObservacionHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObservacionHijo.Location = New System.Drawing.Point(152, 272)
        Me.TextoObservacionHijo.MaxLength = 0
        Me.TextoObservacionHijo.Name = "TextoObservacionHijo"
        Me.TextoObservacionHijo.ReadOnly = True
        Me.TextoObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObservacionHijo.Size = New System.Drawing.Size(449, 19)
        Me.TextoObservacionHijo.TabIndex = 6
        Me.TextoObservacionHijo.Text = ""
        '
        'EtiquetaNacimientoHijo
        '
        Me.EtiquetaNacimientoHijo.AutoSize = True
        Me.EtiquetaNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacimientoHijo.Location = New System.Drawing.Point(152, 208)
        Me.EtiquetaNacimientoHijo.Name = "EtiquetaNacimientoHijo"
        Me.EtiquetaNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacimientoHijo.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaNacimientoHijo.TabIndex = 11
        Me.EtiquetaNacimientoHijo.Text = "Fecha nacimiento :"
        '
        'EtiquetaNombreHijo
        '
        Me.EtiquetaNombreHijo.AutoSize = True
        Me.EtiquetaNombreHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombreHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombreHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreHijo.Location = New System.Drawing.Point(152, 176)
        Me.EtiquetaNombreHijo.Name = "EtiquetaNombreHijo"
        Me.EtiquetaNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreHijo.Size = New System.Drawing.Size(87, 16)
        Me.EtiquetaNombreHijo.TabIndex = 10
        Me.EtiquetaNombreHijo.Text = "Nombre del hijo :"
        '
        'EtiquetaFormatoNacimientoHijo
        '
        Me.EtiquetaFormatoNacimientoHijo.AutoSize = True
        Me.EtiquetaFormatoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormatoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimientoHijo.Location = New System.Drawing.Point(320, 208)
        Me.EtiquetaFormatoNacimientoHijo.Name = "EtiquetaFormatoNacimientoHijo"
        Me.EtiquetaFormatoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoNacimientoHijo.Size = New System.Drawing.Size(165, 16)
        Me.EtiquetaFormatoNacimientoHijo.TabIndex = 9
        Me.EtiquetaFormatoNacimientoHijo.Text = "Formato requerido : dd/mm/aaaa"
        '
        'EtiquetaHijoRegistrado
        '
        Me.EtiquetaHijoRegistrado.AutoSize = True
        Me.EtiquetaHijoRegistrado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaHijoRegistrado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaHijoRegistrado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaHijoRegistrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaHijoRegistrado.Location = New System.Drawing.Point(8, 16)
        Me.EtiquetaHijoRegistrado.Name = "EtiquetaHijoRegistrado"
        Me.EtiquetaHijoRegistrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaHijoRegistrado.Size = New System.Drawing.Size(92, 16)
        Me.EtiquetaHijoRegistrado.TabIndex = 8
        Me.EtiquetaHijoRegistrado.Text = "Hijos registrados :"
        '
        'EtiquetaObservacionHijo
        '
        Me.EtiquetaObservacionHijo.AutoSize = True
        Me.EtiquetaObservacionHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaObservacionHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaObservacionHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaObservacionHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaObservacionHijo.Location = New System.Drawing.Point(152, 256)
        Me.EtiquetaObservacionHijo.Name = "EtiquetaObservacionHijo"
        Me.EtiquetaObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaObservacionHijo.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaObservacionHijo.TabIndex = 7
        Me.EtiquetaObservacionHijo.Text = "Observaciones :"
        '
        'CombinadaEmpleado
        '
        Me.CombinadaEmpleado.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleado.Location = New System.Drawing.Point(160, 8)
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
        Me.BotonSalir.Location = New System.Drawing.Point(632, 80)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 2
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'EtiquetaEmpleado
        '
        Me.EtiquetaEmpleado.AutoSize = True
        Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 8)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(127, 16)
        Me.EtiquetaEmpleado.TabIndex = 12
        Me.EtiquetaEmpleado.Text = "Empleado seleccionado :"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(664, 40)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 20
        Me.Image2.TabStop = False
        '
        'CHijos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(739, 356)
        Me.Controls.Add(Me.DiseñoHijo)
        Me.Controls.Add(Me.CombinadaEmpleado)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "CHijos"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Consultar hijos"
        Me.DiseñoHijo.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DiseñoDocumentoHijo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents TextoNumeroHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoTipo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaTipoDocumentoHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNumeroHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoDocumentoHijo As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents TextoNacimientoHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoNombreHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoObservacionHijo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaHijoRegistrado As System.Windows.Forms.Label
    Public WithEvents EtiquetaObservacionHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
    Public WithEvents CombinadaEmpleado As System.Windows.Forms.ComboBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents TablaHijo As System.Windows.Forms.ListView
#End Region
End Class
