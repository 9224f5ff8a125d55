Option Strict Off
Option Explicit On

Partial Class MHijoS
#Region "Código generado por el Diseñador de Windows Forms "
    Inherits System.Windows.Forms.Form

    'Form reemplaza al método Dispose para limpiar la lista de componentes.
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
    Public WithEvents BotonRegistrarHijoNuevo As System.Windows.Forms.Button
    Public WithEvents CombinadaEmpleado As System.Windows.Forms.ComboBox
    Public WithEvents BotonRegistrarHijo As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents OpcionDNIHijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionCIHijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionLCHijo As System.Windows.Forms.RadioButton
    Public WithEvents OpcionLEHijo As System.Windows.Forms.RadioButton
    Public WithEvents TextoNumeroHijo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNumeroHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaTipoDocumentoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoDocumentoHijo As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents TextoNombreHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoNacimientoHijo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaHijoRegistrado As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MHijoS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.BotonRegistrarHijoNuevo = New System.Windows.Forms.Button
        Me.CombinadaEmpleado = New System.Windows.Forms.ComboBox
        Me.BotonRegistrarHijo = New System.Windows.Forms.Button
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.BotonEliminar = New System.Windows.Forms.Button
        Me.DiseñoHijo = New System.Windows.Forms.GroupBox
        Me.TablaHijo = New System.Windows.Forms.ListView
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox
        Me.OpcionDNIHijo = New System.Windows.Forms.RadioButton
        Me.OpcionCIHijo = New System.Windows.Forms.RadioButton
        Me.OpcionLCHijo = New System.Windows.Forms.RadioButton
        Me.OpcionLEHijo = New System.Windows.Forms.RadioButton
        Me.TextoNumeroHijo = New System.Windows.Forms.TextBox
        Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label
        Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label
        Me.TextoNombreHijo = New System.Windows.Forms.TextBox
        Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox
        Me.EtiquetaHijoRegistrado = New System.Windows.Forms.Label
        Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label
        Me.EtiquetaNombreHijo = New System.Windows.Forms.Label
        Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.DiseñoHijo.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DiseñoDocumentoHijo.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonRegistrarHijoNuevo
        '
        Me.BotonRegistrarHijoNuevo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrarHijoNuevo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrarHijoNuevo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrarHijoNuevo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrarHijoNuevo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrarHijoNuevo.Location = New System.Drawing.Point(584, 120)
        Me.BotonRegistrarHijoNuevo.Name = "BotonRegistrarHijoNuevo"
        Me.BotonRegistrarHijoNuevo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrarHijoNuevo.Size = New System.Drawing.Size(97, 33)
        Me.BotonRegistrarHijoNuevo.TabIndex = 9
        Me.BotonRegistrarHijoNuevo.Text = "&Ventana Nuevo hijo"
        '
        'CombinadaEmpleado
        '
        Me.CombinadaEmpleado.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleado.Location = New System.Drawing.Point(144, 16)
        Me.CombinadaEmpleado.Name = "CombinadaEmpleado"
        Me.CombinadaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaEmpleado.Size = New System.Drawing.Size(329, 22)
        Me.CombinadaEmpleado.TabIndex = 0
        '
        'BotonRegistrarHijo
        '
        Me.BotonRegistrarHijo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrarHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrarHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrarHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrarHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrarHijo.Location = New System.Drawing.Point(584, 48)
        Me.BotonRegistrarHijo.Name = "BotonRegistrarHijo"
        Me.BotonRegistrarHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrarHijo.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrarHijo.TabIndex = 8
        Me.BotonRegistrarHijo.Text = "&Modificar hijo"
        '
        'BotonSalir
        '
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(584, 272)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 11
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonEliminar
        '
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(584, 200)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(97, 25)
        Me.BotonEliminar.TabIndex = 10
        Me.BotonEliminar.Text = "&Eliminar"
        '
        'DiseñoHijo
        '
        Me.DiseñoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoHijo.Controls.Add(Me.TablaHijo)
        Me.DiseñoHijo.Controls.Add(Me.Picture1)
        Me.DiseñoHijo.Controls.Add(Me.TextoNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.TextoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaHijoRegistrado)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaFormatoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNacimientoHijo)
        Me.DiseñoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoHijo.Location = New System.Drawing.Point(8, 40)
        Me.DiseñoHijo.Name = "DiseñoHijo"
        Me.DiseñoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoHijo.Size = New System.Drawing.Size(561, 309)
        Me.DiseñoHijo.TabIndex = 1
        Me.DiseñoHijo.TabStop = False
        Me.DiseñoHijo.Text = "Modificar hijos"
        '
        'TablaHijo
        '
        Me.TablaHijo.Location = New System.Drawing.Point(8, 32)
        Me.TablaHijo.Name = "TablaHijo"
        Me.TablaHijo.Size = New System.Drawing.Size(544, 128)
        Me.TablaHijo.TabIndex = 15
        Me.TablaHijo.View = System.Windows.Forms.View.Details
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.DiseñoDocumentoHijo)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 168)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(137, 137)
        Me.Picture1.TabIndex = 14
        Me.Picture1.TabStop = True
        '
        'DiseñoDocumentoHijo
        '
        Me.DiseñoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionDNIHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionCIHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionLCHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.OpcionLEHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaTipoDocumentoHijo)
        Me.DiseñoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumentoHijo.Location = New System.Drawing.Point(0, 0)
        Me.DiseñoDocumentoHijo.Name = "DiseñoDocumentoHijo"
        Me.DiseñoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumentoHijo.Size = New System.Drawing.Size(137, 129)
        Me.DiseñoDocumentoHijo.TabIndex = 15
        Me.DiseñoDocumentoHijo.TabStop = False
        Me.DiseñoDocumentoHijo.Text = "Documento"
        '
        'OpcionDNIHijo
        '
        Me.OpcionDNIHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionDNIHijo.Checked = True
        Me.OpcionDNIHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionDNIHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionDNIHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionDNIHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionDNIHijo.Location = New System.Drawing.Point(8, 40)
        Me.OpcionDNIHijo.Name = "OpcionDNIHijo"
        Me.OpcionDNIHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionDNIHijo.Size = New System.Drawing.Size(57, 17)
        Me.OpcionDNIHijo.TabIndex = 3
        Me.OpcionDNIHijo.TabStop = True
        '
        'OpcionCIHijo
        '
        Me.OpcionCIHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionCIHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionCIHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionCIHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionCIHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionCIHijo.Location = New System.Drawing.Point(8, 56)
        Me.OpcionCIHijo.Name = "OpcionCIHijo"
        Me.OpcionCIHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionCIHijo.Size = New System.Drawing.Size(57, 17)
        Me.OpcionCIHijo.TabIndex = 4
        Me.OpcionCIHijo.TabStop = True
        '
        'OpcionLCHijo
        '
        Me.OpcionLCHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionLCHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionLCHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionLCHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionLCHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionLCHijo.Location = New System.Drawing.Point(80, 40)
        Me.OpcionLCHijo.Name = "OpcionLCHijo"
        Me.OpcionLCHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionLCHijo.Size = New System.Drawing.Size(49, 17)
        Me.OpcionLCHijo.TabIndex = 5
        Me.OpcionLCHijo.TabStop = True
        '
        'OpcionLEHijo
        '
        Me.OpcionLEHijo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionLEHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionLEHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionLEHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionLEHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionLEHijo.Location = New System.Drawing.Point(80, 56)
        Me.OpcionLEHijo.Name = "OpcionLEHijo"
        Me.OpcionLEHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionLEHijo.Size = New System.Drawing.Size(49, 17)
        Me.OpcionLEHijo.TabIndex = 6
        Me.OpcionLEHijo.TabStop = True
        '
        'TextoNumeroHijo
        '
        Me.TextoNumeroHijo.AcceptsReturn = True
        Me.TextoNumeroHijo.AutoSize = False
        Me.TextoNumeroHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNumeroHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumeroHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumeroHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumeroHijo.Location = New System.Drawing.Point(8, 96)
        Me.TextoNumeroHijo.MaxLength = 12
        Me.TextoNumeroHijo.Name = "TextoNumeroHijo"
        Me.TextoNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumeroHijo.Size = New System.Drawing.Size(113, 19)
        Me.TextoNumeroHijo.TabIndex = 7
        Me.TextoNumeroHijo.Text = ""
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
        Me.EtiquetaNumeroHijo.Size = New System.Drawing.Size(68, 16)
        Me.EtiquetaNumeroHijo.TabIndex = 22
        Me.EtiquetaNumeroHijo.Text = "Número (R) :"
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
        Me.EtiquetaTipoDocumentoHijo.TabIndex = 21
        Me.EtiquetaTipoDocumentoHijo.Text = "Tipo :"
        '
        'TextoNombreHijo
        '
        Me.TextoNombreHijo.AcceptsReturn = True
        Me.TextoNombreHijo.AutoSize = False
        Me.TextoNombreHijo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNombreHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreHijo.Location = New System.Drawing.Point(240, 192)
        Me.TextoNombreHijo.MaxLength = 35
        Me.TextoNombreHijo.Name = "TextoNombreHijo"
        Me.TextoNombreHijo.ReadOnly = True
        Me.TextoNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreHijo.Size = New System.Drawing.Size(305, 19)
        Me.TextoNombreHijo.TabIndex = 4
        Me.TextoNombreHijo.Text = ""
        '
        'TextoNacimientoHijo
        '
        Me.TextoNacimientoHijo.AcceptsReturn = True
        Me.TextoNacimientoHijo.AutoSize = False
        Me.TextoNacimientoHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimientoHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimientoHijo.Location = New System.Drawing.Point(248, 240)
        Me.TextoNacimientoHijo.MaxLength = 10
        Me.TextoNacimientoHijo.Name = "TextoNacimientoHijo"
        Me.TextoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimientoHijo.Size = New System.Drawing.Size(89, 19)
        Me.TextoNacimientoHijo.TabIndex = 2
        Me.TextoNacimientoHijo.Text = ""
        '
        'EtiquetaHijoRegistrado
        '
        Me.EtiquetaHijoRegistrado.AutoSize = True
        Me.EtiquetaHijoRegistrado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaHijoRegistrado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaHijoRegistrado.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaHijoRegistrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaHijoRegistrado.Location = New System.Drawing.Point(8, 16)
        Me.EtiquetaHijoRegistrado.Name = "EtiquetaHijoRegistrado"
        Me.EtiquetaHijoRegistrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaHijoRegistrado.Size = New System.Drawing.Size(92, 16)
        Me.EtiquetaHijoRegistrado.TabIndex = 8
        Me.EtiquetaHijoRegistrado.Text = "Hijos registrados :"
        '
        'EtiquetaFormatoNacimientoHijo
        '
        Me.EtiquetaFormatoNacimientoHijo.AutoSize = True
        Me.EtiquetaFormatoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimientoHijo.Location = New System.Drawing.Point(360, 240)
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
        Me.EtiquetaNombreHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreHijo.Location = New System.Drawing.Point(152, 192)
        Me.EtiquetaNombreHijo.Name = "EtiquetaNombreHijo"
        Me.EtiquetaNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreHijo.Size = New System.Drawing.Size(87, 16)
        Me.EtiquetaNombreHijo.TabIndex = 6
        Me.EtiquetaNombreHijo.Text = "Nombre del hijo :"
        '
        'EtiquetaNacimientoHijo
        '
        Me.EtiquetaNacimientoHijo.AutoSize = True
        Me.EtiquetaNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacimientoHijo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacimientoHijo.Location = New System.Drawing.Point(152, 240)
        Me.EtiquetaNacimientoHijo.Name = "EtiquetaNacimientoHijo"
        Me.EtiquetaNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacimientoHijo.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaNacimientoHijo.TabIndex = 5
        Me.EtiquetaNacimientoHijo.Text = "Fecha nacimiento :"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(616, 80)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 14
        Me.Image1.TabStop = False
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(616, 8)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 15
        Me.Image3.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(616, 232)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 16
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
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 16)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(127, 16)
        Me.EtiquetaEmpleado.TabIndex = 11
        Me.EtiquetaEmpleado.Text = "Empleado seleccionado :"
        '
        'Image7
        '
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(616, 160)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 17
        Me.Image7.TabStop = False
        '
        'MHijoS
        '
        Me.AcceptButton = Me.BotonRegistrarHijo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(691, 359)
        Me.Controls.Add(Me.BotonRegistrarHijoNuevo)
        Me.Controls.Add(Me.CombinadaEmpleado)
        Me.Controls.Add(Me.BotonRegistrarHijo)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.DiseñoHijo)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.Image7)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MHijoS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modificar/Elimiar hijo Sueldo"
        Me.DiseñoHijo.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DiseñoDocumentoHijo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TablaHijo As System.Windows.Forms.ListView
#End Region 
End Class
