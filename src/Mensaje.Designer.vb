Partial Class Mensaje
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents BotonAceptar As System.Windows.Forms.Button
    Friend WithEvents EtiquetaMensaje As System.Windows.Forms.Label
    Public WithEvents EtiquetaEmail As System.Windows.Forms.Label
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Mensaje))
        Me.BotonAceptar = New System.Windows.Forms.Button
        Me.EtiquetaMensaje = New System.Windows.Forms.Label
        Me.EtiquetaEmail = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'BotonAceptar
        '
        Me.BotonAceptar.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.BotonAceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonAceptar.Location = New System.Drawing.Point(176, 96)
        Me.BotonAceptar.Name = "BotonAceptar"
        Me.BotonAceptar.Size = New System.Drawing.Size(120, 24)
        Me.BotonAceptar.TabIndex = 0
        Me.BotonAceptar.Text = "&Aceptar"
        '
        'EtiquetaMensaje
        '
        Me.EtiquetaMensaje.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)
        Me.EtiquetaMensaje.Location = New System.Drawing.Point(80, 16)
        Me.EtiquetaMensaje.Name = "EtiquetaMensaje"
        Me.EtiquetaMensaje.Size = New System.Drawing.Size(392, 56)
        Me.EtiquetaMensaje.TabIndex = 1
        Me.EtiquetaMensaje.Text = "ATENCION: Han terminado los 30 días de prueba. El programa se iniciará en estado " & _
        "Demo. Para poder seguir usando LanbeRen en estado Profesional debe contactarse " & _
        "a"
        '
        'EtiquetaEmail
        '
        Me.EtiquetaEmail.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.EtiquetaEmail.AutoSize = True
        Me.EtiquetaEmail.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EtiquetaEmail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmail.ForeColor = System.Drawing.Color.Blue
        Me.EtiquetaEmail.Location = New System.Drawing.Point(176, 80)
        Me.EtiquetaEmail.Name = "EtiquetaEmail"
        Me.EtiquetaEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmail.Size = New System.Drawing.Size(121, 16)
        Me.EtiquetaEmail.TabIndex = 11
        Me.EtiquetaEmail.Text = "info@empresa.example"
        Me.EtiquetaEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(8, 16)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(64, 64)
        Me.Image3.TabIndex = 13
        Me.Image3.TabStop = False
        '
        'Mensaje
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 126)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.EtiquetaEmail)
        Me.Controls.Add(Me.EtiquetaMensaje)
        Me.Controls.Add(Me.BotonAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Mensaje"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LanbeRen 2010"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
