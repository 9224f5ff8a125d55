<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ECertificado
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckPrevisualizar As System.Windows.Forms.CheckBox
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
    Public WithEvents BotonListado As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListaEmpleado As System.Windows.Forms.ListBox
    Friend WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Friend WithEvents EtiquetaSueldo As System.Windows.Forms.Label
    Friend WithEvents ListaSueldo As System.Windows.Forms.ListBox
    Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckPrevisualizar = New System.Windows.Forms.CheckBox
        Me.BotonCImpresion = New System.Windows.Forms.Button
        Me.BotonListado = New System.Windows.Forms.Button
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.ListaEmpleado = New System.Windows.Forms.ListBox
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label
        Me.EtiquetaSueldo = New System.Windows.Forms.Label
        Me.ListaSueldo = New System.Windows.Forms.ListBox
        Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
        Me.DisenoComentario = New System.Windows.Forms.GroupBox
        Me.EtiquetaComentario = New System.Windows.Forms.Label
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckPrevisualizar
        '
        Me.CheckPrevisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckPrevisualizar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizar.Location = New System.Drawing.Point(424, 88)
        Me.CheckPrevisualizar.Name = "CheckPrevisualizar"
        Me.CheckPrevisualizar.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizar.TabIndex = 4
        Me.CheckPrevisualizar.Text = "&Previsualizar"
        '
        'BotonCImpresion
        '
        Me.BotonCImpresion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCImpresion.Location = New System.Drawing.Point(416, 48)
        Me.BotonCImpresion.Name = "BotonCImpresion"
        Me.BotonCImpresion.Size = New System.Drawing.Size(96, 16)
        Me.BotonCImpresion.TabIndex = 2
        Me.BotonCImpresion.Text = "Config. Imp."
        '
        'BotonListado
        '
        Me.BotonListado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonListado.BackColor = System.Drawing.SystemColors.Control
        Me.BotonListado.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonListado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonListado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonListado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonListado.Location = New System.Drawing.Point(416, 64)
        Me.BotonListado.Name = "BotonListado"
        Me.BotonListado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonListado.Size = New System.Drawing.Size(97, 25)
        Me.BotonListado.TabIndex = 3
        Me.BotonListado.Text = "&Imprimir"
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
        Me.BotonSalir.Location = New System.Drawing.Point(416, 160)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 5
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(448, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 164
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(448, 120)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 165
        Me.Image2.TabStop = False
        '
        'ListaEmpleado
        '
        Me.ListaEmpleado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListaEmpleado.HorizontalScrollbar = True
        Me.ListaEmpleado.Location = New System.Drawing.Point(16, 32)
        Me.ListaEmpleado.Name = "ListaEmpleado"
        Me.ListaEmpleado.Size = New System.Drawing.Size(184, 147)
        Me.ListaEmpleado.TabIndex = 0
        '
        'EtiquetaEmpleado
        '
        Me.EtiquetaEmpleado.AutoSize = True
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(24, 16)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(122, 16)
        Me.EtiquetaEmpleado.TabIndex = 169
        Me.EtiquetaEmpleado.Text = "Seleccionar empleado :"
        '
        'EtiquetaSueldo
        '
        Me.EtiquetaSueldo.AutoSize = True
        Me.EtiquetaSueldo.Location = New System.Drawing.Point(224, 16)
        Me.EtiquetaSueldo.Name = "EtiquetaSueldo"
        Me.EtiquetaSueldo.Size = New System.Drawing.Size(160, 16)
        Me.EtiquetaSueldo.TabIndex = 171
        Me.EtiquetaSueldo.Text = "Seleccionar última liquidación :"
        '
        'ListaSueldo
        '
        Me.ListaSueldo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaSueldo.HorizontalScrollbar = True
        Me.ListaSueldo.Location = New System.Drawing.Point(216, 32)
        Me.ListaSueldo.Name = "ListaSueldo"
        Me.ListaSueldo.Size = New System.Drawing.Size(184, 147)
        Me.ListaSueldo.TabIndex = 1
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(16, 200)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(496, 56)
        Me.DisenoComentario.TabIndex = 172
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 16)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(483, 32)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "Al hacer doble click sobre la liquidación seleccionada se abrirá la ventana ""Consulta/Impresión de sueldos"" con sus datos."
        '
        'ECertificado
        '
        Me.AcceptButton = Me.BotonListado
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(528, 270)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.EtiquetaSueldo)
        Me.Controls.Add(Me.ListaSueldo)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.ListaEmpleado)
        Me.Controls.Add(Me.CheckPrevisualizar)
        Me.Controls.Add(Me.BotonCImpresion)
        Me.Controls.Add(Me.BotonListado)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Name = "ECertificado"
        Me.Text = "Emitir Certificado de trabajo"
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
