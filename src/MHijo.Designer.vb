Partial Class MHijo
#Region "Código generado por el Diseñador de Windows Forms"

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'Para el formulario de inicio, la primera instancia creada es la instancia predeterminada.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        lvwColumnSorter = New ListViewColumnSorter
        TablaHijo.ListViewItemSorter = lvwColumnSorter

        MDIParent = LanbeRen.DefInstance

        'Agregado por Servicio de migración de Visual Basic
        LanbeRen.DefInstance.Show()
        Show()
        AddHandler TextoNacimientoHijo.KeyUp, AddressOf TextoNacimientoHijo_KeyUp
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
    Public WithEvents BotonRegistrarHijo As System.Windows.Forms.Button
    Public WithEvents BotonSalir As System.Windows.Forms.Button
    Public WithEvents CombinadaEmpleado As System.Windows.Forms.ComboBox
    Public WithEvents BotonEliminar As System.Windows.Forms.Button
    Public WithEvents _OpcionHijo_0 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionHijo_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionHijo_2 As System.Windows.Forms.RadioButton
    Public WithEvents _OpcionHijo_3 As System.Windows.Forms.RadioButton
    Public WithEvents TextoNumeroHijo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaNumeroHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaTipoDocumentoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoDocumentoHijo As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents TextoObservacionHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoNombreHijo As System.Windows.Forms.TextBox
    Public WithEvents TextoNacimientoHijo As System.Windows.Forms.TextBox
    Public WithEvents EtiquetaObservacionHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaHijoRegistrado As System.Windows.Forms.Label
    Public WithEvents EtiquetaFormatoNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNombreHijo As System.Windows.Forms.Label
    Public WithEvents EtiquetaNacimientoHijo As System.Windows.Forms.Label
    Public WithEvents DiseñoHijo As System.Windows.Forms.GroupBox
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents EtiquetaEmpleado As System.Windows.Forms.Label
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents OpcionHijo As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Friend WithEvents TablaHijo As System.Windows.Forms.ListView
    Friend WithEvents DisenoComentario As System.Windows.Forms.GroupBox
    Friend WithEvents EtiquetaComentario As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MHijo))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonRegistrarHijo = New System.Windows.Forms.Button()
        Me.BotonSalir = New System.Windows.Forms.Button()
        Me.CombinadaEmpleado = New System.Windows.Forms.ComboBox()
        Me.BotonEliminar = New System.Windows.Forms.Button()
        Me.DiseñoHijo = New System.Windows.Forms.GroupBox()
        Me.TablaHijo = New System.Windows.Forms.ListView()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.DiseñoDocumentoHijo = New System.Windows.Forms.GroupBox()
        Me._OpcionHijo_0 = New System.Windows.Forms.RadioButton()
        Me._OpcionHijo_1 = New System.Windows.Forms.RadioButton()
        Me._OpcionHijo_2 = New System.Windows.Forms.RadioButton()
        Me._OpcionHijo_3 = New System.Windows.Forms.RadioButton()
        Me.TextoNumeroHijo = New System.Windows.Forms.TextBox()
        Me.EtiquetaNumeroHijo = New System.Windows.Forms.Label()
        Me.EtiquetaTipoDocumentoHijo = New System.Windows.Forms.Label()
        Me.TextoObservacionHijo = New System.Windows.Forms.TextBox()
        Me.TextoNombreHijo = New System.Windows.Forms.TextBox()
        Me.TextoNacimientoHijo = New System.Windows.Forms.TextBox()
        Me.EtiquetaObservacionHijo = New System.Windows.Forms.Label()
        Me.EtiquetaHijoRegistrado = New System.Windows.Forms.Label()
        Me.EtiquetaFormatoNacimientoHijo = New System.Windows.Forms.Label()
        Me.EtiquetaNombreHijo = New System.Windows.Forms.Label()
        Me.EtiquetaNacimientoHijo = New System.Windows.Forms.Label()
        Me.Image3 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label()
        Me.Image7 = New System.Windows.Forms.PictureBox()
        Me.OpcionHijo = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.DisenoComentario = New System.Windows.Forms.GroupBox()
        Me.EtiquetaComentario = New System.Windows.Forms.Label()
        Me.DiseñoHijo.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DiseñoDocumentoHijo.SuspendLayout()
        CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisenoComentario.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonRegistrarHijo
        '
        Me.BotonRegistrarHijo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonRegistrarHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonRegistrarHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonRegistrarHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonRegistrarHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonRegistrarHijo.Location = New System.Drawing.Point(632, 48)
        Me.BotonRegistrarHijo.Name = "BotonRegistrarHijo"
        Me.BotonRegistrarHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonRegistrarHijo.Size = New System.Drawing.Size(97, 25)
        Me.BotonRegistrarHijo.TabIndex = 9
        Me.BotonRegistrarHijo.Text = "&Modificar hijo"
        '
        'BotonSalir
        '
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(632, 192)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(97, 25)
        Me.BotonSalir.TabIndex = 11
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'CombinadaEmpleado
        '
        Me.CombinadaEmpleado.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaEmpleado.Location = New System.Drawing.Point(160, 16)
        Me.CombinadaEmpleado.Name = "CombinadaEmpleado"
        Me.CombinadaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaEmpleado.Size = New System.Drawing.Size(313, 22)
        Me.CombinadaEmpleado.TabIndex = 0
        '
        'BotonEliminar
        '
        Me.BotonEliminar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonEliminar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonEliminar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonEliminar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonEliminar.Location = New System.Drawing.Point(632, 120)
        Me.BotonEliminar.Name = "BotonEliminar"
        Me.BotonEliminar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonEliminar.Size = New System.Drawing.Size(97, 25)
        Me.BotonEliminar.TabIndex = 10
        Me.BotonEliminar.Text = "&Eliminar"
        '
        'DiseñoHijo
        '
        Me.DiseñoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoHijo.Controls.Add(Me.TablaHijo)
        Me.DiseñoHijo.Controls.Add(Me.Picture1)
        Me.DiseñoHijo.Controls.Add(Me.TextoObservacionHijo)
        Me.DiseñoHijo.Controls.Add(Me.TextoNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.TextoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaObservacionHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaHijoRegistrado)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaFormatoNacimientoHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNombreHijo)
        Me.DiseñoHijo.Controls.Add(Me.EtiquetaNacimientoHijo)
        Me.DiseñoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoHijo.Location = New System.Drawing.Point(8, 40)
        Me.DiseñoHijo.Name = "DiseñoHijo"
        Me.DiseñoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoHijo.Size = New System.Drawing.Size(609, 309)
        Me.DiseñoHijo.TabIndex = 0
        Me.DiseñoHijo.TabStop = False
        Me.DiseñoHijo.Text = "Modificar hijos"
        '
        'TablaHijo
        '
        Me.TablaHijo.Location = New System.Drawing.Point(8, 32)
        Me.TablaHijo.Name = "TablaHijo"
        Me.TablaHijo.Size = New System.Drawing.Size(592, 120)
        Me.TablaHijo.TabIndex = 13
        Me.TablaHijo.View = System.Windows.Forms.View.Details
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.DiseñoDocumentoHijo)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 168)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(137, 137)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = True
        '
        'DiseñoDocumentoHijo
        '
        Me.DiseñoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_0)
        Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_1)
        Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_2)
        Me.DiseñoDocumentoHijo.Controls.Add(Me._OpcionHijo_3)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.TextoNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaNumeroHijo)
        Me.DiseñoDocumentoHijo.Controls.Add(Me.EtiquetaTipoDocumentoHijo)
        Me.DiseñoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDocumentoHijo.Location = New System.Drawing.Point(0, 0)
        Me.DiseñoDocumentoHijo.Name = "DiseñoDocumentoHijo"
        Me.DiseñoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDocumentoHijo.Size = New System.Drawing.Size(137, 129)
        Me.DiseñoDocumentoHijo.TabIndex = 2
        Me.DiseñoDocumentoHijo.TabStop = False
        Me.DiseñoDocumentoHijo.Text = "Documento"
        '
        '_OpcionHijo_0
        '
        Me._OpcionHijo_0.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_0.Checked = True
        Me._OpcionHijo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_0, CType(0, Short))
        Me._OpcionHijo_0.Location = New System.Drawing.Point(8, 40)
        Me._OpcionHijo_0.Name = "_OpcionHijo_0"
        Me._OpcionHijo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_0.Size = New System.Drawing.Size(57, 17)
        Me._OpcionHijo_0.TabIndex = 3
        Me._OpcionHijo_0.TabStop = True
        '
        '_OpcionHijo_1
        '
        Me._OpcionHijo_1.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_1, CType(1, Short))
        Me._OpcionHijo_1.Location = New System.Drawing.Point(8, 56)
        Me._OpcionHijo_1.Name = "_OpcionHijo_1"
        Me._OpcionHijo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_1.Size = New System.Drawing.Size(57, 17)
        Me._OpcionHijo_1.TabIndex = 4
        Me._OpcionHijo_1.TabStop = True
        '
        '_OpcionHijo_2
        '
        Me._OpcionHijo_2.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_2, CType(2, Short))
        Me._OpcionHijo_2.Location = New System.Drawing.Point(80, 40)
        Me._OpcionHijo_2.Name = "_OpcionHijo_2"
        Me._OpcionHijo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_2.Size = New System.Drawing.Size(49, 17)
        Me._OpcionHijo_2.TabIndex = 5
        Me._OpcionHijo_2.TabStop = True
        '
        '_OpcionHijo_3
        '
        Me._OpcionHijo_3.BackColor = System.Drawing.SystemColors.Control
        Me._OpcionHijo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._OpcionHijo_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._OpcionHijo_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._OpcionHijo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionHijo.SetIndex(Me._OpcionHijo_3, CType(3, Short))
        Me._OpcionHijo_3.Location = New System.Drawing.Point(80, 56)
        Me._OpcionHijo_3.Name = "_OpcionHijo_3"
        Me._OpcionHijo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OpcionHijo_3.Size = New System.Drawing.Size(49, 17)
        Me._OpcionHijo_3.TabIndex = 6
        Me._OpcionHijo_3.TabStop = True
        '
        'TextoNumeroHijo
        '
        Me.TextoNumeroHijo.AcceptsReturn = True
        Me.TextoNumeroHijo.AutoSize = False
        Me.TextoNumeroHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNumeroHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNumeroHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNumeroHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNumeroHijo.Location = New System.Drawing.Point(8, 96)
        Me.TextoNumeroHijo.MaxLength = 12
        Me.TextoNumeroHijo.Name = "TextoNumeroHijo"
        Me.TextoNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNumeroHijo.Size = New System.Drawing.Size(113, 19)
        Me.TextoNumeroHijo.TabIndex = 7
        Me.TextoNumeroHijo.Text = ""
        '
        'EtiquetaNumeroHijo
        '
        Me.EtiquetaNumeroHijo.AutoSize = True
        Me.EtiquetaNumeroHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNumeroHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNumeroHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNumeroHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNumeroHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNumeroHijo.Location = New System.Drawing.Point(16, 80)
        Me.EtiquetaNumeroHijo.Name = "EtiquetaNumeroHijo"
        Me.EtiquetaNumeroHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNumeroHijo.Size = New System.Drawing.Size(68, 16)
        Me.EtiquetaNumeroHijo.TabIndex = 23
        Me.EtiquetaNumeroHijo.Text = "Número (R) :"
        '
        'EtiquetaTipoDocumentoHijo
        '
        Me.EtiquetaTipoDocumentoHijo.AutoSize = True
        Me.EtiquetaTipoDocumentoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaTipoDocumentoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaTipoDocumentoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaTipoDocumentoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaTipoDocumentoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaTipoDocumentoHijo.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaTipoDocumentoHijo.Name = "EtiquetaTipoDocumentoHijo"
        Me.EtiquetaTipoDocumentoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaTipoDocumentoHijo.Size = New System.Drawing.Size(32, 16)
        Me.EtiquetaTipoDocumentoHijo.TabIndex = 22
        Me.EtiquetaTipoDocumentoHijo.Text = "Tipo :"
        '
        'TextoObservacionHijo
        '
        Me.TextoObservacionHijo.AcceptsReturn = True
        Me.TextoObservacionHijo.AutoSize = False
        Me.TextoObservacionHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoObservacionHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObservacionHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObservacionHijo.Location = New System.Drawing.Point(152, 272)
        Me.TextoObservacionHijo.MaxLength = 0
        Me.TextoObservacionHijo.Name = "TextoObservacionHijo"
        Me.TextoObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObservacionHijo.Size = New System.Drawing.Size(449, 19)
        Me.TextoObservacionHijo.TabIndex = 8
        Me.TextoObservacionHijo.Text = ""
        '
        'TextoNombreHijo
        '
        Me.TextoNombreHijo.AcceptsReturn = True
        Me.TextoNombreHijo.AutoSize = False
        Me.TextoNombreHijo.BackColor = System.Drawing.SystemColors.Control
        Me.TextoNombreHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombreHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombreHijo.Location = New System.Drawing.Point(240, 176)
        Me.TextoNombreHijo.MaxLength = 35
        Me.TextoNombreHijo.Name = "TextoNombreHijo"
        Me.TextoNombreHijo.ReadOnly = True
        Me.TextoNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombreHijo.Size = New System.Drawing.Size(233, 19)
        Me.TextoNombreHijo.TabIndex = 12
        Me.TextoNombreHijo.Text = ""
        '
        'TextoNacimientoHijo
        '
        Me.TextoNacimientoHijo.AcceptsReturn = True
        Me.TextoNacimientoHijo.AutoSize = False
        Me.TextoNacimientoHijo.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNacimientoHijo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNacimientoHijo.Location = New System.Drawing.Point(248, 208)
        Me.TextoNacimientoHijo.MaxLength = 10
        Me.TextoNacimientoHijo.Name = "TextoNacimientoHijo"
        Me.TextoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNacimientoHijo.Size = New System.Drawing.Size(65, 19)
        Me.TextoNacimientoHijo.TabIndex = 2
        Me.TextoNacimientoHijo.Text = ""
        '
        'EtiquetaObservacionHijo
        '
        Me.EtiquetaObservacionHijo.AutoSize = True
        Me.EtiquetaObservacionHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaObservacionHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaObservacionHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaObservacionHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaObservacionHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaObservacionHijo.Location = New System.Drawing.Point(152, 256)
        Me.EtiquetaObservacionHijo.Name = "EtiquetaObservacionHijo"
        Me.EtiquetaObservacionHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaObservacionHijo.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaObservacionHijo.TabIndex = 9
        Me.EtiquetaObservacionHijo.Text = "Observaciones :"
        '
        'EtiquetaHijoRegistrado
        '
        Me.EtiquetaHijoRegistrado.AutoSize = True
        Me.EtiquetaHijoRegistrado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaHijoRegistrado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaHijoRegistrado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaHijoRegistrado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaHijoRegistrado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaHijoRegistrado.Location = New System.Drawing.Point(8, 16)
        Me.EtiquetaHijoRegistrado.Name = "EtiquetaHijoRegistrado"
        Me.EtiquetaHijoRegistrado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaHijoRegistrado.Size = New System.Drawing.Size(92, 16)
        Me.EtiquetaHijoRegistrado.TabIndex = 8
        Me.EtiquetaHijoRegistrado.Text = "Hijos registrados :"
        '
        'EtiquetaFormatoNacimientoHijo
        '
        Me.EtiquetaFormatoNacimientoHijo.AutoSize = True
        Me.EtiquetaFormatoNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaFormatoNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoNacimientoHijo.Location = New System.Drawing.Point(320, 208)
        Me.EtiquetaFormatoNacimientoHijo.Name = "EtiquetaFormatoNacimientoHijo"
        Me.EtiquetaFormatoNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoNacimientoHijo.Size = New System.Drawing.Size(165, 16)
        Me.EtiquetaFormatoNacimientoHijo.TabIndex = 7
        Me.EtiquetaFormatoNacimientoHijo.Text = "Formato requerido : dd/mm/aaaa"
        '
        'EtiquetaNombreHijo
        '
        Me.EtiquetaNombreHijo.AutoSize = True
        Me.EtiquetaNombreHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombreHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombreHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNombreHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombreHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombreHijo.Location = New System.Drawing.Point(152, 176)
        Me.EtiquetaNombreHijo.Name = "EtiquetaNombreHijo"
        Me.EtiquetaNombreHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombreHijo.Size = New System.Drawing.Size(87, 16)
        Me.EtiquetaNombreHijo.TabIndex = 6
        Me.EtiquetaNombreHijo.Text = "Nombre del hijo :"
        '
        'EtiquetaNacimientoHijo
        '
        Me.EtiquetaNacimientoHijo.AutoSize = True
        Me.EtiquetaNacimientoHijo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNacimientoHijo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNacimientoHijo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaNacimientoHijo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNacimientoHijo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNacimientoHijo.Location = New System.Drawing.Point(152, 208)
        Me.EtiquetaNacimientoHijo.Name = "EtiquetaNacimientoHijo"
        Me.EtiquetaNacimientoHijo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNacimientoHijo.Size = New System.Drawing.Size(97, 16)
        Me.EtiquetaNacimientoHijo.TabIndex = 5
        Me.EtiquetaNacimientoHijo.Text = "Fecha nacimiento :"
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(664, 8)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 25
        Me.Image3.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(664, 152)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 26
        Me.Image2.TabStop = False
        '
        'EtiquetaEmpleado
        '
        Me.EtiquetaEmpleado.AutoSize = True
        Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 16)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(127, 16)
        Me.EtiquetaEmpleado.TabIndex = 13
        Me.EtiquetaEmpleado.Text = "Empleado seleccionado :"
        '
        'Image7
        '
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(664, 80)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(32, 32)
        Me.Image7.TabIndex = 27
        Me.Image7.TabStop = False
        '
        'DisenoComentario
        '
        Me.DisenoComentario.Controls.Add(Me.EtiquetaComentario)
        Me.DisenoComentario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DisenoComentario.Location = New System.Drawing.Point(624, 245)
        Me.DisenoComentario.Name = "DisenoComentario"
        Me.DisenoComentario.Size = New System.Drawing.Size(104, 104)
        Me.DisenoComentario.TabIndex = 165
        Me.DisenoComentario.TabStop = False
        '
        'EtiquetaComentario
        '
        Me.EtiquetaComentario.Location = New System.Drawing.Point(5, 14)
        Me.EtiquetaComentario.Name = "EtiquetaComentario"
        Me.EtiquetaComentario.Size = New System.Drawing.Size(91, 82)
        Me.EtiquetaComentario.TabIndex = 143
        Me.EtiquetaComentario.Text = "Con Enter en cajas de texto se realizará la registración. Con Esc se cerrará la v" & _
    "entana."
        '
        'MHijo
        '
        Me.AcceptButton = Me.BotonRegistrarHijo
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(740, 359)
        Me.Controls.Add(Me.DisenoComentario)
        Me.Controls.Add(Me.BotonRegistrarHijo)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.CombinadaEmpleado)
        Me.Controls.Add(Me.BotonEliminar)
        Me.Controls.Add(Me.DiseñoHijo)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.EtiquetaEmpleado)
        Me.Controls.Add(Me.Image7)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "MHijo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Modificar/Elimiar hijo"
        Me.DiseñoHijo.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DiseñoDocumentoHijo.ResumeLayout(False)
        CType(Me.OpcionHijo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisenoComentario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
