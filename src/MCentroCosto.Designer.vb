Partial Class MCentroCosto
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public WithEvents BotonRegistrar As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents DiseñoCentroCosto As System.Windows.Forms.GroupBox
    Public WithEvents TextoCodigo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaCodigo As System.Windows.Forms.Label
    Public WithEvents TextoNombre As System.Windows.Forms.TextBox
    Public WithEvents TextoObservacion As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNombre As System.Windows.Forms.Label
    Public WithEvents EtiquetaObservacion As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents CombinadaSeleccion As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaSeleccion As System.Windows.Forms.Label
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BotonRegistrar = New System.Windows.Forms.Button
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.DiseñoCentroCosto = New System.Windows.Forms.GroupBox
        Me.TextoCodigo = New System.Windows.Forms.TextBox
        Me.EtiquetaCodigo = New System.Windows.Forms.Label
        Me.TextoNombre = New System.Windows.Forms.TextBox
        Me.TextoObservacion = New System.Windows.Forms.TextBox
        Me.EtiquetaNombre = New System.Windows.Forms.Label
        Me.EtiquetaObservacion = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.CombinadaSeleccion = New System.Windows.Forms.ComboBox
        Me.EtiquetaSeleccion = New System.Windows.Forms.Label
        Me.BotonEliminar = New System.Windows.Forms.Button
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.DiseñoCentroCosto.SuspendLayout()
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonRegistrar
        '
        Me.BotonRegistrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonRegistrar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrar.Location = New System.Drawing.Point(384, 48)
        Me.BotonRegistrar.Name = "BotonRegistrar"
        Me.BotonRegistrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrar.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrar.TabIndex = 4
        Me.BotonRegistrar.Text = "&Registrar"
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
        Me.BotonSalir.Location = New System.Drawing.Point(384, 208)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 6
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'DiseñoCentroCosto
        '
        Me.DiseñoCentroCosto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DiseñoCentroCosto.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoCentroCosto.Controls.Add(Me.DisenoComentario)
        Me.DiseñoCentroCosto.Controls.Add(Me.TextoCodigo)
        Me.DiseñoCentroCosto.Controls.Add(Me.EtiquetaCodigo)
        Me.DiseñoCentroCosto.Controls.Add(Me.TextoNombre)
        Me.DiseñoCentroCosto.Controls.Add(Me.TextoObservacion)
        Me.DiseñoCentroCosto.Controls.Add(Me.EtiquetaNombre)
        Me.DiseñoCentroCosto.Controls.Add(Me.EtiquetaObservacion)
        Me.DiseñoCentroCosto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoCentroCosto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoCentroCosto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoCentroCosto.Location = New System.Drawing.Point(9, 48)
        Me.DiseñoCentroCosto.Name = "DiseñoCentroCosto"
        Me.DiseñoCentroCosto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoCentroCosto.Size = New System.Drawing.Size(361, 193)
        Me.DiseñoCentroCosto.TabIndex = 17
        Me.DiseñoCentroCosto.TabStop = False
        Me.DiseñoCentroCosto.Text = "Centro de costos a registrar"
        '
        'TextoCodigo
        '
        Me.TextoCodigo.AcceptsReturn = True
        Me.TextoCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoCodigo.AutoSize = False
        Me.TextoCodigo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoCodigo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoCodigo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoCodigo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoCodigo.Location = New System.Drawing.Point(184, 87)
        Me.TextoCodigo.MaxLength = 10
        Me.TextoCodigo.Name = "TextoCodigo"
        Me.TextoCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoCodigo.Size = New System.Drawing.Size(128, 19)
        Me.TextoCodigo.TabIndex = 2
        Me.TextoCodigo.Text = ""
        '
        'EtiquetaCodigo
        '
        Me.EtiquetaCodigo.AutoSize = True
        Me.EtiquetaCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCodigo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCodigo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCodigo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCodigo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCodigo.Location = New System.Drawing.Point(16, 87)
        Me.EtiquetaCodigo.Name = "EtiquetaCodigo"
        Me.EtiquetaCodigo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCodigo.Size = New System.Drawing.Size(131, 16)
        Me.EtiquetaCodigo.TabIndex = 8
        Me.EtiquetaCodigo.Text = "Código Centro de costos :"
        '
        'TextoNombre
        '
        Me.TextoNombre.AcceptsReturn = True
        Me.TextoNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoNombre.AutoSize = False
        Me.TextoNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombre.Location = New System.Drawing.Point(184, 32)
        Me.TextoNombre.MaxLength = 50
        Me.TextoNombre.Name = "TextoNombre"
        Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombre.Size = New System.Drawing.Size(160, 19)
        Me.TextoNombre.TabIndex = 1
        Me.TextoNombre.Text = ""
        '
        'TextoObservacion
        '
        Me.TextoObservacion.AcceptsReturn = True
        Me.TextoObservacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoObservacion.AutoSize = False
        Me.TextoObservacion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObservacion.Location = New System.Drawing.Point(16, 144)
        Me.TextoObservacion.MaxLength = 100
        Me.TextoObservacion.Name = "TextoObservacion"
        Me.TextoObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObservacion.Size = New System.Drawing.Size(192, 19)
        Me.TextoObservacion.TabIndex = 3
        Me.TextoObservacion.Text = ""
        '
        'EtiquetaNombre
        '
        Me.EtiquetaNombre.AutoSize = True
        Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombre.Location = New System.Drawing.Point(16, 32)
        Me.EtiquetaNombre.Name = "EtiquetaNombre"
        Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombre.Size = New System.Drawing.Size(154, 16)
        Me.EtiquetaNombre.TabIndex = 6
        Me.EtiquetaNombre.Text = "Nombre Centro de costos (R) :"
        '
        'EtiquetaObservacion
        '
        Me.EtiquetaObservacion.AutoSize = True
        Me.EtiquetaObservacion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaObservacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaObservacion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaObservacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaObservacion.Location = New System.Drawing.Point(16, 128)
        Me.EtiquetaObservacion.Name = "EtiquetaObservacion"
        Me.EtiquetaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaObservacion.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaObservacion.TabIndex = 5
        Me.EtiquetaObservacion.Text = "Observaciones :"
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(416, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 18
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(416, 168)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 19
        Me.Image2.TabStop = False
        '
        'CombinadaSeleccion
        '
        Me.CombinadaSeleccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CombinadaSeleccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaSeleccion.Location = New System.Drawing.Point(144, 8)
        Me.CombinadaSeleccion.Name = "CombinadaSeleccion"
        Me.CombinadaSeleccion.Size = New System.Drawing.Size(224, 21)
        Me.CombinadaSeleccion.TabIndex = 0
        '
        'EtiquetaSeleccion
        '
        Me.EtiquetaSeleccion.AutoSize = True
        Me.EtiquetaSeleccion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaSeleccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaSeleccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaSeleccion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaSeleccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaSeleccion.Location = New System.Drawing.Point(16, 12)
        Me.EtiquetaSeleccion.Name = "EtiquetaSeleccion"
        Me.EtiquetaSeleccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaSeleccion.Size = New System.Drawing.Size(111, 16)
        Me.EtiquetaSeleccion.TabIndex = 21
        Me.EtiquetaSeleccion.Text = "Centro a seleccionar :"
        '
        'BotonEliminar
        '
        Me.BotonEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(384, 128)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(97, 25)
        Me.BotonEliminar.TabIndex = 5
        Me.BotonEliminar.Text = "&Eliminar"
        '
        'Image7
        '
        Me.Image7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(416, 88)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 23
        Me.Image7.TabStop = False
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(224, 112)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(128, 72)
        Me.DisenoComentario.TabIndex = 165
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 14)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(115, 50)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la ventana."
        '
        'MCentroCosto
        '
        Me.AcceptButton = Me.BotonRegistrar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(491, 262)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.EtiquetaSeleccion)
        Me.Controls.Add(Me.CombinadaSeleccion)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.DiseñoCentroCosto)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Name = "MCentroCosto"
        Me.Text = "Modificar/Eliminar Centro de costos"
        Me.DiseñoCentroCosto.ResumeLayout(False)
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
