Option Strict Off
Option Explicit On
Partial Friend Class IAConcepto
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    Public WithEvents BotonAceptar As System.Windows.Forms.Button
    Public WithEvents BotonCancelar As System.Windows.Forms.Button
    Public WithEvents _BotonFormula_0 As System.Windows.Forms.Button
    Public WithEvents _BotonFormula_1 As System.Windows.Forms.Button
    Public WithEvents TextoMulti As System.Windows.Forms.TextBox
    Public WithEvents TextoValor As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaMultiplicador As System.Windows.Forms.Label
    Public WithEvents EtiquetaConceptoDisponible As System.Windows.Forms.Label
    Public WithEvents EtiquetaValor As System.Windows.Forms.Label
    Public WithEvents BotonFormula As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents TablaConceptoDisponible As System.Windows.Forms.ListView
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(IAConcepto))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonAceptar = New System.Windows.Forms.Button
        Me.BotonCancelar = New System.Windows.Forms.Button
        Me._BotonFormula_0 = New System.Windows.Forms.Button
        Me._BotonFormula_1 = New System.Windows.Forms.Button
        Me.TextoMulti = New System.Windows.Forms.TextBox
        Me.TextoValor = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.EtiquetaMultiplicador = New System.Windows.Forms.Label
        Me.EtiquetaConceptoDisponible = New System.Windows.Forms.Label
        Me.EtiquetaValor = New System.Windows.Forms.Label
        Me.BotonFormula = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.TablaConceptoDisponible = New System.Windows.Forms.ListView
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BotonAceptar
        '
        Me.BotonAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonAceptar.Enabled = False
        Me.BotonAceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonAceptar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonAceptar.Location = New System.Drawing.Point(512, 48)
        Me.BotonAceptar.Name = "BotonAceptar"
        Me.BotonAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonAceptar.Size = New System.Drawing.Size(97, 25)
        Me.BotonAceptar.TabIndex = 5
        Me.BotonAceptar.Text = "&Aceptar"
        '
        'BotonCancelar
        '
        Me.BotonCancelar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonCancelar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCancelar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCancelar.Location = New System.Drawing.Point(512, 128)
        Me.BotonCancelar.Name = "BotonCancelar"
        Me.BotonCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCancelar.Size = New System.Drawing.Size(97, 25)
        Me.BotonCancelar.TabIndex = 6
        Me.BotonCancelar.Text = "&Cancelar"
        '
        '_BotonFormula_0
        '
        Me._BotonFormula_0.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_0.Enabled = False
        Me._BotonFormula_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_0, CType(0, Short))
        Me._BotonFormula_0.Location = New System.Drawing.Point(480, 232)
        Me._BotonFormula_0.Name = "_BotonFormula_0"
        Me._BotonFormula_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_0.Size = New System.Drawing.Size(129, 25)
        Me._BotonFormula_0.TabIndex = 2
        Me._BotonFormula_0.Text = "Editar Fórmula &Multi."
        '
        '_BotonFormula_1
        '
        Me._BotonFormula_1.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_1, CType(1, Short))
        Me._BotonFormula_1.Location = New System.Drawing.Point(480, 304)
        Me._BotonFormula_1.Name = "_BotonFormula_1"
        Me._BotonFormula_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_1.Size = New System.Drawing.Size(129, 25)
        Me._BotonFormula_1.TabIndex = 4
        Me._BotonFormula_1.Text = "Editar fórmula &Valor"
        '
        'TextoMulti
        '
        Me.TextoMulti.AcceptsReturn = True
        Me.TextoMulti.AutoSize = False
        Me.TextoMulti.BackColor = System.Drawing.SystemColors.Window
        Me.TextoMulti.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoMulti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoMulti.Location = New System.Drawing.Point(16, 240)
        Me.TextoMulti.MaxLength = 200
        Me.TextoMulti.Name = "TextoMulti"
        Me.TextoMulti.ReadOnly = True
        Me.TextoMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoMulti.Size = New System.Drawing.Size(457, 19)
        Me.TextoMulti.TabIndex = 1
        Me.TextoMulti.Text = ""
        '
        'TextoValor
        '
        Me.TextoValor.AcceptsReturn = True
        Me.TextoValor.AutoSize = False
        Me.TextoValor.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValor.Location = New System.Drawing.Point(16, 312)
        Me.TextoValor.MaxLength = 200
        Me.TextoValor.Name = "TextoValor"
        Me.TextoValor.ReadOnly = True
        Me.TextoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValor.Size = New System.Drawing.Size(457, 19)
        Me.TextoValor.TabIndex = 3
        Me.TextoValor.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 344)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(409, 57)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Atención : Aquí solo se podrá modificar la sintaxis de la ecuación. El resultado " & _
        "de la fórmula se puede calcular presionando el botón Recalcular de la ventana Co" & _
        "nsulta/Impresión de sueldos. A partir de la versión 3.00 el software realiza un " & _
        "calculo automático del empleado, al aceptar el concepto a adicionar."
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(544, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 11
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(544, 88)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 12
        Me.Image2.TabStop = False
        '
        'EtiquetaMultiplicador
        '
        Me.EtiquetaMultiplicador.AutoSize = True
        Me.EtiquetaMultiplicador.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaMultiplicador.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaMultiplicador.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaMultiplicador.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaMultiplicador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaMultiplicador.Location = New System.Drawing.Point(16, 224)
        Me.EtiquetaMultiplicador.Name = "EtiquetaMultiplicador"
        Me.EtiquetaMultiplicador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaMultiplicador.Size = New System.Drawing.Size(122, 16)
        Me.EtiquetaMultiplicador.TabIndex = 9
        Me.EtiquetaMultiplicador.Text = "Multiplicador a agregar :"
        '
        'EtiquetaConceptoDisponible
        '
        Me.EtiquetaConceptoDisponible.AutoSize = True
        Me.EtiquetaConceptoDisponible.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConceptoDisponible.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConceptoDisponible.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConceptoDisponible.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConceptoDisponible.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConceptoDisponible.Location = New System.Drawing.Point(16, 8)
        Me.EtiquetaConceptoDisponible.Name = "EtiquetaConceptoDisponible"
        Me.EtiquetaConceptoDisponible.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConceptoDisponible.Size = New System.Drawing.Size(113, 16)
        Me.EtiquetaConceptoDisponible.TabIndex = 8
        Me.EtiquetaConceptoDisponible.Text = "Conceptos a agregar :"
        '
        'EtiquetaValor
        '
        Me.EtiquetaValor.AutoSize = True
        Me.EtiquetaValor.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValor.Location = New System.Drawing.Point(16, 296)
        Me.EtiquetaValor.Name = "EtiquetaValor"
        Me.EtiquetaValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValor.Size = New System.Drawing.Size(101, 16)
        Me.EtiquetaValor.TabIndex = 7
        Me.EtiquetaValor.Text = "Valor a agregar en :"
        '
        'TablaConceptoDisponible
        '
        Me.TablaConceptoDisponible.Location = New System.Drawing.Point(16, 24)
        Me.TablaConceptoDisponible.MultiSelect = False
        Me.TablaConceptoDisponible.Name = "TablaConceptoDisponible"
        Me.TablaConceptoDisponible.Size = New System.Drawing.Size(456, 192)
        Me.TablaConceptoDisponible.TabIndex = 13
        Me.TablaConceptoDisponible.View = System.Windows.Forms.View.Details
        '
        'IAConcepto
        '
        Me.AcceptButton = Me.BotonAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonCancelar
        Me.ClientSize = New System.Drawing.Size(626, 421)
        Me.Controls.Add(Me.TablaConceptoDisponible)
        Me.Controls.Add(Me.BotonAceptar)
        Me.Controls.Add(Me.BotonCancelar)
        Me.Controls.Add(Me._BotonFormula_0)
        Me.Controls.Add(Me._BotonFormula_1)
        Me.Controls.Add(Me.TextoMulti)
        Me.Controls.Add(Me.TextoValor)
        Me.Controls.Add(Me.EtiquetaMultiplicador)
        Me.Controls.Add(Me.EtiquetaConceptoDisponible)
        Me.Controls.Add(Me.EtiquetaValor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IAConcepto"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adicionar concepto"
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
