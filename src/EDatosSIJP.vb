Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Window that edits the layout of the SICOSS export file. Each row of SCampoSIJP is one field,
''' with its Inicio, Largo and Valor. The instance returned by DefInstance is reused until it is
''' disposed.
''' </summary>
Friend Class EDatosSIJP
	Inherits System.Windows.Forms.Form
    Private lvwColumnSorter As ListViewColumnSorter
    Private Shared m_vb6FormDefInstance As EDatosSIJP
    Private Shared m_InitializingDefInstance As Boolean
	Dim GrillaDatoFila As Integer
	Dim DatosNoGuardados As Boolean

    ''' <summary>
    ''' Registers this instance as the default when DefInstance is building it, or when this form's
    ''' type is the entry point's declaring type.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'Para el formulario de inicio, la primera instancia creada es la instancia predeterminada
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'Llamada necesaria para el Diseñador de Windows Forms
        InitializeComponent()
        ' The sorter can only be attached after InitializeComponent has created TablaDato.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.TablaDato.ListViewItemSorter = lvwColumnSorter
        ' Creating the form always makes it an MDI child of LanbeRen and shows both windows.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

    Public Shared Property DefInstance() As EDatosSIJP
        Get
            ' A closed, disposed window is replaced by a new one on the next access.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New EDatosSIJP()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As EDatosSIJP)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click


        ' The formula window starts from the current numeric expression.
        EFormula.DefInstance.TextoExpresionFormula.Text = Me.TextoValorNumerico.Text
        Operacion.SubLlamarEFormula(Me.TextoValorNumerico)

    End Sub
	
	Private Sub BotonListado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonListado.Click


        ' Printing only happens if the field query reported no error.
        Dim Salida As Boolean = True
        'Tratamiento de errores. A partir del siguiente comando, en caso
        '   un caso de error no se interumpe el programa
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' From here on, Err.Number after each dialog reports any error raised since this line,
        ' including loading the icon file.
        On Error Resume Next
        ' Sorted by Inicio so the listing follows the order of the file.
        Operacion.SubAbrirTablaBD("SELECT NombreCampo, Tipo, Expresion, Valor, Inicio, Largo FROM SCampoSIJP ORDER BY Inicio")
        If Not Comentario.FunErrorADONET() Then
            ' PrintPage reads this text, so it must be rebuilt before the dialog opens.
            InformacionImpresion = ""
            For Variable.Ciclo = 0 To TTabla.Rows.Count - 1
                Dim Registro As DataRow = TTabla.Rows(Variable.Ciclo)
                ' Each field gives two lines plus a blank one, and every line ends in CR LF and a
                ' tab, so the following line starts indented.
                Me.InformacionImpresion = Me.InformacionImpresion & ("Campo : " & Registro.Item("NombreCampo").ToString & "  Tipo : " & Registro.Item("Tipo").ToString & "    T. Expr. : " & Registro.Item("Expresion").ToString & "  Inicio : " & Registro.Item("Inicio").ToString & "  Largo : " & Registro.Item("Largo").ToString) & vbCrLf & vbTab
                InformacionImpresion = InformacionImpresion & "Expresión : " & Registro.Item("Valor").ToString & vbCrLf & vbTab
                InformacionImpresion &= vbCrLf & vbTab
            Next
        Else
            Salida = False
        End If
        If Salida Then

            '   Ventana de previsualización de impresión
            If Me.CheckPrevisualizar.Checked Then
                Dim VentanaVisualizacion As New System.Windows.Forms.PrintPreviewDialog
                With VentanaVisualizacion
                    ' The preview renders through the same PrintDocumento and PrintPage handler as
                    ' real printing.
                    .Document = Me.PrintDocumento
                    .Text = "TelteRix LanbeRen 2010"
                    .Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\TelteRix.ico")
                    .ShowDialog()
                    .Document.PrintController = New System.Drawing.Printing.StandardPrintController
                End With
                If Err.Number Then
                    System.Windows.Forms.MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Previsualización de impresión." & vbCrLf & _
                    "Error : " & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End If

            Else

                '   Ventana de impresión estandar de Windows
                Dim VentanaConfiguracion As New System.Windows.Forms.PrintDialog
                With VentanaConfiguracion
                    .Document = Me.PrintDocumento
                    ' Lets the user pick FromPage and ToPage, which PrintPage reads.
                    .AllowSomePages = True
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Me.PrintDocumento.Print()
                    End If
                End With
                If Err.Number Then
                    System.Windows.Forms.MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & Err.Description, "ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión.", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End If
            End If
        End If
        On Error GoTo 0

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
	
	Private Sub BotonModificar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonModificar.Click

        On Error Resume Next
        ' The field name comes from the Campo column (index 2). Single quotes are doubled so the
        ' name stays a valid SQL literal.
        Operacion.SubAbrirTablaBD("SELECT NombreCampo, Inicio, Largo, Valor, Tipo FROM SCampoSIJP WHERE NombreCampo = '" & Replace(TablaDato.SelectedItems(0).SubItems(2).Text, "'", "''") & "'")
        If Not Comentario.FunErrorADONET Then

            '   Se lleva el resultado de la base de datos a una variable tipo
            '   reistro de tabla
            Dim Registro As DataRow = TTabla.Rows(0)
            ' Err.Number still 0 here means Rows(0) existed. An empty result raises an error and
            ' ends in the "no existe" message.
            If Err.Number = 0 Then

                '   De haber existido el registro en la tabla se procede a su
                '   modificación
                Registro.Item("Inicio") = TextoInicio.Text
                Registro.Item("Largo") = TextoLargo.Text
                ' Fixed fields never keep an expression. "No aplicable" is the text the grid and
                ' the selection handler test to disable both expression boxes.
                If Registro.Item("Tipo") = "F" Then
                    Registro.Item("Valor") = "No aplicable"
                Else '   Caso contrario se registra la expresión de acuerdo a su
                    '   opción elegida
                    If TablaDato.SelectedItems(0).SubItems(1).Text = "Numérico" Then
                        Registro.Item("Valor") = TextoValorNumerico.Text
                    Else
                        Registro.Item("Valor") = TextoValorAlfanumerico.Text
                    End If
                End If
                ' Any error while assigning Inicio, Largo or Valor, for example non-numeric text,
                ' is caught here before anything is written.
                If Err.Number = 0 Then

                    '   Proceso de grabación y actualización de la base de datos
                    Variable.BDTabla.Update(TTabla)
                    TTabla.AcceptChanges()
                    If Err.Number Then
                        MsgBox("El campo no puede ser modificado.", 16)
                    Else
                        MsgBox("El campo se modificó con éxito.", 64)
                        ' Only Variable fields offer to copy the generic expression to every
                        ' employee.
                        If TablaDato.SelectedItems(0).SubItems(0).Text = "Variable" Then
                            ' 292 is YesNo (4) + Question (32) + DefaultButton2 (256), so No is
                            ' the default answer.
                            If MsgBox("El campo se modificó con éxito. ¿Desea trasladar el valor de Expresión genérica a todos los empleados?", 292) = MsgBoxResult.Yes Then
                                ' TTabla2 gets one row per employee for this field.
                                Operacion.SubAbrirTablaBD2("SELECT Legajo, NombreCampo, Apellido, Nombre, Valor FROM SEmpleadosCampoSIJP WHERE NombreCampo = '" & Replace(TablaDato.SelectedItems(0).SubItems(2).Text, "'", "''") & "'")
                                ' If the employee query fails, the flag reset and the grid refresh
                                ' below are skipped.
                                If Comentario.FunErrorADONET Then Exit Sub
                                For Variable.Ciclo = 0 To TTabla2.Rows.Count - 1
                                    Dim Registro2 As DataRow = TTabla2.Rows(Variable.Ciclo)
                                    If TablaDato.SelectedItems(0).SubItems(1).Text = "Numérico" Then
                                        Registro2.Item("Valor") = TextoValorNumerico.Text
                                    Else
                                        Registro2.Item("Valor") = TextoValorAlfanumerico.Text
                                    End If
                                    ' Each employee row is saved as it changes, so a failure can
                                    ' name the employee by Legajo and name.
                                    BDTabla2.Update(TTabla2)
                                    TTabla2.AcceptChanges()
                                    If Err.Number Then
                                        MsgBox("Para el empleado   " & UCase(Registro2.Item("Legajo").ToString & "  " & Registro2.Item("Apellido").ToString & " " & Registro2.Item("Nombre").ToString) & "   la expresión genérica no ha podido ser trasladada.", 64)
                                    End If
                                Next
                            End If
                        End If
                        ' Clearing the flag keeps Closing from asking to save again.
                        Me.DatosNoGuardados = False
                        ' Rebuilds the grid from the database so it shows the saved values.
                        EDatosSIJP_Activated(Me, New System.EventArgs())
                    End If
                Else
                    MsgBox("Los datos no son correctos." & "   Error : " & Err.Description, 16)
                End If
            Else
                MsgBox("El registro no puede ser modificado ya que no existe.", 16)
            End If
        End If
        On Error GoTo 0

    End Sub
	
	Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        ' The menu entry is re-enabled before Close, and stays enabled even if Closing cancels the
        ' close.
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(9).MenuItems(3).Enabled = True
        Close()
    End Sub
	
    ''' <summary>
    ''' Runs every time the window gains focus, so the grid is always rebuilt from SCampoSIJP.
    ''' </summary>
    Private Sub EDatosSIJP_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        Operacion.SubVerEstadoVentana(Me)
        ' Pending edits stay in the boxes, so the grid is not rebuilt until they are saved.
        If DatosNoGuardados Then Exit Sub

        'Tratamiento de errores. A partir del siguiente comando, en caso
        '   un caso de error no se interumpe el programa
        On Error Resume Next
        Operacion.SubAbrirTablaBD("SELECT NombreCampo, Tipo, Expresion, Valor, Inicio, Largo FROM SCampoSIJP ORDER BY Inicio, NombreCampo")
        If Not Comentario.FunErrorADONET() Then
            On Error GoTo 0
            Me.TablaDato.Items.Clear()
            ' Without the sorter while rows are added, each new row stays last until its cells
            ' are filled; setting it back sorts by the column the user chose.
            Me.TablaDato.ListViewItemSorter = Nothing
            'Se realiza un ciclo para incorporar todos los datos del formulario
            For Variable.Ciclo = 0 To TTabla.Rows.Count - 1
                Dim GrillaDatoFila As Integer
                Dim Registro As DataRow = TTabla.Rows(Variable.Ciclo)
                '   Es necesario cambiar el siguiente comando, ya que cuando
                '   es nuevo, añade automáticamente una grialla cuando esta
                '   hecha solo la primer grilla, por eso se resta un
                '   item para que ubique la siguente grilla y evitar
                '   confusiones
                With TablaDato
                    ' Count - 1 is taken before Add, so the new item always lands at
                    ' GrillaDatoFila + 1. For example, with 3 rows already listed, GrillaDatoFila
                    ' is 2 and the new row is Items(3). The second argument of Add is the image
                    ' index, not a position. This local also shadows the form-level
                    ' GrillaDatoFila.
                    GrillaDatoFila = ((.Items.Count) - 1)
                    ' Tipo "F" is shown as Fijo and anything else as Variable. Expresion "A" is
                    ' Alfa numérico and anything else Numérico.
                    If Registro.Item("Tipo").ToString = "F" Then
                        .Items.Add("Fijo", GrillaDatoFila)
                    Else
                        .Items.Add("Variable", GrillaDatoFila)
                    End If
                    If Registro.Item("Expresion").ToString = "A" Then
                        .Items(GrillaDatoFila + 1).SubItems.Add("Alfa numérico")
                    Else
                        .Items(GrillaDatoFila + 1).SubItems.Add("Numérico")
                    End If
                    .Items(GrillaDatoFila + 1).SubItems.Add(Registro.Item("NombreCampo").ToString)
                    .Items(GrillaDatoFila + 1).SubItems.Add(Registro.Item("Inicio").ToString)
                    .Items(GrillaDatoFila + 1).SubItems.Add(Registro.Item("Largo").ToString)
                    If Registro.Item("Tipo").ToString = "F" Then
                        ' Fixed rows show "No aplicable" whatever Valor holds.
                        .Items(GrillaDatoFila + 1).SubItems.Add("No aplicable")
                    Else
                        .Items(GrillaDatoFila + 1).SubItems.Add(Registro.Item("Valor").ToString)
                    End If
                End With
            Next
            Me.TablaDato.ListViewItemSorter = lvwColumnSorter
            ' After Items.Clear no row is selected, so this call only empties the text boxes.
            TablaDato_SelectedIndexChanged(TablaDato, New System.EventArgs)
        End If
    End Sub
    'UPGRADE_WARNING: El evento EDatosSIJP.Load se puede desencadenar cuando se muestra el formulario    
    Private Sub EDatosSIJP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        With Me
            ' Sizes are given in VB6 twips. At 96 dpi, 6135 twips / 15 = 409 pixels high and 11445
            ' / 15 = 763 wide.
            .Height = VB6.TwipsToPixelsY(6135)
            .Width = VB6.TwipsToPixelsX(11445)
            .Top = VB6.TwipsToPixelsY(200)
            .Left = VB6.TwipsToPixelsX(10)
        End With
        Icono.SubIconListado(Me.Image1)
        Icono.SubIconRegistrar(Me.Image3)
        Icono.SubIconSalir(Me.Image2)
        With Me.TablaDato
            .FullRowSelect = True
            'Titulo
            Dim X As ListView.ColumnHeaderCollection = .Columns
            ' The column order fixes the SubItems indexes used everywhere else: 1 Expresión, 2
            ' Campo, 3 Inicio, 4 Largo, 5 Sintaxis genérica. The sort code also relies on 3 and 4
            ' being numeric.
            X.Add("Tipo", 70, HorizontalAlignment.Left)
            X.Add("Expresión", 90, HorizontalAlignment.Left)
            X.Add("Campo", 200, HorizontalAlignment.Left)
            X.Add("Inicio", 50, HorizontalAlignment.Right)
            X.Add("Largo", 50, HorizontalAlignment.Right)
            X.Add("Sintaxis genérica", 200, HorizontalAlignment.Left)
        End With
    End Sub
    
	''' <summary>
	''' Both arguments are only read.
	''' </summary>
	Private Sub SubActivarDesactivar(ByRef Alfanumerico As Boolean, ByRef Numerico As Boolean)
        Me.TextoValorAlfanumerico.Enabled = Alfanumerico
        Me.EtiquetaValorAlfanumerico.Enabled = Alfanumerico
        Me.TextoValorNumerico.Enabled = Numerico
        Me.EtiquetaValorNumerico.Enabled = Numerico
        Me.BotonFormula.Enabled = Numerico
    End Sub
    Private Sub TextoInicio_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoInicio.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        '   Variable para detectar si se realizaron cambios sin registrar
        Me.DatosNoGuardados = True

        '   Función local, por la cual, evalúa números enteros sin tener en
        '   cuenta, inclusive, el carácter de punto
        Operacion.SubCondicionNumeroEntero(Me.TextoInicio, KeyAscii)

        ' A KeyAscii of 0 after the check discards the key.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	Private Sub TextoLargo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoLargo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        '   Variable para detectar si se realizaron cambios sin registrar
        Me.DatosNoGuardados = True

        '   Función local, por la cual, evalúa números enteros sin tener en
        '   cuenta, inclusive, el carácter de punto
        Operacion.SubCondicionNumeroEntero(Me.TextoLargo, KeyAscii)

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	Private Sub TextoValorAlfanumerico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorAlfanumerico.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        '   Variable para detectar si se realizaron cambios sin registrar
        Me.DatosNoGuardados = True
        ' KeyAscii is not changed in this handler, so only a Chr(0) key is discarded.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
	''' <summary>
	''' This box is ReadOnly and is normally filled from the formula window.
	''' </summary>
	Private Sub TextoValorNumerico_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValorNumerico.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        '   Variable para detectar si se realizaron cambios sin registrar
        Me.DatosNoGuardados = True
        Operacion.SubCondicionVentanaEcuacion()
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
	''' <summary>
	''' Before the window closes, it first offers to save pending edits. It then checks that the
	''' fields with a position follow each other without gaps or overlaps.
	''' </summary>
	Private Sub EDatosSIJP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim TextoCampo As String
        Dim InicioCampoTabla As Integer
        Dim LargoCampoTabla As Integer


        If Me.DatosNoGuardados Then
            If MsgBox("Realizó cambios que no han sido registrados. ¿Desea registrarlos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                'No se cierra la ventana
                Me.BotonModificar_Click(Me.BotonModificar, New System.EventArgs)
                ' Closing is cancelled after saving, so the user sees the save result and must
                ' close again to run the checks below.
                e.Cancel = True
                Exit Sub
            End If
        End If
        '   Verifico que los campos sean contíguos
        'Tratamiento de errores. A partir del siguiente comando, en caso
        '   un caso de error no se interumpe el programa
        On Error Resume Next
        ' Inicio = 0 marks fields that are not placed in the file, so they are left out of the
        ' contiguity check.
        Call Operacion.SubAbrirTablaBD("SELECT NombreCampo, Inicio, Largo FROM SCampoSIJP WHERE Inicio <> 0 ORDER BY Inicio")
        For Variable.Ciclo = 0 To TTabla.Rows.Count - 1
            Dim RegistroA As DataRow = TTabla.Rows(Variable.Ciclo)
            TextoCampo = RegistroA.Item("NombreCampo").ToString
            InicioCampoTabla = CInt(RegistroA.Item("Inicio").ToString)
            LargoCampoTabla = CInt(RegistroA.Item("Largo").ToString)
            If TextoCampo = "Cónyuge" Then
                If LargoCampoTabla <> 1 Then
                    If MsgBox("En el campo CONYUGE el largo es necesario que sea 1 en vez de " & CStr(LargoCampoTabla) & ". En esta situación no será posible realizar la exportación. ¿Desea anular la salida de la ventana para solucionar el problema?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            ElseIf TextoCampo = "CUIL" Then
                If LargoCampoTabla <> 11 Then
                    If MsgBox("En el campo CUIL el largo es necesario que sea 11 en vez de " & CStr(LargoCampoTabla) & ". En esta situación no será posible realizar la exportación. ¿Desea anular la salida de la ventana para solucionar el problema?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If
            ' On the last row there is no Rows(i + 1), and the error raised there is what ends the
            ' loop.
            Dim RegistroB As DataRow = TTabla.Rows(Variable.Ciclo + 1)
            If Err.Number Then
                Exit For
            End If
            ' Each field must start right where the previous one ends. For example, CUIL at Inicio
            ' 1 with Largo 11 means the next field must start at 12.
            If CDbl(RegistroB.Item("Inicio").ToString) <> InicioCampoTabla + LargoCampoTabla Then
                If MsgBox("Entre los campos " & UCase(TextoCampo) & " y " & UCase(RegistroB.Item("NombreCampo").ToString) & " existe un error de datos entre Largo e Inicio. En esta situación no será posible realizar la exportación. ¿Desea anular la salida de la ventana para solucionar el problema?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    ' Unlike the length checks, this one does not exit, so later pairs are still
                    ' checked and can ask again.
                    e.Cancel = True
                End If
            End If
        Next
        On Error GoTo 0
    End Sub
	
	''' <summary>
	''' Prints InformacionImpresion one page per call. The Static counters carry across pages and
	''' are reset only once the last page has been sent.
	''' </summary>
	Private Sub PrintDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumento.PrintPage
        Static NumeroCaracter As Integer, PaginaActual As Integer
        Dim FuenteCuerpo As New System.Drawing.Font("Courier New", 8)
        Dim FuenteTitulo As New System.Drawing.Font("Times New Roman", 25, System.Drawing.FontStyle.Bold)
        Dim CaracteresEstimados, CaracteresPorPagina, AnchoCuerpo, MargenIzquierdoCuerpo, MargenSuperiorCuerpo, CaracterEfectivo As Integer
        Dim RectanguloCuerpo As System.Drawing.RectangleF
        Dim AnchoLargoCuerpo, Extra As Integer
        Dim RegistroBD As DataRow
        ' These override the left, right and top margins chosen in the page setup dialog on every
        ' page.
        With Me.PrintDocumento.DefaultPageSettings
            'Margen izquierdo
            .Margins.Left = 35


            'Margen derecho
            .Margins.Right = 5

            'Margen superior
            .Margins.Top = 170

            'Calculo la cantidad aproximada de caracteres por cada una de las páginas
            AnchoLargoCuerpo = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            ' Example on Letter paper (850 x 1100) with the default bottom margin of 100: the body
            ' is 850 - 35 - 5 = 810 wide and 1100 - 170 - 100 = 830 high.
            AnchoCuerpo = .PaperSize.Width - .Margins.Left - .Margins.Right
            MargenIzquierdoCuerpo = .Margins.Left
            MargenSuperiorCuerpo = .Margins.Top
        End With
        'Verifico si la impresión fee horizontal o vertical para intercambiar el ancho y largo del cuerpo
        If Me.PrintDocumento.DefaultPageSettings.Landscape Then
            ' PaperSize is always given in portrait, so width and height are swapped for
            ' landscape.
            Extra = AnchoLargoCuerpo
            AnchoLargoCuerpo = AnchoCuerpo
            AnchoCuerpo = Extra
        End If

        'Estimo en base a la cantidad de caracteres entre le largo y ancho del cuerpo de impresión 
        CaracteresPorPagina = CInt(AnchoLargoCuerpo / Me.Font.Height)
        RectanguloCuerpo = New System.Drawing.RectangleF(MargenIzquierdoCuerpo, MargenSuperiorCuerpo, AnchoCuerpo, AnchoLargoCuerpo)

        'Estimo la cantidad de caracteres posibles por cuerpo
        With e.Graphics

            Dim Formato As New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.LineLimit)

            'Analizo solo un conjunto de datos estimado para no sobrecargar el proceso
            While NumeroCaracter < Me.InformacionImpresion.Length
                PaginaActual += 1

                'Aproximación de la cantidad de carcteres en cada hoja
                e.Graphics.MeasureString(Mid(Me.InformacionImpresion, NumeroCaracter + 1), FuenteCuerpo, New System.Drawing.SizeF(AnchoCuerpo, AnchoLargoCuerpo), Formato, CaracteresEstimados, CaracterEfectivo)


                'Los caracteres a imprimir los evaluo hasta el limite de la estimación
                'busco las coincidencias
                If PaginaActual >= Me.PrintDocumento.PrinterSettings.FromPage And PaginaActual <= Me.PrintDocumento.PrinterSettings.ToPage Or Me.PrintDocumento.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
                    'Tratamiento de errores. A partir del siguiente comando, en caso
                    '   un caso de error no se interumpe el programa
                    On Error Resume Next
                    ' The Empleador shown in the header comes from the first row, so SCampoSIJP
                    ' must hold at least one row for a page to be drawn.
                    Operacion.SubAbrirTablaBD("SELECT * FROM SCampoSIJP")
                    RegistroBD = TTabla.Rows(0)
                    If Comentario.FunErrorADONET Then Exit Sub
                    On Error GoTo 0
                    ' Fixed coordinates in hundredths of an inch place the header above the 170
                    ' top margin.
                    .DrawString("Listado de Campos", FuenteTitulo, System.Drawing.Brushes.Blue, 270, 60)
                    .DrawLine(System.Drawing.Pens.Red, 35, 104, 800, 104)
                    .DrawString(CStr(System.DateTime.Today) & "  Empleador : " & RegistroBD.Item("Empleador").ToString, FuenteCuerpo, System.Drawing.Brushes.Black, 35, 112)
                    .DrawLine(System.Drawing.Pens.Red, 35, 130, 800, 130)
                    .DrawString(Mid(Me.InformacionImpresion, NumeroCaracter + 1), FuenteCuerpo, System.Drawing.Brushes.Black, RectanguloCuerpo, Formato)
                    NumeroCaracter += CaracteresEstimados
                    Exit While

                End If
                ' Pages outside the chosen range are only measured, which moves NumeroCaracter
                ' forward without drawing anything.
                NumeroCaracter += CaracteresEstimados
            End While

            'Verifico si va a imprimir todo (puedo pedir selección de páginas)
            If Me.PrintDocumento.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages Then
                If NumeroCaracter < Me.InformacionImpresion.Length Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False

                    'Reinicio la cantidad de caracteres
                    NumeroCaracter = 0
                    'Reinicio el paginador
                    PaginaActual = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                End If
            Else
                If NumeroCaracter < Me.InformacionImpresion.Length And PaginaActual < Me.PrintDocumento.PrinterSettings.ToPage Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False

                    'Reinicio la cantidad de caracteres
                    NumeroCaracter = 0
                    'Reinicio el paginador
                    PaginaActual = 0
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                End If
            End If
        End With
    End Sub
	
	Private Sub Image2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Image2.Click

    End Sub
	
	Private Sub BotonCImpresion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BotonCImpresion.Click

        'A partir del siguiente comando, en caso
        '   un caso de error, se genera un mensaje con la descripción del error
        Dim VentanaConfiguracion As System.Windows.Forms.PageSetupDialog
        Try
            VentanaConfiguracion = New System.Windows.Forms.PageSetupDialog
            With VentanaConfiguracion
                .Document = Me.PrintDocumento
                ' The dialog edits the document's own page settings.
                .PageSettings = Me.PrintDocumento.DefaultPageSettings
            End With
            If VentanaConfiguracion.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                'Seteo la impresora con el resultado de la selección
                Me.PrintDocumento.DefaultPageSettings = VentanaConfiguracion.PageSettings
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("ATENCION: Ocurrió un error al intentar mostrar la Configuración de impresión." & vbCrLf & _
            " Error : " & ex.Message, "Configuración de impresión", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
	''' <summary>
	''' Empties every TextBox placed directly on the form, not inside a container.
	''' </summary>
	Private Sub SubLimpiarTexto()
		Dim Current As System.Windows.Forms.Control
		For	Each Current In Me.Controls
            If TypeOf Current Is System.Windows.Forms.TextBox Then
                Current.Text = ""
            End If
        Next

    End Sub
	''' <summary>
	''' Loads the selected row into the edit boxes. A "No aplicable" value disables both expression
	''' boxes.
	''' </summary>
	Private Sub TablaDato_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaDato.SelectedIndexChanged
        Dim Alfanumerico As Boolean
        Dim Numerico As Boolean

        'Elimino cualquier dato existente en los cuadros de texto
        TextoValorAlfanumerico.Text = ""
        TextoValorNumerico.Text = ""
        TextoInicio.Text = ""
        TextoLargo.Text = ""

        'Llevo todos los cuadros de texto a nulos
        Call SubLimpiarTexto()

        With TablaDato
            If .SelectedItems.Count > 0 Then
                TextoInicio.Text = .SelectedItems(0).SubItems(3).Text
                TextoLargo.Text = .SelectedItems(0).SubItems(4).Text
                If .SelectedItems(0).SubItems(1).Text = "Numérico" Then
                    If Not .SelectedItems(0).SubItems(5).Text = "No aplicable" Then
                        Call Me.SubActivarDesactivar(False, True)
                        TextoValorNumerico.Text = .SelectedItems(0).SubItems(5).Text
                    Else
                        Call Me.SubActivarDesactivar(False, False)
                    End If
                Else
                    If Not .SelectedItems(0).SubItems(5).Text = "No aplicable" Then
                        Call Me.SubActivarDesactivar(True, False)
                        TextoValorAlfanumerico.Text = .SelectedItems(0).SubItems(5).Text
                    Else
                        Call Me.SubActivarDesactivar(False, False)
                    End If
                End If
                'Indico que se cargaron los datos sin modificación... que no se
                '   informe que se realizaron modificaciones sin registrar
                Me.DatosNoGuardados = False
            End If
        End With


    End Sub

    Private Sub TablaDato_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaDato.ColumnClick
        ' Determine if the clicked column is already the column that is
        '   being sorted.
        '--------------------------------------------------------
        If e.Column = Me.lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending Then
                Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            Me.lvwColumnSorter.SortColumn = e.Column
            Me.lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        If e.Column = 3 Or e.Column = 4 Then
            Me.lvwColumnSorter.DataType = "Numeric"
        Else
            Me.lvwColumnSorter.DataType = "String"
        End If
        Me.TablaDato.Sort()
    End Sub

    '''''''''''''''''Variables añadidas para el manejo de impresión'''''''''''''''''
    Private InformacionImpresion As String
 End Class
