Option Strict Off
Option Explicit On
Partial Class MEmpleado
	Inherits System.Windows.Forms.Form
	
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MEmpleado))
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer. 
        'Do not modify it using the code editor.
        Me.CheckDesactivado.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDesactivado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDesactivado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckDesactivado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDesactivado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDesactivado.Location = New System.Drawing.Point(184, 400)
        Me.CheckDesactivado.Name = "CheckDesactivado"
        Me.CheckDesactivado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDesactivado.Size = New System.Drawing.Size(88, 17)
        Me.CheckDesactivado.TabIndex = 75
        Me.CheckDesactivado.Text = "Desactivado"
        Me.CheckAlternativo.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAlternativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAlternativo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CheckAlternativo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAlternativo.Location = New System.Drawing.Point(16, 400)
        Me.CheckAlternativo.Name = "CheckAlternativo"
        Me.CheckAlternativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAlternativo.Size = New System.Drawing.Size(80, 17)
        Me.CheckAlternativo.TabIndex = 74
        Me.CheckAlternativo.Text = "Alternativo"
        Me.TextoOrdenConcepto.AcceptsReturn = True
        Me.TextoOrdenConcepto.AutoSize = False
        Me.TextoOrdenConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.TextoOrdenConcepto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoOrdenConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoOrdenConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoOrdenConcepto.Location = New System.Drawing.Point(64, 256)
        Me.TextoOrdenConcepto.MaxLength = 0
        Me.TextoOrdenConcepto.Name = "TextoOrdenConcepto"
        Me.TextoOrdenConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoOrdenConcepto.Size = New System.Drawing.Size(105, 19)
        Me.TextoOrdenConcepto.TabIndex = 69
        Me.TextoOrdenConcepto.Text = ""
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.TablaCampo)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.Image8)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.EtiquetaCampo)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.EtiquetaNumerico)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.EtiquetaAlfanumerico)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.BotonRegistrarCampo)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.TextoValorNumerico)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me.TextoValorAlfanumerico)
        Me._OrejaEmpleado_TabPage5.Controls.Add(Me._BotonFormula_4)
        Me._OrejaEmpleado_TabPage5.Location = New System.Drawing.Point(4, 22)
        Me._OrejaEmpleado_TabPage5.Name = "_OrejaEmpleado_TabPage5"
        Me._OrejaEmpleado_TabPage5.Size = New System.Drawing.Size(619, 439)
        Me._OrejaEmpleado_TabPage5.TabIndex = 5
        Me._OrejaEmpleado_TabPage5.Text = "Campos SICOSS"
        Me.TablaCampo.Location = New System.Drawing.Point(16, 32)
        Me.TablaCampo.MultiSelect = False
        Me.TablaCampo.Name = "TablaCampo"
        Me.TablaCampo.Size = New System.Drawing.Size(488, 272)
        Me.TablaCampo.TabIndex = 151
        Me.TablaCampo.View = System.Windows.Forms.View.Details
        Me.Image8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image8.Location = New System.Drawing.Point(544, 16)
        Me.Image8.Name = "Image8"
        Me.Image8.Size = New System.Drawing.Size(32, 32)
        Me.Image8.TabIndex = 0
        Me.Image8.TabStop = False
        Me.EtiquetaCampo.AutoSize = True
        Me.EtiquetaCampo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCampo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCampo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCampo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCampo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCampo.Location = New System.Drawing.Point(32, 16)
        Me.EtiquetaCampo.Name = "EtiquetaCampo"
        Me.EtiquetaCampo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCampo.Size = New System.Drawing.Size(167, 16)
        Me.EtiquetaCampo.TabIndex = 148
        Me.EtiquetaCampo.Text = "Campos variables del empleado :"
        Me.EtiquetaNumerico.AutoSize = True
        Me.EtiquetaNumerico.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumerico.Enabled = False
        Me.EtiquetaNumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumerico.Location = New System.Drawing.Point(24, 360)
        Me.EtiquetaNumerico.Name = "EtiquetaNumerico"
        Me.EtiquetaNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumerico.Size = New System.Drawing.Size(84, 16)
        Me.EtiquetaNumerico.TabIndex = 149
        Me.EtiquetaNumerico.Text = "Valor numérico :"
        Me.EtiquetaAlfanumerico.AutoSize = True
        Me.EtiquetaAlfanumerico.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaAlfanumerico.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaAlfanumerico.Enabled = False
        Me.EtiquetaAlfanumerico.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaAlfanumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaAlfanumerico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaAlfanumerico.Location = New System.Drawing.Point(24, 320)
        Me.EtiquetaAlfanumerico.Name = "EtiquetaAlfanumerico"
        Me.EtiquetaAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaAlfanumerico.Size = New System.Drawing.Size(105, 16)
        Me.EtiquetaAlfanumerico.TabIndex = 150
        Me.EtiquetaAlfanumerico.Text = "Valor alfa numérico :"
        Me.BotonRegistrarCampo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrarCampo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrarCampo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrarCampo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrarCampo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrarCampo.Location = New System.Drawing.Point(512, 56)
        Me.BotonRegistrarCampo.Name = "BotonRegistrarCampo"
        Me.BotonRegistrarCampo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrarCampo.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrarCampo.TabIndex = 81
        Me.BotonRegistrarCampo.Text = "Modificar &campo"
        Me.TextoValorNumerico.AcceptsReturn = True
        Me.TextoValorNumerico.AutoSize = False
        Me.TextoValorNumerico.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorNumerico.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorNumerico.Enabled = False
        Me.TextoValorNumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorNumerico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorNumerico.Location = New System.Drawing.Point(136, 360)
        Me.TextoValorNumerico.MaxLength = 200
        Me.TextoValorNumerico.Name = "TextoValorNumerico"
        Me.TextoValorNumerico.ReadOnly = True
        Me.TextoValorNumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorNumerico.Size = New System.Drawing.Size(368, 19)
        Me.TextoValorNumerico.TabIndex = 79
        Me.TextoValorNumerico.Text = ""
        Me.TextoValorAlfanumerico.AcceptsReturn = True
        Me.TextoValorAlfanumerico.AutoSize = False
        Me.TextoValorAlfanumerico.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorAlfanumerico.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorAlfanumerico.Enabled = False
        Me.TextoValorAlfanumerico.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorAlfanumerico.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorAlfanumerico.Location = New System.Drawing.Point(136, 320)
        Me.TextoValorAlfanumerico.MaxLength = 200
        Me.TextoValorAlfanumerico.Name = "TextoValorAlfanumerico"
        Me.TextoValorAlfanumerico.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorAlfanumerico.Size = New System.Drawing.Size(368, 19)
        Me.TextoValorAlfanumerico.TabIndex = 78
        Me.TextoValorAlfanumerico.Text = ""
        Me._BotonFormula_4.BackColor = System.Drawing.SystemColors.Control
        Me._BotonFormula_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._BotonFormula_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._BotonFormula_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BotonFormula_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonFormula.SetIndex(Me._BotonFormula_4, CType(4, Short))
        Me._BotonFormula_4.Location = New System.Drawing.Point(408, 384)
        Me._BotonFormula_4.Name = "_BotonFormula_4"
        Me._BotonFormula_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._BotonFormula_4.Size = New System.Drawing.Size(97, 25)
        Me._BotonFormula_4.TabIndex = 80
        Me._BotonFormula_4.Text = "&Editar Fórmula"
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(688, 96)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 85
        Me.Image7.TabStop = False
        Me.EtiquetaEmpleado.AutoSize = True
        Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(8, 10)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(127, 16)
        Me.EtiquetaEmpleado.TabIndex = 122
        Me.EtiquetaEmpleado.Text = "Empleado seleccionado :"
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(688, 176)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 123
        Me.Image2.TabStop = False
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(688, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 124
        Me.Image1.TabStop = False
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(648, 416)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(114, 82)
        Me.GroupBox1.TabIndex = 165
        Me.GroupBox1.TabStop = False
        Me.Label2.Location = New System.Drawing.Point(5, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 64)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la v" & _
        "entana."
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(776, 532)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.CombinadaEmpleado)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonRegistrar)
        Me.Controls.Add(Me.OrejaEmpleado)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "MEmpleado"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Modificar/Eliminar empleado"
        Me.OrejaEmpleado.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage0.ResumeLayout(False)
        Me.DiseñoDocumento.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage1.ResumeLayout(False)
        Me.DisenoSIJP.ResumeLayout(False)
        Me.DiseñoContratacion.ResumeLayout(False)
        Me.DiseñoJubilacion.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage2.ResumeLayout(False)
        Me.DiseñoConyuge.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DiseñoDocumentoConyuge.ResumeLayout(False)
        Me.DiseñoHijo.ResumeLayout(False)
        Me.Picture2.ResumeLayout(False)
        Me.DiseñoDocumentoHijo.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage3.ResumeLayout(False)
        Me.DisenoComentario.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage4.ResumeLayout(False)
        Me._OrejaEmpleado_TabPage5.ResumeLayout(False)
        CType(Me.BotonFormula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpcionConyuge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpcionEmpleado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
