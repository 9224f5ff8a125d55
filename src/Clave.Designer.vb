Option Strict Off
Option Explicit On
Partial Class Clave
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub
    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
    Public WithEvents TextoConfirmar As System.Windows.Forms.TextBox
    Public WithEvents TextoClaveActual As System.Windows.Forms.TextBox
    Public WithEvents TextoClaveAnterior As System.Windows.Forms.TextBox
    Public WithEvents BotonCancelar As System.Windows.Forms.Button
    Public WithEvents BotonAceptar As System.Windows.Forms.Button
    Public WithEvents EtiquetaClaveDefecto As System.Windows.Forms.Label
    Public WithEvents EtiquetaConfirmación As System.Windows.Forms.Label
    Public WithEvents EtiquetaClaveActual As System.Windows.Forms.Label
    Public WithEvents EtiquetaClaveAnterior As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Clave))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.TextoConfirmar = New System.Windows.Forms.TextBox
        Me.TextoClaveActual = New System.Windows.Forms.TextBox
        Me.TextoClaveAnterior = New System.Windows.Forms.TextBox
        Me.BotonCancelar = New System.Windows.Forms.Button
        Me.BotonAceptar = New System.Windows.Forms.Button
        Me.EtiquetaClaveDefecto = New System.Windows.Forms.Label
        Me.EtiquetaConfirmación = New System.Windows.Forms.Label
        Me.EtiquetaClaveActual = New System.Windows.Forms.Label
        Me.EtiquetaClaveAnterior = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'TextoConfirmar
        '
        Me.TextoConfirmar.AcceptsReturn = True
        Me.TextoConfirmar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoConfirmar.AutoSize = False
        Me.TextoConfirmar.BackColor = System.Drawing.SystemColors.Window
        Me.TextoConfirmar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoConfirmar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoConfirmar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoConfirmar.Location = New System.Drawing.Point(104, 120)
        Me.TextoConfirmar.MaxLength = 4
        Me.TextoConfirmar.Name = "TextoConfirmar"
        Me.TextoConfirmar.PasswordChar = CChar("#")
        Me.TextoConfirmar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoConfirmar.Size = New System.Drawing.Size(65, 19)
        Me.TextoConfirmar.TabIndex = 2
        Me.TextoConfirmar.Text = ""
        '
        'TextoClaveActual
        '
        Me.TextoClaveActual.AcceptsReturn = True
        Me.TextoClaveActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoClaveActual.AutoSize = False
        Me.TextoClaveActual.BackColor = System.Drawing.SystemColors.Window
        Me.TextoClaveActual.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoClaveActual.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoClaveActual.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoClaveActual.Location = New System.Drawing.Point(104, 80)
        Me.TextoClaveActual.MaxLength = 4
        Me.TextoClaveActual.Name = "TextoClaveActual"
        Me.TextoClaveActual.PasswordChar = CChar("#")
        Me.TextoClaveActual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoClaveActual.Size = New System.Drawing.Size(65, 19)
        Me.TextoClaveActual.TabIndex = 1
        Me.TextoClaveActual.Text = ""
        '
        'TextoClaveAnterior
        '
        Me.TextoClaveAnterior.AcceptsReturn = True
        Me.TextoClaveAnterior.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoClaveAnterior.AutoSize = False
        Me.TextoClaveAnterior.BackColor = System.Drawing.SystemColors.Window
        Me.TextoClaveAnterior.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoClaveAnterior.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoClaveAnterior.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoClaveAnterior.Location = New System.Drawing.Point(104, 32)
        Me.TextoClaveAnterior.MaxLength = 4
        Me.TextoClaveAnterior.Name = "TextoClaveAnterior"
        Me.TextoClaveAnterior.PasswordChar = CChar("#")
        Me.TextoClaveAnterior.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoClaveAnterior.Size = New System.Drawing.Size(65, 19)
        Me.TextoClaveAnterior.TabIndex = 0
        Me.TextoClaveAnterior.Text = ""
        '
        'BotonCancelar
        '
        Me.BotonCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCancelar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonCancelar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCancelar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCancelar.Location = New System.Drawing.Point(192, 120)
        Me.BotonCancelar.Name = "BotonCancelar"
        Me.BotonCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCancelar.Size = New System.Drawing.Size(89, 25)
        Me.BotonCancelar.TabIndex = 4
        Me.BotonCancelar.Text = "&Cancelar"
        '
        'BotonAceptar
        '
        Me.BotonAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonAceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonAceptar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonAceptar.Location = New System.Drawing.Point(192, 48)
        Me.BotonAceptar.Name = "BotonAceptar"
        Me.BotonAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonAceptar.Size = New System.Drawing.Size(89, 25)
        Me.BotonAceptar.TabIndex = 3
        Me.BotonAceptar.Text = "&Aceptar"
        '
        'EtiquetaClaveDefecto
        '
        Me.EtiquetaClaveDefecto.AutoSize = True
        Me.EtiquetaClaveDefecto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaClaveDefecto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaClaveDefecto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaClaveDefecto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaClaveDefecto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaClaveDefecto.Location = New System.Drawing.Point(8, 160)
        Me.EtiquetaClaveDefecto.Name = "EtiquetaClaveDefecto"
        Me.EtiquetaClaveDefecto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaClaveDefecto.Size = New System.Drawing.Size(146, 16)
        Me.EtiquetaClaveDefecto.TabIndex = 8
        Me.EtiquetaClaveDefecto.Text = "Clave predeterminada : 1111"
        '
        'EtiquetaConfirmación
        '
        Me.EtiquetaConfirmación.AutoSize = True
        Me.EtiquetaConfirmación.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConfirmación.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConfirmación.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConfirmación.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConfirmación.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConfirmación.Location = New System.Drawing.Point(8, 120)
        Me.EtiquetaConfirmación.Name = "EtiquetaConfirmación"
        Me.EtiquetaConfirmación.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConfirmación.Size = New System.Drawing.Size(75, 16)
        Me.EtiquetaConfirmación.TabIndex = 7
        Me.EtiquetaConfirmación.Text = "Confirmación :"
        '
        'EtiquetaClaveActual
        '
        Me.EtiquetaClaveActual.AutoSize = True
        Me.EtiquetaClaveActual.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaClaveActual.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaClaveActual.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaClaveActual.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaClaveActual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaClaveActual.Location = New System.Drawing.Point(8, 80)
        Me.EtiquetaClaveActual.Name = "EtiquetaClaveActual"
        Me.EtiquetaClaveActual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaClaveActual.Size = New System.Drawing.Size(71, 16)
        Me.EtiquetaClaveActual.TabIndex = 6
        Me.EtiquetaClaveActual.Text = "Nueva clave :"
        '
        'EtiquetaClaveAnterior
        '
        Me.EtiquetaClaveAnterior.AutoSize = True
        Me.EtiquetaClaveAnterior.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaClaveAnterior.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaClaveAnterior.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaClaveAnterior.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaClaveAnterior.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaClaveAnterior.Location = New System.Drawing.Point(8, 32)
        Me.EtiquetaClaveAnterior.Name = "EtiquetaClaveAnterior"
        Me.EtiquetaClaveAnterior.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaClaveAnterior.Size = New System.Drawing.Size(79, 16)
        Me.EtiquetaClaveAnterior.TabIndex = 5
        Me.EtiquetaClaveAnterior.Text = "Clave anterior :"
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(224, 80)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 10
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(224, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 11
        Me.Image1.TabStop = False
        '
        'Clave
        '
        Me.AcceptButton = Me.BotonAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonCancelar
        Me.ClientSize = New System.Drawing.Size(306, 189)
        Me.Controls.Add(Me.TextoConfirmar)
        Me.Controls.Add(Me.TextoClaveActual)
        Me.Controls.Add(Me.TextoClaveAnterior)
        Me.Controls.Add(Me.BotonCancelar)
        Me.Controls.Add(Me.BotonAceptar)
        Me.Controls.Add(Me.EtiquetaClaveDefecto)
        Me.Controls.Add(Me.EtiquetaConfirmación)
        Me.Controls.Add(Me.EtiquetaClaveActual)
        Me.Controls.Add(Me.EtiquetaClaveAnterior)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "Clave"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Cambiar clave de acceso"
        Me.ResumeLayout(False)

    End Sub
#End Region
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As Clave
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Clave
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Clave()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Clave)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
End Class
