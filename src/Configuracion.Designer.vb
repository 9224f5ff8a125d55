Partial Class Configuracion
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CheckCambiarPunto As System.Windows.Forms.CheckBox
    Public WithEvents CheckBorrarDatoRegistro As System.Windows.Forms.CheckBox
    Public WithEvents CheckDatosMayuscula As System.Windows.Forms.CheckBox
    Public WithEvents DisenoDato As System.Windows.Forms.GroupBox
    Public WithEvents CheckMaestro As System.Windows.Forms.CheckBox
    Public WithEvents DisenoGeneral As System.Windows.Forms.GroupBox
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents CheckIngresarSueldo As System.Windows.Forms.CheckBox
    Public WithEvents DisenoAdministrar As System.Windows.Forms.GroupBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents CheckRedondeo As System.Windows.Forms.CheckBox
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Configuracion))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DisenoDato = New System.Windows.Forms.GroupBox()
        Me.CheckCambiarPunto = New System.Windows.Forms.CheckBox()
        Me.CheckBorrarDatoRegistro = New System.Windows.Forms.CheckBox()
        Me.CheckDatosMayuscula = New System.Windows.Forms.CheckBox()
        Me.DisenoGeneral = New System.Windows.Forms.GroupBox()
        Me.CheckMaestro = New System.Windows.Forms.CheckBox()
        Me.BotonSalir = New System.Windows.Forms.Button()
        Me.DisenoAdministrar = New System.Windows.Forms.GroupBox()
        Me.CheckRedondeo = New System.Windows.Forms.CheckBox()
        Me.CheckIngresarSueldo = New System.Windows.Forms.CheckBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.DisenoComentario = New System.Windows.Forms.GroupBox()
        Me.EtiquetaComentario = New System.Windows.Forms.Label()
        Me.DisenoDato.SuspendLayout()
        Me.DisenoGeneral.SuspendLayout()
        Me.DisenoAdministrar.SuspendLayout()
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'DisenoDato
        '
        Me.DisenoDato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.DisenoDato.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoDato.Controls.Add(Me.CheckCambiarPunto)
        Me.DisenoDato.Controls.Add(Me.CheckBorrarDatoRegistro)
        Me.DisenoDato.Controls.Add(Me.CheckDatosMayuscula)
        Me.DisenoDato.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoDato.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoDato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoDato.Location = New System.Drawing.Point(8, 168)
        Me.DisenoDato.Name = "DisenoDato"
        Me.DisenoDato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoDato.Size = New System.Drawing.Size(417, 105)
        Me.DisenoDato.TabIndex = 5
        Me.DisenoDato.TabStop = False
        Me.DisenoDato.Text = "Datos"
        '
        'CheckCambiarPunto
        '
        Me.CheckCambiarPunto.BackColor = System.Drawing.SystemColors.Control
        Me.CheckCambiarPunto.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckCambiarPunto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckCambiarPunto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCambiarPunto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckCambiarPunto.Location = New System.Drawing.Point(16, 72)
        Me.CheckCambiarPunto.Name = "CheckCambiarPunto"
        Me.CheckCambiarPunto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckCambiarPunto.Size = New System.Drawing.Size(201, 17)
        Me.CheckCambiarPunto.TabIndex = 8
        Me.CheckCambiarPunto.Text = "Cambiar punto por coma"
        '
        'CheckBorrarDatoRegistro
        '
        Me.CheckBorrarDatoRegistro.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBorrarDatoRegistro.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBorrarDatoRegistro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckBorrarDatoRegistro.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBorrarDatoRegistro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBorrarDatoRegistro.Location = New System.Drawing.Point(16, 48)
        Me.CheckBorrarDatoRegistro.Name = "CheckBorrarDatoRegistro"
        Me.CheckBorrarDatoRegistro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBorrarDatoRegistro.Size = New System.Drawing.Size(369, 17)
        Me.CheckBorrarDatoRegistro.TabIndex = 7
        Me.CheckBorrarDatoRegistro.Text = "Borrar datos registrados en pantalla en ventanas de datos"
        '
        'CheckDatosMayuscula
        '
        Me.CheckDatosMayuscula.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDatosMayuscula.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDatosMayuscula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckDatosMayuscula.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDatosMayuscula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDatosMayuscula.Location = New System.Drawing.Point(16, 24)
        Me.CheckDatosMayuscula.Name = "CheckDatosMayuscula"
        Me.CheckDatosMayuscula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDatosMayuscula.Size = New System.Drawing.Size(265, 17)
        Me.CheckDatosMayuscula.TabIndex = 6
        Me.CheckDatosMayuscula.Text = "Apellidos y nombres en mayúsculas"
        '
        'DisenoGeneral
        '
        Me.DisenoGeneral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoGeneral.Controls.Add(Me.CheckMaestro)
        Me.DisenoGeneral.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoGeneral.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoGeneral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoGeneral.Location = New System.Drawing.Point(8, 96)
        Me.DisenoGeneral.Name = "DisenoGeneral"
        Me.DisenoGeneral.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoGeneral.Size = New System.Drawing.Size(417, 57)
        Me.DisenoGeneral.TabIndex = 3
        Me.DisenoGeneral.TabStop = False
        Me.DisenoGeneral.Text = "General"
        '
        'CheckMaestro
        '
        Me.CheckMaestro.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMaestro.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMaestro.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckMaestro.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMaestro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMaestro.Location = New System.Drawing.Point(16, 24)
        Me.CheckMaestro.Name = "CheckMaestro"
        Me.CheckMaestro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMaestro.Size = New System.Drawing.Size(241, 17)
        Me.CheckMaestro.TabIndex = 4
        Me.CheckMaestro.Text = "Iniciar con Maestro de ventanas"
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
        Me.BotonSalir.Location = New System.Drawing.Point(504, 56)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 2
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'DisenoAdministrar
        '
        Me.DisenoAdministrar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DisenoAdministrar.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoAdministrar.Controls.Add(Me.CheckRedondeo)
        Me.DisenoAdministrar.Controls.Add(Me.CheckIngresarSueldo)
        Me.DisenoAdministrar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoAdministrar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisenoAdministrar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoAdministrar.Location = New System.Drawing.Point(8, 8)
        Me.DisenoAdministrar.Name = "DisenoAdministrar"
        Me.DisenoAdministrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoAdministrar.Size = New System.Drawing.Size(417, 81)
        Me.DisenoAdministrar.TabIndex = 0
        Me.DisenoAdministrar.TabStop = False
        Me.DisenoAdministrar.Text = "Administración"
        '
        'CheckRedondeo
        '
        Me.CheckRedondeo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckRedondeo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckRedondeo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckRedondeo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckRedondeo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckRedondeo.Location = New System.Drawing.Point(16, 48)
        Me.CheckRedondeo.Name = "CheckRedondeo"
        Me.CheckRedondeo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckRedondeo.Size = New System.Drawing.Size(136, 17)
        Me.CheckRedondeo.TabIndex = 2
        Me.CheckRedondeo.Text = "Redondeo automático"
        '
        'CheckIngresarSueldo
        '
        Me.CheckIngresarSueldo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckIngresarSueldo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckIngresarSueldo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckIngresarSueldo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckIngresarSueldo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckIngresarSueldo.Location = New System.Drawing.Point(16, 24)
        Me.CheckIngresarSueldo.Name = "CheckIngresarSueldo"
        Me.CheckIngresarSueldo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckIngresarSueldo.Size = New System.Drawing.Size(321, 17)
        Me.CheckIngresarSueldo.TabIndex = 1
        Me.CheckIngresarSueldo.Text = "Borrar los datos registrados en Generación de sueldos"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(536, 16)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 10
        Me.Image2.TabStop = False
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(440, 120)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(160, 128)
        Me.DisenoComentario.TabIndex = 143
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 16)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(147, 104)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "En esta ventana los datos se registran automáticamente. En el caso de las ventana" & _
            "s de datos, al presionar Enter de cualquier caja de texto se realizará la regist" & _
            "ración principal, y con Esc se cerrará la ventana."
        '
        'Configuracion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(612, 290)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.DisenoDato)
        Me.Controls.Add(Me.DisenoGeneral)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.DisenoAdministrar)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "Configuracion"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Configuración general"
        Me.DisenoDato.ResumeLayout(False)
        Me.DisenoGeneral.ResumeLayout(False)
        Me.DisenoAdministrar.ResumeLayout(False)
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
