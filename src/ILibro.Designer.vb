Partial Class ILibro
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Friend WithEvents DisenoEncabezado As System.Windows.Forms.GroupBox
    Friend WithEvents DisenoLibro As System.Windows.Forms.GroupBox
    Friend WithEvents BotonCImpresion As System.Windows.Forms.Button
    Public WithEvents BotonLibro As System.Windows.Forms.Button
    Friend WithEvents DisenoNumeracion As System.Windows.Forms.GroupBox
    Friend WithEvents CheckEncabezado As System.Windows.Forms.CheckBox
    Public WithEvents EtiquetaNumeracion As System.Windows.Forms.Label
    Public WithEvents TextoNumeracion As System.Windows.Forms.TextBox
    Friend WithEvents CheckNumeracion As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents BotonEncabezado As System.Windows.Forms.Button
    Public WithEvents EtiquetaHoja As System.Windows.Forms.Label
    Public WithEvents TextoHoja As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNumeracionEncabezado As System.Windows.Forms.Label
    Public WithEvents TextoNumeracionEncabezado As System.Windows.Forms.TextBox
    Friend WithEvents CheckNumeracionEncabezado As System.Windows.Forms.CheckBox
    Public WithEvents Imagen2 As System.Windows.Forms.PictureBox
    Public WithEvents Imagen1 As System.Windows.Forms.PictureBox
    Public WithEvents Imagen3 As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocumentoEncabezado As System.Drawing.Printing.PrintDocument
    Friend WithEvents CheckPrevisualizarLibro As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPrevisualizarEncabezado As System.Windows.Forms.CheckBox
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BotonSalir = New System.Windows.Forms.Button
        Me.Imagen3 = New System.Windows.Forms.PictureBox
        Me.DisenoEncabezado = New System.Windows.Forms.GroupBox
        Me.CheckPrevisualizarEncabezado = New System.Windows.Forms.CheckBox
        Me.EtiquetaHoja = New System.Windows.Forms.Label
        Me.TextoHoja = New System.Windows.Forms.TextBox
        Me.EtiquetaNumeracionEncabezado = New System.Windows.Forms.Label
        Me.TextoNumeracionEncabezado = New System.Windows.Forms.TextBox
        Me.CheckNumeracionEncabezado = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.BotonEncabezado = New System.Windows.Forms.Button
        Me.Imagen1 = New System.Windows.Forms.PictureBox
        Me.DisenoLibro = New System.Windows.Forms.GroupBox
        Me.CheckPrevisualizarLibro = New System.Windows.Forms.CheckBox
        Me.DisenoNumeracion = New System.Windows.Forms.GroupBox
        Me.EtiquetaNumeracion = New System.Windows.Forms.Label
        Me.TextoNumeracion = New System.Windows.Forms.TextBox
        Me.CheckNumeracion = New System.Windows.Forms.CheckBox
        Me.CheckEncabezado = New System.Windows.Forms.CheckBox
        Me.BotonCImpresion = New System.Windows.Forms.Button
        Me.BotonLibro = New System.Windows.Forms.Button
        Me.Imagen2 = New System.Windows.Forms.PictureBox
        Me.PrintDocumento = New System.Drawing.Printing.PrintDocument
        Me.PrintDocumentoEncabezado = New System.Drawing.Printing.PrintDocument
        Me.DisenoEncabezado.SuspendLayout()
        Me.DisenoLibro.SuspendLayout()
        Me.DisenoNumeracion.SuspendLayout()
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
        Me.BotonSalir.Location = New System.Drawing.Point(320, 48)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(89, 25)
        Me.BotonSalir.TabIndex = 10
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'Imagen3
        '
        Me.Imagen3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Imagen3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen3.Location = New System.Drawing.Point(352, 16)
        Me.Imagen3.Name = "Imagen3"
        Me.Imagen3.Size = New System.Drawing.Size(32, 32)
        Me.Imagen3.TabIndex = 55
        Me.Imagen3.TabStop = False
        '
        'DisenoEncabezado
        '
        Me.DisenoEncabezado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DisenoEncabezado.Controls.Add(Me.CheckPrevisualizarEncabezado)
        Me.DisenoEncabezado.Controls.Add(Me.EtiquetaHoja)
        Me.DisenoEncabezado.Controls.Add(Me.TextoHoja)
        Me.DisenoEncabezado.Controls.Add(Me.EtiquetaNumeracionEncabezado)
        Me.DisenoEncabezado.Controls.Add(Me.TextoNumeracionEncabezado)
        Me.DisenoEncabezado.Controls.Add(Me.CheckNumeracionEncabezado)
        Me.DisenoEncabezado.Controls.Add(Me.Button1)
        Me.DisenoEncabezado.Controls.Add(Me.BotonEncabezado)
        Me.DisenoEncabezado.Controls.Add(Me.Imagen1)
        Me.DisenoEncabezado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoEncabezado.Location = New System.Drawing.Point(16, 16)
        Me.DisenoEncabezado.Name = "DisenoEncabezado"
        Me.DisenoEncabezado.Size = New System.Drawing.Size(120, 264)
        Me.DisenoEncabezado.TabIndex = 56
        Me.DisenoEncabezado.TabStop = False
        Me.DisenoEncabezado.Text = "Impresión encabezado"
        '
        'CheckPrevisualizarEncabezado
        '
        Me.CheckPrevisualizarEncabezado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckPrevisualizarEncabezado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizarEncabezado.Location = New System.Drawing.Point(24, 104)
        Me.CheckPrevisualizarEncabezado.Name = "CheckPrevisualizarEncabezado"
        Me.CheckPrevisualizarEncabezado.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizarEncabezado.TabIndex = 162
        Me.CheckPrevisualizarEncabezado.Text = "&Previsualizar"
        '
        'EtiquetaHoja
        '
        Me.EtiquetaHoja.AutoSize = True
        Me.EtiquetaHoja.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaHoja.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaHoja.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaHoja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaHoja.Location = New System.Drawing.Point(16, 200)
        Me.EtiquetaHoja.Name = "EtiquetaHoja"
        Me.EtiquetaHoja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaHoja.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaHoja.TabIndex = 76
        Me.EtiquetaHoja.Text = "Cantidad hojas :"
        '
        'TextoHoja
        '
        Me.TextoHoja.AcceptsReturn = True
        Me.TextoHoja.AutoSize = False
        Me.TextoHoja.BackColor = System.Drawing.SystemColors.Window
        Me.TextoHoja.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoHoja.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoHoja.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoHoja.Location = New System.Drawing.Point(16, 216)
        Me.TextoHoja.MaxLength = 5
        Me.TextoHoja.Name = "TextoHoja"
        Me.TextoHoja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoHoja.Size = New System.Drawing.Size(88, 19)
        Me.TextoHoja.TabIndex = 4
        Me.TextoHoja.Text = "1"
        Me.TextoHoja.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EtiquetaNumeracionEncabezado
        '
        Me.EtiquetaNumeracionEncabezado.AutoSize = True
        Me.EtiquetaNumeracionEncabezado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumeracionEncabezado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumeracionEncabezado.Enabled = False
        Me.EtiquetaNumeracionEncabezado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumeracionEncabezado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumeracionEncabezado.Location = New System.Drawing.Point(16, 168)
        Me.EtiquetaNumeracionEncabezado.Name = "EtiquetaNumeracionEncabezado"
        Me.EtiquetaNumeracionEncabezado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumeracionEncabezado.Size = New System.Drawing.Size(46, 16)
        Me.EtiquetaNumeracionEncabezado.TabIndex = 74
        Me.EtiquetaNumeracionEncabezado.Text = "A partir :"
        '
        'TextoNumeracionEncabezado
        '
        Me.TextoNumeracionEncabezado.AcceptsReturn = True
        Me.TextoNumeracionEncabezado.AutoSize = False
        Me.TextoNumeracionEncabezado.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNumeracionEncabezado.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumeracionEncabezado.Enabled = False
        Me.TextoNumeracionEncabezado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumeracionEncabezado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumeracionEncabezado.Location = New System.Drawing.Point(64, 168)
        Me.TextoNumeracionEncabezado.MaxLength = 5
        Me.TextoNumeracionEncabezado.Name = "TextoNumeracionEncabezado"
        Me.TextoNumeracionEncabezado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumeracionEncabezado.Size = New System.Drawing.Size(41, 19)
        Me.TextoNumeracionEncabezado.TabIndex = 3
        Me.TextoNumeracionEncabezado.Text = "1"
        Me.TextoNumeracionEncabezado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckNumeracionEncabezado
        '
        Me.CheckNumeracionEncabezado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckNumeracionEncabezado.Location = New System.Drawing.Point(8, 144)
        Me.CheckNumeracionEncabezado.Name = "CheckNumeracionEncabezado"
        Me.CheckNumeracionEncabezado.Size = New System.Drawing.Size(104, 16)
        Me.CheckNumeracionEncabezado.TabIndex = 2
        Me.CheckNumeracionEncabezado.Text = "Con numeración"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button1.Location = New System.Drawing.Point(16, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 16)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Config. Imp."
        '
        'BotonEncabezado
        '
        Me.BotonEncabezado.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEncabezado.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEncabezado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEncabezado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEncabezado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEncabezado.Location = New System.Drawing.Point(16, 72)
        Me.BotonEncabezado.Name = "BotonEncabezado"
        Me.BotonEncabezado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEncabezado.Size = New System.Drawing.Size(89, 32)
        Me.BotonEncabezado.TabIndex = 1
        Me.BotonEncabezado.Text = "Imprimir &Encabezado"
        '
        'Imagen1
        '
        Me.Imagen1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen1.Location = New System.Drawing.Point(48, 24)
        Me.Imagen1.Name = "Imagen1"
        Me.Imagen1.Size = New System.Drawing.Size(32, 32)
        Me.Imagen1.TabIndex = 65
        Me.Imagen1.TabStop = False
        '
        'DisenoLibro
        '
        Me.DisenoLibro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoLibro.Controls.Add(Me.CheckPrevisualizarLibro)
        Me.DisenoLibro.Controls.Add(Me.DisenoNumeracion)
        Me.DisenoLibro.Controls.Add(Me.BotonCImpresion)
        Me.DisenoLibro.Controls.Add(Me.BotonLibro)
        Me.DisenoLibro.Controls.Add(Me.Imagen2)
        Me.DisenoLibro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoLibro.Location = New System.Drawing.Point(152, 16)
        Me.DisenoLibro.Name = "DisenoLibro"
        Me.DisenoLibro.Size = New System.Drawing.Size(160, 264)
        Me.DisenoLibro.TabIndex = 57
        Me.DisenoLibro.TabStop = False
        Me.DisenoLibro.Text = "Impresión Libro de sueldos"
        '
        'CheckPrevisualizarLibro
        '
        Me.CheckPrevisualizarLibro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckPrevisualizarLibro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckPrevisualizarLibro.Location = New System.Drawing.Point(48, 104)
        Me.CheckPrevisualizarLibro.Name = "CheckPrevisualizarLibro"
        Me.CheckPrevisualizarLibro.Size = New System.Drawing.Size(88, 16)
        Me.CheckPrevisualizarLibro.TabIndex = 162
        Me.CheckPrevisualizarLibro.Text = "&Previsualizar"
        '
        'DisenoNumeracion
        '
        Me.DisenoNumeracion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoNumeracion.Controls.Add(Me.EtiquetaNumeracion)
        Me.DisenoNumeracion.Controls.Add(Me.TextoNumeracion)
        Me.DisenoNumeracion.Controls.Add(Me.CheckNumeracion)
        Me.DisenoNumeracion.Controls.Add(Me.CheckEncabezado)
        Me.DisenoNumeracion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoNumeracion.Location = New System.Drawing.Point(16, 144)
        Me.DisenoNumeracion.Name = "DisenoNumeracion"
        Me.DisenoNumeracion.Size = New System.Drawing.Size(128, 88)
        Me.DisenoNumeracion.TabIndex = 68
        Me.DisenoNumeracion.TabStop = False
        '
        'EtiquetaNumeracion
        '
        Me.EtiquetaNumeracion.AutoSize = True
        Me.EtiquetaNumeracion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumeracion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumeracion.Enabled = False
        Me.EtiquetaNumeracion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumeracion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumeracion.Location = New System.Drawing.Point(16, 48)
        Me.EtiquetaNumeracion.Name = "EtiquetaNumeracion"
        Me.EtiquetaNumeracion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumeracion.Size = New System.Drawing.Size(46, 16)
        Me.EtiquetaNumeracion.TabIndex = 71
        Me.EtiquetaNumeracion.Text = "A partir :"
        '
        'TextoNumeracion
        '
        Me.TextoNumeracion.AcceptsReturn = True
        Me.TextoNumeracion.AutoSize = False
        Me.TextoNumeracion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNumeracion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumeracion.Enabled = False
        Me.TextoNumeracion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumeracion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumeracion.Location = New System.Drawing.Point(64, 48)
        Me.TextoNumeracion.MaxLength = 5
        Me.TextoNumeracion.Name = "TextoNumeracion"
        Me.TextoNumeracion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumeracion.Size = New System.Drawing.Size(41, 19)
        Me.TextoNumeracion.TabIndex = 9
        Me.TextoNumeracion.Text = "1"
        Me.TextoNumeracion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckNumeracion
        '
        Me.CheckNumeracion.Enabled = False
        Me.CheckNumeracion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckNumeracion.Location = New System.Drawing.Point(16, 24)
        Me.CheckNumeracion.Name = "CheckNumeracion"
        Me.CheckNumeracion.Size = New System.Drawing.Size(104, 16)
        Me.CheckNumeracion.TabIndex = 8
        Me.CheckNumeracion.Text = "Con numeración"
        '
        'CheckEncabezado
        '
        Me.CheckEncabezado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckEncabezado.Location = New System.Drawing.Point(8, 0)
        Me.CheckEncabezado.Name = "CheckEncabezado"
        Me.CheckEncabezado.Size = New System.Drawing.Size(104, 16)
        Me.CheckEncabezado.TabIndex = 7
        Me.CheckEncabezado.Text = "Con encabezado"
        '
        'BotonCImpresion
        '
        Me.BotonCImpresion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCImpresion.Location = New System.Drawing.Point(32, 56)
        Me.BotonCImpresion.Name = "BotonCImpresion"
        Me.BotonCImpresion.Size = New System.Drawing.Size(89, 16)
        Me.BotonCImpresion.TabIndex = 5
        Me.BotonCImpresion.Text = "Config. Imp."
        '
        'BotonLibro
        '
        Me.BotonLibro.BackColor = System.Drawing.SystemColors.Control
        Me.BotonLibro.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonLibro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonLibro.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonLibro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonLibro.Location = New System.Drawing.Point(32, 72)
        Me.BotonLibro.Name = "BotonLibro"
        Me.BotonLibro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonLibro.Size = New System.Drawing.Size(89, 32)
        Me.BotonLibro.TabIndex = 6
        Me.BotonLibro.Text = "Imprimir &Libro de sueldos"
        '
        'Imagen2
        '
        Me.Imagen2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Imagen2.Location = New System.Drawing.Point(64, 24)
        Me.Imagen2.Name = "Imagen2"
        Me.Imagen2.Size = New System.Drawing.Size(32, 32)
        Me.Imagen2.TabIndex = 62
        Me.Imagen2.TabStop = False
        '
        'ILibro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(424, 294)
        Me.Controls.Add(Me.DisenoLibro)
        Me.Controls.Add(Me.DisenoEncabezado)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.Imagen3)
        Me.MaximizeBox = False
        Me.Name = "ILibro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impresión Libro de sueldos"
        Me.DisenoEncabezado.ResumeLayout(False)
        Me.DisenoLibro.ResumeLayout(False)
        Me.DisenoNumeracion.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
