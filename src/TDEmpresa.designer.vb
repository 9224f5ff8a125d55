<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TDEmpresa
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents EtiquetaEmpleadorOrigen As System.Windows.Forms.Label
    Public WithEvents CombinadaEmpleadorOrigen As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaEmpleadorDestino As System.Windows.Forms.Label
    Public WithEvents CombinadaEmpleadorDestino As System.Windows.Forms.ComboBox
    Public WithEvents EtiquetaTabla As System.Windows.Forms.Label
    Friend WithEvents ListaTabla As System.Windows.Forms.ListBox

    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    Public WithEvents Imagen2 As System.Windows.Forms.PictureBox
    Public WithEvents Imagen1 As System.Windows.Forms.PictureBox
    Public WithEvents BotonTransferir As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EtiquetaEmpleadorOrigen = New System.Windows.Forms.Label
        Me.CombinadaEmpleadorOrigen = New System.Windows.Forms.ComboBox
        Me.EtiquetaEmpleadorDestino = New System.Windows.Forms.Label
        Me.CombinadaEmpleadorDestino = New System.Windows.Forms.ComboBox
        Me.ListaTabla = New System.Windows.Forms.ListBox
        Me.EtiquetaTabla = New System.Windows.Forms.Label
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.Imagen2 = New System.Windows.Forms.PictureBox
        Me.BotonTransferir = New System.Windows.Forms.Button
        Me.Imagen1 = New System.Windows.Forms.PictureBox
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'EtiquetaEmpleadorOrigen
        '
        Me.EtiquetaEmpleadorOrigen.AutoSize = True
        Me.EtiquetaEmpleadorOrigen.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleadorOrigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleadorOrigen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleadorOrigen.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleadorOrigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleadorOrigen.Location = New System.Drawing.Point(24, 16)
        Me.EtiquetaEmpleadorOrigen.Name = "EtiquetaEmpleadorOrigen"
        Me.EtiquetaEmpleadorOrigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleadorOrigen.Size = New System.Drawing.Size(88, 16)
        Me.EtiquetaEmpleadorOrigen.TabIndex = 29
        Me.EtiquetaEmpleadorOrigen.Text = "Empresa origen :"
        '
        'CombinadaEmpleadorOrigen
        '
        Me.CombinadaEmpleadorOrigen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CombinadaEmpleadorOrigen.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleadorOrigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleadorOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleadorOrigen.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleadorOrigen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleadorOrigen.Location = New System.Drawing.Point(16, 32)
        Me.CombinadaEmpleadorOrigen.Name = "CombinadaEmpleadorOrigen"
        Me.CombinadaEmpleadorOrigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaEmpleadorOrigen.Size = New System.Drawing.Size(272, 22)
        Me.CombinadaEmpleadorOrigen.Sorted = True
        Me.CombinadaEmpleadorOrigen.TabIndex = 0
        '
        'EtiquetaEmpleadorDestino
        '
        Me.EtiquetaEmpleadorDestino.AutoSize = True
        Me.EtiquetaEmpleadorDestino.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleadorDestino.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleadorDestino.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleadorDestino.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleadorDestino.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleadorDestino.Location = New System.Drawing.Point(24, 64)
        Me.EtiquetaEmpleadorDestino.Name = "EtiquetaEmpleadorDestino"
        Me.EtiquetaEmpleadorDestino.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleadorDestino.Size = New System.Drawing.Size(93, 16)
        Me.EtiquetaEmpleadorDestino.TabIndex = 31
        Me.EtiquetaEmpleadorDestino.Text = "Empresa destino :"
        '
        'CombinadaEmpleadorDestino
        '
        Me.CombinadaEmpleadorDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CombinadaEmpleadorDestino.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleadorDestino.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleadorDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleadorDestino.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleadorDestino.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleadorDestino.Location = New System.Drawing.Point(16, 80)
        Me.CombinadaEmpleadorDestino.Name = "CombinadaEmpleadorDestino"
        Me.CombinadaEmpleadorDestino.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaEmpleadorDestino.Size = New System.Drawing.Size(272, 22)
        Me.CombinadaEmpleadorDestino.Sorted = True
        Me.CombinadaEmpleadorDestino.TabIndex = 1
        '
        'ListaTabla
        '
        Me.ListaTabla.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListaTabla.HorizontalScrollbar = True
        Me.ListaTabla.Items.AddRange(New Object() {"Campos variables SIJP", "Categorías", "Conceptos", "Empleados"})
        Me.ListaTabla.Location = New System.Drawing.Point(16, 128)
        Me.ListaTabla.Name = "ListaTabla"
        Me.ListaTabla.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListaTabla.Size = New System.Drawing.Size(272, 160)
        Me.ListaTabla.Sorted = True
        Me.ListaTabla.TabIndex = 2
        '
        'EtiquetaTabla
        '
        Me.EtiquetaTabla.AutoSize = True
        Me.EtiquetaTabla.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTabla.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTabla.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTabla.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTabla.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTabla.Location = New System.Drawing.Point(24, 112)
        Me.EtiquetaTabla.Name = "EtiquetaTabla"
        Me.EtiquetaTabla.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTabla.Size = New System.Drawing.Size(172, 16)
        Me.EtiquetaTabla.TabIndex = 33
        Me.EtiquetaTabla.Text = "Tipo de datos completos a copiar :"
        '
        'BotonSalir
        '
        Me.BotonSalir.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(304, 128)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(96, 25)
        Me.BotonSalir.TabIndex = 4
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'Imagen2
        '
        Me.Imagen2.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Imagen2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen2.Location = New System.Drawing.Point(336, 96)
        Me.Imagen2.Name = "Imagen2"
        Me.Imagen2.Size = New System.Drawing.Size(32, 32)
        Me.Imagen2.TabIndex = 57
        Me.Imagen2.TabStop = False
        '
        'BotonTransferir
        '
        Me.BotonTransferir.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BotonTransferir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonTransferir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonTransferir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonTransferir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonTransferir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonTransferir.Location = New System.Drawing.Point(304, 48)
        Me.BotonTransferir.Name = "BotonTransferir"
        Me.BotonTransferir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonTransferir.Size = New System.Drawing.Size(96, 32)
        Me.BotonTransferir.TabIndex = 3
        Me.BotonTransferir.Text = "&Transferir datos"
        '
        'Imagen1
        '
        Me.Imagen1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Imagen1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen1.Location = New System.Drawing.Point(336, 8)
        Me.Imagen1.Name = "Imagen1"
        Me.Imagen1.Size = New System.Drawing.Size(32, 32)
        Me.Imagen1.TabIndex = 59
        Me.Imagen1.TabStop = False
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(304, 168)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(96, 104)
        Me.DisenoComentario.TabIndex = 60
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(8, 16)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(80, 80)
        Me.EtiquetaComentario.TabIndex = 0
        Me.EtiquetaComentario.Text = "Se copiarán los datos de la empresa origen en la empresa destino."
        '
        'TDEmpresa
        '
        Me.AcceptButton = Me.BotonTransferir
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(416, 302)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.BotonTransferir)
        Me.Controls.Add(Me.Imagen1)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Imagen2)
        Me.Controls.Add(Me.EtiquetaTabla)
        Me.Controls.Add(Me.EtiquetaEmpleadorDestino)
        Me.Controls.Add(Me.EtiquetaEmpleadorOrigen)
        Me.Controls.Add(Me.ListaTabla)
        Me.Controls.Add(Me.CombinadaEmpleadorDestino)
        Me.Controls.Add(Me.CombinadaEmpleadorOrigen)
        Me.Name = "TDEmpresa"
        Me.Text = "Transferir datos entre empresas"
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
