Partial Friend Class GSueldos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GSueldos))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BotonCancelar = New System.Windows.Forms.Button()
        Me.DiseñoNombre = New System.Windows.Forms.GroupBox()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.DiseñoSeleccion = New System.Windows.Forms.GroupBox()
        Me.ListaEmpleado = New System.Windows.Forms.ListBox()
        Me.OpcionNoSeleccionEmpleado = New System.Windows.Forms.RadioButton()
        Me.OpcionSeleccionEmpleado = New System.Windows.Forms.RadioButton()
        Me.EtiquetaEmpleado = New System.Windows.Forms.Label()
        Me.DiseñoEmpleado = New System.Windows.Forms.GroupBox()
        Me.OpcionSeleccion = New System.Windows.Forms.RadioButton()
        Me.OpcionTodosEmpleado = New System.Windows.Forms.RadioButton()
        Me.DiseñoConcepto = New System.Windows.Forms.GroupBox()
        Me.OpcionNoAlternativo = New System.Windows.Forms.RadioButton()
        Me.OpcionTodosConcepto = New System.Windows.Forms.RadioButton()
        Me.CombinadaFechaPeriodo = New System.Windows.Forms.ComboBox()
        Me.TextoObservacion = New System.Windows.Forms.TextBox()
        Me.TextoFecha = New System.Windows.Forms.TextBox()
        Me.TextoNombre = New System.Windows.Forms.TextBox()
        Me.EtiquetaFechaPeriodo = New System.Windows.Forms.Label()
        Me.EtiquetaObservacion = New System.Windows.Forms.Label()
        Me.EtiquetaFormatoFecha = New System.Windows.Forms.Label()
        Me.EtiquetaFecha = New System.Windows.Forms.Label()
        Me.EtiquetaNombre = New System.Windows.Forms.Label()
        Me.DiseñoDatos = New System.Windows.Forms.GroupBox()
        Me.TablaConcepto = New System.Windows.Forms.ListView()
        Me.TextoValor = New System.Windows.Forms.TextBox()
        Me.TextoValorMulti = New System.Windows.Forms.TextBox()
        Me.TextoConcepto = New System.Windows.Forms.TextBox()
        Me.TextoEmpleadoValor = New System.Windows.Forms.TextBox()
        Me.EtiquetaCorreccion = New System.Windows.Forms.Label()
        Me.EtiquetaIngresado = New System.Windows.Forms.Label()
        Me.EtiquetaValor = New System.Windows.Forms.Label()
        Me.EtiquetaValorMulti = New System.Windows.Forms.Label()
        Me.EtiquetaConcepto = New System.Windows.Forms.Label()
        Me.EtiquetaEmpleadoValor = New System.Windows.Forms.Label()
        Me.BotonDatos = New System.Windows.Forms.Button()
        Me.BotonSalir = New System.Windows.Forms.Button()
        Me.BotonCalculo = New System.Windows.Forms.Button()
        Me.Image5 = New System.Windows.Forms.PictureBox()
        Me.Image3 = New System.Windows.Forms.PictureBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.DiseñoNombre.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.DiseñoSeleccion.SuspendLayout()
        Me.DiseñoEmpleado.SuspendLayout()
        Me.DiseñoConcepto.SuspendLayout()
        Me.DiseñoDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonCancelar
        '
        Me.BotonCancelar.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCancelar.Enabled = False
        Me.BotonCancelar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCancelar.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCancelar.Location = New System.Drawing.Point(640, 168)
        Me.BotonCancelar.Name = "BotonCancelar"
        Me.BotonCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCancelar.Size = New System.Drawing.Size(113, 25)
        Me.BotonCancelar.TabIndex = 12
        Me.BotonCancelar.Text = "&Cancelar"
        '
        'DiseñoNombre
        '
        Me.DiseñoNombre.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoNombre.Controls.Add(Me.Picture1)
        Me.DiseñoNombre.Controls.Add(Me.CombinadaFechaPeriodo)
        Me.DiseñoNombre.Controls.Add(Me.TextoObservacion)
        Me.DiseñoNombre.Controls.Add(Me.TextoFecha)
        Me.DiseñoNombre.Controls.Add(Me.TextoNombre)
        Me.DiseñoNombre.Controls.Add(Me.EtiquetaFechaPeriodo)
        Me.DiseñoNombre.Controls.Add(Me.EtiquetaObservacion)
        Me.DiseñoNombre.Controls.Add(Me.EtiquetaFormatoFecha)
        Me.DiseñoNombre.Controls.Add(Me.EtiquetaFecha)
        Me.DiseñoNombre.Controls.Add(Me.EtiquetaNombre)
        Me.DiseñoNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoNombre.Location = New System.Drawing.Point(8, 0)
        Me.DiseñoNombre.Name = "DiseñoNombre"
        Me.DiseñoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoNombre.Size = New System.Drawing.Size(617, 265)
        Me.DiseñoNombre.TabIndex = 17
        Me.DiseñoNombre.TabStop = False
        Me.DiseñoNombre.Text = "Datos de sueldo"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.DiseñoSeleccion)
        Me.Picture1.Controls.Add(Me.DiseñoEmpleado)
        Me.Picture1.Controls.Add(Me.DiseñoConcepto)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 80)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(601, 177)
        Me.Picture1.TabIndex = 26
        Me.Picture1.TabStop = True
        '
        'DiseñoSeleccion
        '
        Me.DiseñoSeleccion.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoSeleccion.Controls.Add(Me.ListaEmpleado)
        Me.DiseñoSeleccion.Controls.Add(Me.OpcionNoSeleccionEmpleado)
        Me.DiseñoSeleccion.Controls.Add(Me.OpcionSeleccionEmpleado)
        Me.DiseñoSeleccion.Controls.Add(Me.EtiquetaEmpleado)
        Me.DiseñoSeleccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoSeleccion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoSeleccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoSeleccion.Location = New System.Drawing.Point(184, 8)
        Me.DiseñoSeleccion.Name = "DiseñoSeleccion"
        Me.DiseñoSeleccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoSeleccion.Size = New System.Drawing.Size(409, 169)
        Me.DiseñoSeleccion.TabIndex = 33
        Me.DiseñoSeleccion.TabStop = False
        Me.DiseñoSeleccion.Text = "Selección de empleados"
        '
        'ListaEmpleado
        '
        Me.ListaEmpleado.BackColor = System.Drawing.SystemColors.Window
        Me.ListaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListaEmpleado.Enabled = False
        Me.ListaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaEmpleado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaEmpleado.ItemHeight = 14
        Me.ListaEmpleado.Location = New System.Drawing.Point(16, 56)
        Me.ListaEmpleado.Name = "ListaEmpleado"
        Me.ListaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListaEmpleado.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListaEmpleado.Size = New System.Drawing.Size(377, 102)
        Me.ListaEmpleado.TabIndex = 36
        '
        'OpcionNoSeleccionEmpleado
        '
        Me.OpcionNoSeleccionEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionNoSeleccionEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionNoSeleccionEmpleado.Enabled = False
        Me.OpcionNoSeleccionEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionNoSeleccionEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionNoSeleccionEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionNoSeleccionEmpleado.Location = New System.Drawing.Point(216, 16)
        Me.OpcionNoSeleccionEmpleado.Name = "OpcionNoSeleccionEmpleado"
        Me.OpcionNoSeleccionEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionNoSeleccionEmpleado.Size = New System.Drawing.Size(185, 17)
        Me.OpcionNoSeleccionEmpleado.TabIndex = 35
        Me.OpcionNoSeleccionEmpleado.TabStop = True
        Me.OpcionNoSeleccionEmpleado.Text = "No liquidar a los selecionados"
        '
        'OpcionSeleccionEmpleado
        '
        Me.OpcionSeleccionEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionSeleccionEmpleado.Checked = True
        Me.OpcionSeleccionEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionSeleccionEmpleado.Enabled = False
        Me.OpcionSeleccionEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionSeleccionEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionSeleccionEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionSeleccionEmpleado.Location = New System.Drawing.Point(16, 16)
        Me.OpcionSeleccionEmpleado.Name = "OpcionSeleccionEmpleado"
        Me.OpcionSeleccionEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionSeleccionEmpleado.Size = New System.Drawing.Size(177, 17)
        Me.OpcionSeleccionEmpleado.TabIndex = 34
        Me.OpcionSeleccionEmpleado.TabStop = True
        Me.OpcionSeleccionEmpleado.Text = "Liquidar a los seleccionados"
        '
        'EtiquetaEmpleado
        '
        Me.EtiquetaEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleado.Enabled = False
        Me.EtiquetaEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleado.Location = New System.Drawing.Point(16, 40)
        Me.EtiquetaEmpleado.Name = "EtiquetaEmpleado"
        Me.EtiquetaEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleado.Size = New System.Drawing.Size(65, 17)
        Me.EtiquetaEmpleado.TabIndex = 37
        Me.EtiquetaEmpleado.Text = "Empleados :"
        '
        'DiseñoEmpleado
        '
        Me.DiseñoEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoEmpleado.Controls.Add(Me.OpcionSeleccion)
        Me.DiseñoEmpleado.Controls.Add(Me.OpcionTodosEmpleado)
        Me.DiseñoEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoEmpleado.Location = New System.Drawing.Point(8, 104)
        Me.DiseñoEmpleado.Name = "DiseñoEmpleado"
        Me.DiseñoEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoEmpleado.Size = New System.Drawing.Size(168, 73)
        Me.DiseñoEmpleado.TabIndex = 30
        Me.DiseñoEmpleado.TabStop = False
        Me.DiseñoEmpleado.Text = "Empleados a liquidar sueldos"
        '
        'OpcionSeleccion
        '
        Me.OpcionSeleccion.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionSeleccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionSeleccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionSeleccion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionSeleccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionSeleccion.Location = New System.Drawing.Point(16, 48)
        Me.OpcionSeleccion.Name = "OpcionSeleccion"
        Me.OpcionSeleccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionSeleccion.Size = New System.Drawing.Size(129, 17)
        Me.OpcionSeleccion.TabIndex = 32
        Me.OpcionSeleccion.TabStop = True
        Me.OpcionSeleccion.Text = "Selección"
        '
        'OpcionTodosEmpleado
        '
        Me.OpcionTodosEmpleado.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionTodosEmpleado.Checked = True
        Me.OpcionTodosEmpleado.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionTodosEmpleado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionTodosEmpleado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionTodosEmpleado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionTodosEmpleado.Location = New System.Drawing.Point(16, 24)
        Me.OpcionTodosEmpleado.Name = "OpcionTodosEmpleado"
        Me.OpcionTodosEmpleado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionTodosEmpleado.Size = New System.Drawing.Size(129, 17)
        Me.OpcionTodosEmpleado.TabIndex = 31
        Me.OpcionTodosEmpleado.TabStop = True
        Me.OpcionTodosEmpleado.Text = "Todos"
        '
        'DiseñoConcepto
        '
        Me.DiseñoConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoConcepto.Controls.Add(Me.OpcionNoAlternativo)
        Me.DiseñoConcepto.Controls.Add(Me.OpcionTodosConcepto)
        Me.DiseñoConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoConcepto.Location = New System.Drawing.Point(8, 8)
        Me.DiseñoConcepto.Name = "DiseñoConcepto"
        Me.DiseñoConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoConcepto.Size = New System.Drawing.Size(168, 73)
        Me.DiseñoConcepto.TabIndex = 27
        Me.DiseñoConcepto.TabStop = False
        Me.DiseñoConcepto.Text = "Conceptos a liquidar sueldos"
        '
        'OpcionNoAlternativo
        '
        Me.OpcionNoAlternativo.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionNoAlternativo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionNoAlternativo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionNoAlternativo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionNoAlternativo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionNoAlternativo.Location = New System.Drawing.Point(16, 48)
        Me.OpcionNoAlternativo.Name = "OpcionNoAlternativo"
        Me.OpcionNoAlternativo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionNoAlternativo.Size = New System.Drawing.Size(129, 17)
        Me.OpcionNoAlternativo.TabIndex = 29
        Me.OpcionNoAlternativo.TabStop = True
        Me.OpcionNoAlternativo.Text = "Sin alternativos"
        '
        'OpcionTodosConcepto
        '
        Me.OpcionTodosConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.OpcionTodosConcepto.Checked = True
        Me.OpcionTodosConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.OpcionTodosConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OpcionTodosConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpcionTodosConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpcionTodosConcepto.Location = New System.Drawing.Point(16, 24)
        Me.OpcionTodosConcepto.Name = "OpcionTodosConcepto"
        Me.OpcionTodosConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpcionTodosConcepto.Size = New System.Drawing.Size(129, 17)
        Me.OpcionTodosConcepto.TabIndex = 28
        Me.OpcionTodosConcepto.TabStop = True
        Me.OpcionTodosConcepto.Text = "Todos"
        '
        'CombinadaFechaPeriodo
        '
        Me.CombinadaFechaPeriodo.BackColor = System.Drawing.SystemColors.Window
        Me.CombinadaFechaPeriodo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CombinadaFechaPeriodo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombinadaFechaPeriodo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CombinadaFechaPeriodo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CombinadaFechaPeriodo.Location = New System.Drawing.Point(120, 56)
        Me.CombinadaFechaPeriodo.Name = "CombinadaFechaPeriodo"
        Me.CombinadaFechaPeriodo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CombinadaFechaPeriodo.Size = New System.Drawing.Size(105, 22)
        Me.CombinadaFechaPeriodo.TabIndex = 2
        '
        'TextoObservacion
        '
        Me.TextoObservacion.AcceptsReturn = True
        Me.TextoObservacion.AutoSize = False
        Me.TextoObservacion.BackColor = System.Drawing.SystemColors.Window
        Me.TextoObservacion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoObservacion.Location = New System.Drawing.Point(336, 56)
        Me.TextoObservacion.MaxLength = 80
        Me.TextoObservacion.Name = "TextoObservacion"
        Me.TextoObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoObservacion.Size = New System.Drawing.Size(265, 19)
        Me.TextoObservacion.TabIndex = 3
        Me.TextoObservacion.Text = ""
        '
        'TextoFecha
        '
        Me.TextoFecha.AcceptsReturn = True
        Me.TextoFecha.AutoSize = False
        Me.TextoFecha.BackColor = System.Drawing.SystemColors.Window
        Me.TextoFecha.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoFecha.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoFecha.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoFecha.Location = New System.Drawing.Point(112, 24)
        Me.TextoFecha.MaxLength = 10
        Me.TextoFecha.Name = "TextoFecha"
        Me.TextoFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoFecha.Size = New System.Drawing.Size(73, 19)
        Me.TextoFecha.TabIndex = 0
        Me.TextoFecha.Text = ""
        '
        'TextoNombre
        '
        Me.TextoNombre.AcceptsReturn = True
        Me.TextoNombre.AutoSize = False
        Me.TextoNombre.BackColor = System.Drawing.SystemColors.Window
        Me.TextoNombre.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoNombre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoNombre.Location = New System.Drawing.Point(440, 24)
        Me.TextoNombre.MaxLength = 50
        Me.TextoNombre.Name = "TextoNombre"
        Me.TextoNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoNombre.Size = New System.Drawing.Size(161, 19)
        Me.TextoNombre.TabIndex = 1
        Me.TextoNombre.Text = ""
        '
        'EtiquetaFechaPeriodo
        '
        Me.EtiquetaFechaPeriodo.AutoSize = True
        Me.EtiquetaFechaPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFechaPeriodo.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFechaPeriodo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFechaPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFechaPeriodo.Location = New System.Drawing.Point(8, 56)
        Me.EtiquetaFechaPeriodo.Name = "EtiquetaFechaPeriodo"
        Me.EtiquetaFechaPeriodo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFechaPeriodo.Size = New System.Drawing.Size(110, 16)
        Me.EtiquetaFechaPeriodo.TabIndex = 25
        Me.EtiquetaFechaPeriodo.Text = "Período de pago (R) :"
        '
        'EtiquetaObservacion
        '
        Me.EtiquetaObservacion.AutoSize = True
        Me.EtiquetaObservacion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaObservacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaObservacion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaObservacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaObservacion.Location = New System.Drawing.Point(248, 56)
        Me.EtiquetaObservacion.Name = "EtiquetaObservacion"
        Me.EtiquetaObservacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaObservacion.Size = New System.Drawing.Size(83, 16)
        Me.EtiquetaObservacion.TabIndex = 21
        Me.EtiquetaObservacion.Text = "Observaciones :"
        '
        'EtiquetaFormatoFecha
        '
        Me.EtiquetaFormatoFecha.AutoSize = True
        Me.EtiquetaFormatoFecha.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFormatoFecha.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFormatoFecha.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFormatoFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFormatoFecha.Location = New System.Drawing.Point(192, 24)
        Me.EtiquetaFormatoFecha.Name = "EtiquetaFormatoFecha"
        Me.EtiquetaFormatoFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFormatoFecha.Size = New System.Drawing.Size(165, 16)
        Me.EtiquetaFormatoFecha.TabIndex = 20
        Me.EtiquetaFormatoFecha.Text = "Formato requerido : dd/mm/aaaa"
        '
        'EtiquetaFecha
        '
        Me.EtiquetaFecha.AutoSize = True
        Me.EtiquetaFecha.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaFecha.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaFecha.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaFecha.Location = New System.Drawing.Point(8, 24)
        Me.EtiquetaFecha.Name = "EtiquetaFecha"
        Me.EtiquetaFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaFecha.Size = New System.Drawing.Size(102, 16)
        Me.EtiquetaFecha.TabIndex = 19
        Me.EtiquetaFecha.Text = "Fecha de pago (R) :"
        '
        'EtiquetaNombre
        '
        Me.EtiquetaNombre.AutoSize = True
        Me.EtiquetaNombre.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaNombre.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaNombre.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaNombre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaNombre.Location = New System.Drawing.Point(376, 24)
        Me.EtiquetaNombre.Name = "EtiquetaNombre"
        Me.EtiquetaNombre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaNombre.Size = New System.Drawing.Size(68, 16)
        Me.EtiquetaNombre.TabIndex = 18
        Me.EtiquetaNombre.Text = "Nombre (R) :"
        '
        'DiseñoDatos
        '
        Me.DiseñoDatos.BackColor = System.Drawing.SystemColors.Control
        Me.DiseñoDatos.Controls.Add(Me.TablaConcepto)
        Me.DiseñoDatos.Controls.Add(Me.TextoValor)
        Me.DiseñoDatos.Controls.Add(Me.TextoValorMulti)
        Me.DiseñoDatos.Controls.Add(Me.TextoConcepto)
        Me.DiseñoDatos.Controls.Add(Me.TextoEmpleadoValor)
        Me.DiseñoDatos.Controls.Add(Me.EtiquetaCorreccion)
        Me.DiseñoDatos.Controls.Add(Me.EtiquetaIngresado)
        Me.DiseñoDatos.Controls.Add(Me.EtiquetaValor)
        Me.DiseñoDatos.Controls.Add(Me.EtiquetaValorMulti)
        Me.DiseñoDatos.Controls.Add(Me.EtiquetaConcepto)
        Me.DiseñoDatos.Controls.Add(Me.EtiquetaEmpleadoValor)
        Me.DiseñoDatos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DiseñoDatos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiseñoDatos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiseñoDatos.Location = New System.Drawing.Point(8, 272)
        Me.DiseñoDatos.Name = "DiseñoDatos"
        Me.DiseñoDatos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiseñoDatos.Size = New System.Drawing.Size(745, 233)
        Me.DiseñoDatos.TabIndex = 13
        Me.DiseñoDatos.TabStop = False
        Me.DiseñoDatos.Text = "Valores de sueldo"
        '
        'TablaConcepto
        '
        Me.TablaConcepto.Location = New System.Drawing.Point(272, 40)
        Me.TablaConcepto.MultiSelect = False
        Me.TablaConcepto.Name = "TablaConcepto"
        Me.TablaConcepto.Size = New System.Drawing.Size(456, 176)
        Me.TablaConcepto.TabIndex = 25
        Me.TablaConcepto.View = System.Windows.Forms.View.Details
        '
        'TextoValor
        '
        Me.TextoValor.AcceptsReturn = True
        Me.TextoValor.AutoSize = False
        Me.TextoValor.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValor.Enabled = False
        Me.TextoValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValor.Location = New System.Drawing.Point(16, 192)
        Me.TextoValor.MaxLength = 0
        Me.TextoValor.Name = "TextoValor"
        Me.TextoValor.ReadOnly = True
        Me.TextoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValor.Size = New System.Drawing.Size(89, 19)
        Me.TextoValor.TabIndex = 8
        Me.TextoValor.Text = ""
        '
        'TextoValorMulti
        '
        Me.TextoValorMulti.AcceptsReturn = True
        Me.TextoValorMulti.AutoSize = False
        Me.TextoValorMulti.BackColor = System.Drawing.SystemColors.Window
        Me.TextoValorMulti.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoValorMulti.Enabled = False
        Me.TextoValorMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoValorMulti.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoValorMulti.Location = New System.Drawing.Point(144, 192)
        Me.TextoValorMulti.MaxLength = 10
        Me.TextoValorMulti.Name = "TextoValorMulti"
        Me.TextoValorMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoValorMulti.Size = New System.Drawing.Size(112, 19)
        Me.TextoValorMulti.TabIndex = 5
        Me.TextoValorMulti.Text = ""
        '
        'TextoConcepto
        '
        Me.TextoConcepto.AcceptsReturn = True
        Me.TextoConcepto.AutoSize = False
        Me.TextoConcepto.BackColor = System.Drawing.SystemColors.Window
        Me.TextoConcepto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoConcepto.Enabled = False
        Me.TextoConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoConcepto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoConcepto.Location = New System.Drawing.Point(16, 104)
        Me.TextoConcepto.MaxLength = 0
        Me.TextoConcepto.Name = "TextoConcepto"
        Me.TextoConcepto.ReadOnly = True
        Me.TextoConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoConcepto.Size = New System.Drawing.Size(241, 19)
        Me.TextoConcepto.TabIndex = 7
        Me.TextoConcepto.Text = ""
        '
        'TextoEmpleadoValor
        '
        Me.TextoEmpleadoValor.AcceptsReturn = True
        Me.TextoEmpleadoValor.AutoSize = False
        Me.TextoEmpleadoValor.BackColor = System.Drawing.SystemColors.Window
        Me.TextoEmpleadoValor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextoEmpleadoValor.Enabled = False
        Me.TextoEmpleadoValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextoEmpleadoValor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextoEmpleadoValor.Location = New System.Drawing.Point(16, 40)
        Me.TextoEmpleadoValor.MaxLength = 0
        Me.TextoEmpleadoValor.Name = "TextoEmpleadoValor"
        Me.TextoEmpleadoValor.ReadOnly = True
        Me.TextoEmpleadoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextoEmpleadoValor.Size = New System.Drawing.Size(241, 19)
        Me.TextoEmpleadoValor.TabIndex = 6
        Me.TextoEmpleadoValor.Text = ""
        '
        'EtiquetaCorreccion
        '
        Me.EtiquetaCorreccion.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaCorreccion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaCorreccion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaCorreccion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaCorreccion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaCorreccion.Location = New System.Drawing.Point(16, 128)
        Me.EtiquetaCorreccion.Name = "EtiquetaCorreccion"
        Me.EtiquetaCorreccion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaCorreccion.Size = New System.Drawing.Size(241, 40)
        Me.EtiquetaCorreccion.TabIndex = 24
        Me.EtiquetaCorreccion.Text = "Ingrese el nuevo valor de multi. corregido del concepto de liquidación y empleado" & _
        " seleccionado"
        Me.EtiquetaCorreccion.Visible = False
        '
        'EtiquetaIngresado
        '
        Me.EtiquetaIngresado.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaIngresado.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaIngresado.Enabled = False
        Me.EtiquetaIngresado.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaIngresado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaIngresado.Location = New System.Drawing.Point(280, 24)
        Me.EtiquetaIngresado.Name = "EtiquetaIngresado"
        Me.EtiquetaIngresado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaIngresado.Size = New System.Drawing.Size(153, 17)
        Me.EtiquetaIngresado.TabIndex = 23
        Me.EtiquetaIngresado.Text = "Conceptos horarios ingresados :"
        '
        'EtiquetaValor
        '
        Me.EtiquetaValor.AutoSize = True
        Me.EtiquetaValor.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValor.Enabled = False
        Me.EtiquetaValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValor.Location = New System.Drawing.Point(16, 176)
        Me.EtiquetaValor.Name = "EtiquetaValor"
        Me.EtiquetaValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValor.Size = New System.Drawing.Size(36, 16)
        Me.EtiquetaValor.TabIndex = 22
        Me.EtiquetaValor.Text = "Valor :"
        '
        'EtiquetaValorMulti
        '
        Me.EtiquetaValorMulti.AutoSize = True
        Me.EtiquetaValorMulti.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaValorMulti.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaValorMulti.Enabled = False
        Me.EtiquetaValorMulti.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaValorMulti.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaValorMulti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaValorMulti.Location = New System.Drawing.Point(144, 176)
        Me.EtiquetaValorMulti.Name = "EtiquetaValorMulti"
        Me.EtiquetaValorMulti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaValorMulti.Size = New System.Drawing.Size(120, 16)
        Me.EtiquetaValorMulti.TabIndex = 16
        Me.EtiquetaValorMulti.Text = "Valor de multiplicación :"
        '
        'EtiquetaConcepto
        '
        Me.EtiquetaConcepto.AutoSize = True
        Me.EtiquetaConcepto.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaConcepto.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaConcepto.Enabled = False
        Me.EtiquetaConcepto.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaConcepto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaConcepto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaConcepto.Location = New System.Drawing.Point(16, 88)
        Me.EtiquetaConcepto.Name = "EtiquetaConcepto"
        Me.EtiquetaConcepto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaConcepto.Size = New System.Drawing.Size(127, 16)
        Me.EtiquetaConcepto.TabIndex = 15
        Me.EtiquetaConcepto.Text = "Concepto de liquidación :"
        '
        'EtiquetaEmpleadoValor
        '
        Me.EtiquetaEmpleadoValor.AutoSize = True
        Me.EtiquetaEmpleadoValor.BackColor = System.Drawing.SystemColors.Control
        Me.EtiquetaEmpleadoValor.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiquetaEmpleadoValor.Enabled = False
        Me.EtiquetaEmpleadoValor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EtiquetaEmpleadoValor.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiquetaEmpleadoValor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EtiquetaEmpleadoValor.Location = New System.Drawing.Point(16, 24)
        Me.EtiquetaEmpleadoValor.Name = "EtiquetaEmpleadoValor"
        Me.EtiquetaEmpleadoValor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiquetaEmpleadoValor.Size = New System.Drawing.Size(60, 16)
        Me.EtiquetaEmpleadoValor.TabIndex = 14
        Me.EtiquetaEmpleadoValor.Text = "Empleado :"
        '
        'BotonDatos
        '
        Me.BotonDatos.BackColor = System.Drawing.SystemColors.Control
        Me.BotonDatos.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonDatos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonDatos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonDatos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonDatos.Location = New System.Drawing.Point(640, 32)
        Me.BotonDatos.Name = "BotonDatos"
        Me.BotonDatos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonDatos.Size = New System.Drawing.Size(113, 25)
        Me.BotonDatos.TabIndex = 4
        Me.BotonDatos.Text = "&Valores de sueldo"
        '
        'BotonSalir
        '
        Me.BotonSalir.BackColor = System.Drawing.SystemColors.Control
        Me.BotonSalir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BotonSalir.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonSalir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonSalir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonSalir.Location = New System.Drawing.Point(640, 240)
        Me.BotonSalir.Name = "BotonSalir"
        Me.BotonSalir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonSalir.Size = New System.Drawing.Size(113, 25)
        Me.BotonSalir.TabIndex = 10
        Me.BotonSalir.Text = "&Cerrar ventana"
        '
        'BotonCalculo
        '
        Me.BotonCalculo.BackColor = System.Drawing.SystemColors.Control
        Me.BotonCalculo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCalculo.Enabled = False
        Me.BotonCalculo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BotonCalculo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCalculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BotonCalculo.Location = New System.Drawing.Point(640, 104)
        Me.BotonCalculo.Name = "BotonCalculo"
        Me.BotonCalculo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCalculo.Size = New System.Drawing.Size(113, 25)
        Me.BotonCalculo.TabIndex = 9
        Me.BotonCalculo.Text = "&Cálculo de valores"
        '
        'Image5
        '
        Me.Image5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image5.Image = CType(resources.GetObject("Image5.Image"), System.Drawing.Image)
        Me.Image5.Location = New System.Drawing.Point(680, 136)
        Me.Image5.Name = "Image5"
        Me.Image5.Size = New System.Drawing.Size(32, 32)
        Me.Image5.TabIndex = 18
        Me.Image5.TabStop = False
        '
        'Image3
        '
        Me.Image3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image3.Location = New System.Drawing.Point(680, 0)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(32, 32)
        Me.Image3.TabIndex = 19
        Me.Image3.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(680, 64)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(32, 32)
        Me.Image1.TabIndex = 20
        Me.Image1.TabStop = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(680, 200)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(32, 32)
        Me.Image2.TabIndex = 21
        Me.Image2.TabStop = False
        '
        'GSueldos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BotonSalir
        Me.ClientSize = New System.Drawing.Size(779, 532)
        Me.Controls.Add(Me.BotonCancelar)
        Me.Controls.Add(Me.DiseñoNombre)
        Me.Controls.Add(Me.DiseñoDatos)
        Me.Controls.Add(Me.BotonDatos)
        Me.Controls.Add(Me.BotonSalir)
        Me.Controls.Add(Me.BotonCalculo)
        Me.Controls.Add(Me.Image5)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "GSueldos"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Generación de sueldos"
        Me.DiseñoNombre.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.DiseñoSeleccion.ResumeLayout(False)
        Me.DiseñoEmpleado.ResumeLayout(False)
        Me.DiseñoConcepto.ResumeLayout(False)
        Me.DiseñoDatos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
