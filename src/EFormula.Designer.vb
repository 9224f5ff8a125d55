Partial Class EFormula
#Region "Código generado por el Diseñador de Windows Forms "
    Inherits System.Windows.Forms.Form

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
	Public WithEvents BotonAceptar As System.Windows.Forms.Button
	Public WithEvents BotonCancelar As System.Windows.Forms.Button
	Public WithEvents TextoExpresionFormula As System.Windows.Forms.TextBox
	Public WithEvents ListaConcepto As System.Windows.Forms.ListBox
	Public WithEvents ListaFuncion As System.Windows.Forms.ListBox
	Public WithEvents EtiquetaConcepto As System.Windows.Forms.Label
	Public WithEvents EtiquetaFuncion As System.Windows.Forms.Label
	Public WithEvents DisenoInsertar As System.Windows.Forms.GroupBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents EtiquetaExpresionValorFormula As System.Windows.Forms.Label
    Friend WithEvents BarraEditor As System.Windows.Forms.StatusBar
    Friend WithEvents Seccion1 As System.Windows.Forms.StatusBarPanel
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EFormula))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonAceptar = New System.Windows.Forms.Button
        Me.BotonCancelar = New System.Windows.Forms.Button
        Me.TextoExpresionFormula = New System.Windows.Forms.TextBox
        Me.DisenoInsertar = New System.Windows.Forms.GroupBox
        Me.ListaConcepto = New System.Windows.Forms.ListBox
        Me.ListaFuncion = New System.Windows.Forms.ListBox
        Me.EtiquetaConcepto = New System.Windows.Forms.Label
        Me.EtiquetaFuncion = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.EtiquetaExpresionValorFormula = New System.Windows.Forms.Label
        Me.BarraEditor = New System.Windows.Forms.StatusBar
        Me.Seccion1 = New System.Windows.Forms.StatusBarPanel
        Me.DisenoInsertar.SuspendLayout()
        CType(Me.Seccion1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BotonAceptar
        '
        Me.BotonAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonAceptar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonAceptar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonAceptar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.BotonAceptar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonAceptar.Location = New System.Drawing.Point(496, 48)
        Me.BotonAceptar.Name = "BotonAceptar"
        Me.BotonAceptar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonAceptar.Size = New System.Drawing.Size(89, 25)
        Me.BotonAceptar.TabIndex = 8
        Me.BotonAceptar.Text = "&Aceptar"
        '
        'BotonCancelar
        '
        Me.BotonCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BotonCancelar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonCancelar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCancelar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.BotonCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCancelar.Location = New System.Drawing.Point(496, 128)
        Me.BotonCancelar.Name = "BotonCancelar"
        Me.BotonCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCancelar.Size = New System.Drawing.Size(89, 25)
        Me.BotonCancelar.TabIndex = 7
        Me.BotonCancelar.Text = "&Cancelar"
        '
        'TextoExpresionFormula
        '
        Me.TextoExpresionFormula.AcceptsReturn = True
        Me.TextoExpresionFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextoExpresionFormula.AutoSize = False
        Me.TextoExpresionFormula.BackColor = System.Drawing.SystemColors.Window
        Me.TextoExpresionFormula.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoExpresionFormula.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.TextoExpresionFormula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoExpresionFormula.Location = New System.Drawing.Point(80, 24)
        Me.TextoExpresionFormula.MaxLength = 200
        Me.TextoExpresionFormula.Name = "TextoExpresionFormula"
        Me.TextoExpresionFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoExpresionFormula.Size = New System.Drawing.Size(385, 19)
        Me.TextoExpresionFormula.TabIndex = 0
        Me.TextoExpresionFormula.Text = ""
        '
        'DisenoInsertar
        '
        Me.DisenoInsertar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DisenoInsertar.BackColor = System.Drawing.SystemColors.Control
        Me.DisenoInsertar.Controls.Add(Me.ListaConcepto)
        Me.DisenoInsertar.Controls.Add(Me.ListaFuncion)
        Me.DisenoInsertar.Controls.Add(Me.EtiquetaConcepto)
        Me.DisenoInsertar.Controls.Add(Me.EtiquetaFuncion)
        Me.DisenoInsertar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoInsertar.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.DisenoInsertar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisenoInsertar.Location = New System.Drawing.Point(8, 56)
        Me.DisenoInsertar.Name = "DisenoInsertar"
        Me.DisenoInsertar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisenoInsertar.Size = New System.Drawing.Size(457, 185)
        Me.DisenoInsertar.TabIndex = 1
        Me.DisenoInsertar.TabStop = False
        Me.DisenoInsertar.Text = "Insertar conceptos como variable y funciones en expresión"
        '
        'ListaConcepto
        '
        Me.ListaConcepto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListaConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.ListaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaConcepto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.ListaConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaConcepto.ItemHeight = 14
        Me.ListaConcepto.Location = New System.Drawing.Point(8, 40)
        Me.ListaConcepto.Name = "ListaConcepto"
        Me.ListaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaConcepto.Size = New System.Drawing.Size(249, 130)
        Me.ListaConcepto.Sorted = True
        Me.ListaConcepto.TabIndex = 3
        '
        'ListaFuncion
        '
        Me.ListaFuncion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListaFuncion.BackColor = System.Drawing.SystemColors.Window
        Me.ListaFuncion.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaFuncion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.ListaFuncion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaFuncion.ItemHeight = 14
        Me.ListaFuncion.Items.AddRange(New Object() {"#MAYOR[   ]", "#MENOR[   ]", "#SI[  ;  ;  ]", "Antigüedad", "FechaActual", "Indemnizacion[   ]", "IndemnizacionSAC[   ]", "IndemnizacionVAC[   ]", "Integracion[   ]", "Preaviso[   ]", "ProporcionalSAC[   ]", "ProporcionalSACIn[   ]", "TotalAdicional", "TotalBruto", "TotalDeduccion", "TotalInvisible", "TotalNeto", "VACOrdinaria[   ]", "VACProporcional[   ]"})
        Me.ListaFuncion.Location = New System.Drawing.Point(288, 40)
        Me.ListaFuncion.Name = "ListaFuncion"
        Me.ListaFuncion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaFuncion.Size = New System.Drawing.Size(145, 130)
        Me.ListaFuncion.Sorted = True
        Me.ListaFuncion.TabIndex = 2
        '
        'EtiquetaConcepto
        '
        Me.EtiquetaConcepto.AutoSize = True
        Me.EtiquetaConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConcepto.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.EtiquetaConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConcepto.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaConcepto.Name = "EtiquetaConcepto"
        Me.EtiquetaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConcepto.Size = New System.Drawing.Size(63, 16)
        Me.EtiquetaConcepto.TabIndex = 5
        Me.EtiquetaConcepto.Text = "Conceptos :"
        '
        'EtiquetaFuncion
        '
        Me.EtiquetaFuncion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiquetaFuncion.AutoSize = True
        Me.EtiquetaFuncion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFuncion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFuncion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFuncion.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.EtiquetaFuncion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFuncion.Location = New System.Drawing.Point(296, 24)
        Me.EtiquetaFuncion.Name = "EtiquetaFuncion"
        Me.EtiquetaFuncion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFuncion.Size = New System.Drawing.Size(61, 16)
        Me.EtiquetaFuncion.TabIndex = 4
        Me.EtiquetaFuncion.Text = "Funciones :"
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(528, 8)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 10
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(528, 88)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 11
        Me.Image2.TabStop = False
        '
        'EtiquetaExpresionValorFormula
        '
        Me.EtiquetaExpresionValorFormula.AutoSize = True
        Me.EtiquetaExpresionValorFormula.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaExpresionValorFormula.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaExpresionValorFormula.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaExpresionValorFormula.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.EtiquetaExpresionValorFormula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaExpresionValorFormula.Location = New System.Drawing.Point(8, 24)
        Me.EtiquetaExpresionValorFormula.Name = "EtiquetaExpresionValorFormula"
        Me.EtiquetaExpresionValorFormula.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaExpresionValorFormula.Size = New System.Drawing.Size(62, 16)
        Me.EtiquetaExpresionValorFormula.TabIndex = 6
        Me.EtiquetaExpresionValorFormula.Text = "Expresión  :"
        '
        'BarraEditor
        '
        Me.BarraEditor.Location = New System.Drawing.Point(0, 259)
        Me.BarraEditor.Name = "BarraEditor"
        Me.BarraEditor.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Seccion1})
        Me.BarraEditor.ShowPanels = True
        Me.BarraEditor.Size = New System.Drawing.Size(604, 16)
        Me.BarraEditor.TabIndex = 12
        '
        'Seccion1
        '
        Me.Seccion1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.Seccion1.Width = 588
        '
        'EFormula
        '
        Me.AcceptButton = Me.BotonAceptar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonCancelar
        Me.ClientSize = New System.Drawing.Size(604, 275)
        Me.Controls.Add(Me.BarraEditor)
        Me.Controls.Add(Me.BotonAceptar)
        Me.Controls.Add(Me.BotonCancelar)
        Me.Controls.Add(Me.TextoExpresionFormula)
        Me.Controls.Add(Me.EtiquetaExpresionValorFormula)
        Me.Controls.Add(Me.DisenoInsertar)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, CType(3, System.Drawing.GraphicsUnit), CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EFormula"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor de fórmulas"
        Me.DisenoInsertar.ResumeLayout(False)
        CType(Me.Seccion1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
