' Lets the user pick a payroll concept from SConceptos and add it to the payroll and employee
' currently selected in ISueldos. On load, the list is filled with concepts whose category is 'Sin
' Categoría' or matches the employee's own category. Selecting a row re-reads that concept to fill
' TextoValor and TextoMulti, and enables controls according to its type. Accepting writes a row to
' Parcial, and also to Valores for FHorario concepts, appends the concept to
' ISueldos.TablaConcepto, triggers the ISueldos calculation and closes. Each
' Operacion.SubAbrirTabla* call is followed by reads of the matching shared TTabla* table, so
' those calls must come first. ValorNetoLetras separately turns an amount below one million into
' Spanish words.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class IAConcepto
    ''' <summary>
    ''' Comparer attached to TablaConceptoDisponible in the constructor. ColumnClick changes its
    ''' column, order and data type before each Sort.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Registers this instance as the shared default instance when none exists yet. That happens
    ''' either while DefInstance is constructing it, or when the program's entry point type is this
    ''' form. The Try swallows any exception from the entry-point lookup, so construction still
    ''' completes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
        ' The sorter must be assigned after InitializeComponent, because the ListView only exists
        ' once the designer code has run.
        lvwColumnSorter = New ListViewColumnSorter
        TablaConceptoDisponible.ListViewItemSorter = lvwColumnSorter
    End Sub

#Region "Agregando esta línea área cargada por LanbeRen 6.0 25/02/2005"
    Private Shared m_vb6FormDefInstance As IAConcepto
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Lazily creates the form when no instance exists or the previous one was disposed, so closing
    ''' the window and asking again yields a fresh form. m_InitializingDefInstance is true only
    ''' around the New call, which lets the constructor store itself as the default instance.
    ''' </summary>
    Public Shared Property DefInstance() As IAConcepto
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New IAConcepto
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As IAConcepto)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private GrillaConceptoDisponibleFila As Integer '       Almacena la fila activa seleccionada
    Private ResultadoFormulaCondicional As Boolean '       Determina si el resultado de la ecuación condicional existe
    Private ResultadoFormula As Single '       Almacena el resultado de la ecuación
    Private ResultadoFuncion As Single '       Almacena el resultado de la ecuación adicional a la fórmula principal
    Private EcuacionMulti As String '       Almacena los datos de la EcuaciónMulti
    Private EcuacionValor As String '       Almacena los datos de la EcuaciónValor
    Private PosicionNumero, LongitudEcuacionesFormulaCondicional As Short '   Posición de los números en la ecuación y longitud de la ecuación
    Private EcuacionesFormulaCondicional As String '       Cadena de entrada de las ecuaciones para el cálculo de la fórmula
    Private NumeroFormulaMultiplicador As Single '       Almacena el resultado de la fórmula referentes al multiplicador
    'Obtiene el valor NETO en letras
    Public Sub ValorNetoLetras(ByRef TotalNeto As Single, ByRef NumeroEscrito As String)
        ' Writes the integer part three digits at a time, hundreds then tens then units, and
        ' appends the cents as 'con NN/100' when Str shows a decimal point. Example: 1250.5 gives
        ' Str " 1250", so the digits are "1250" (4 digits) and CadenaNeto is "001". The first pass
        ' writes "un " and "mil ", then reloads "250". The second pass adds "doscientos cincuenta
        ' ", and the cents add "con 50/100". With 0 the result stays empty. With seven or more
        ' digits only the message box is shown and NumeroEscrito is left empty.
        Dim ComparaMil, PrimerNumeroNetoMenor As Boolean
        Dim PrimerNumeroNeto As String
        Dim CadenaNeto, DosPrimerosNumerosNeto As String
        Dim SegundoNumeroNeto, TercerNumeroNeto As String
        Dim NumeroCalculoNeto As Integer
        NumeroEscrito = ""
        ' Str puts a leading space before non-negative numbers, so taking Len minus one characters
        ' from the right gives just the digit count.
        NumeroCalculoNeto = Len(VB.Right(Str(Fix(TotalNeto)), Len(Str(Fix(TotalNeto))) - 1))
        If NumeroCalculoNeto <= 3 Then
            ' Left-pads up to three digits with zeros. For example, 7 becomes "007" and 45 becomes
            ' "045", so positions 1, 2 and 3 are always hundreds, tens and units.
            CadenaNeto = New String("0"c, 3 - Len(VB.Right((Str(Fix(TotalNeto))), Len(Str(Fix(TotalNeto))) - 1))) & Microsoft.VisualBasic.Right((Str(Fix(TotalNeto))), Len(Str(Fix(TotalNeto))) - 1)
        ElseIf NumeroCalculoNeto <= 6 Then
            ' For four to six digits, only the thousands group is taken first. For example, 45300
            ' is padded to "045300" and its left three characters are "045". ComparaMil marks that
            ' a second pass for the lower group is needed.
            CadenaNeto = VB.Left(New String("0"c, 6 - Len(Trim(Str(Fix(TotalNeto))))) & Trim(Str(Fix(TotalNeto))), 3)
            ComparaMil = True
        Else
            MsgBox("El Total Neto del empleado supera el valor 1.000.000.-. Por favor, comuníquese con el proveedor del programa.   Error : " & Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The loop runs at most twice: once for the thousands group and once for the units group.
        ' The second pass starts only when ComparaMil was set, and the flag is cleared immediately
        ' after.
        Do
            System.Windows.Forms.Application.DoEvents()
            PrimerNumeroNeto = VB.Left(CadenaNeto, 1)
            Select Case PrimerNumeroNeto
                Case "1"
                    'Adiciona el caso especial para el número 100 en ciento.
                    If Mid(CadenaNeto, 2, 1) = "0" And Microsoft.VisualBasic.Right(CadenaNeto, 1) = "0" Then
                        ' 'cien' is used only when tens and units are both zero, as in "100".
                        ' "101" instead gives "ciento uno".
                        NumeroEscrito = NumeroEscrito & "cien "
                    Else
                        NumeroEscrito = NumeroEscrito & "ciento "
                    End If
                Case "2"
                    NumeroEscrito = NumeroEscrito & "doscientos "
                Case "3"
                    NumeroEscrito = NumeroEscrito & "trescientos "
                Case "4"
                    NumeroEscrito = NumeroEscrito & "cuatrocientos "
                Case "5"
                    NumeroEscrito = NumeroEscrito & "quinientos "
                Case "6"
                    NumeroEscrito = NumeroEscrito & "seiscientos "
                Case "7"
                    NumeroEscrito = NumeroEscrito & "setecientos "
                Case "8"
                    NumeroEscrito = NumeroEscrito & "ochocientos "
                Case "9"
                    NumeroEscrito = NumeroEscrito & "novecientos "
            End Select
            SegundoNumeroNeto = Mid(CadenaNeto, 2, 1)
            Select Case SegundoNumeroNeto
                Case "1"
                    ' A tens digit of 1 selects the irregular words diez to diecinueve from the
                    ' units digit. PrimerNumeroNetoMenor then suppresses the separate units word
                    ' and the 'y'.
                    DosPrimerosNumerosNeto = Microsoft.VisualBasic.Right(CadenaNeto, 1)
                    Select Case DosPrimerosNumerosNeto
                        Case "0"
                            NumeroEscrito = NumeroEscrito & "diez "
                        Case "1"
                            NumeroEscrito = NumeroEscrito & "once "
                        Case "2"
                            NumeroEscrito = NumeroEscrito & "doce "
                        Case "3"
                            NumeroEscrito = NumeroEscrito & "trece "
                        Case "4"
                            NumeroEscrito = NumeroEscrito & "catorse "
                        Case "5"
                            NumeroEscrito = NumeroEscrito & "quince "
                        Case "6"
                            NumeroEscrito = NumeroEscrito & "dieciséis "
                        Case "7"
                            NumeroEscrito = NumeroEscrito & "diecisiete "
                        Case "8"
                            NumeroEscrito = NumeroEscrito & "dieciocho "
                        Case "9"
                            NumeroEscrito = NumeroEscrito & "diecinueve "
                    End Select
                    PrimerNumeroNetoMenor = True
                Case "2"
                    NumeroEscrito = NumeroEscrito & "veinte "
                Case "3"
                    NumeroEscrito = NumeroEscrito & "treinta "
                Case "4"
                    NumeroEscrito = NumeroEscrito & "cuarenta "
                Case "5"
                    NumeroEscrito = NumeroEscrito & "cincuenta "
                Case "6"
                    NumeroEscrito = NumeroEscrito & "sesenta "
                Case "7"
                    NumeroEscrito = NumeroEscrito & "setenta "
                Case "8"
                    NumeroEscrito = NumeroEscrito & "ochenta "
                Case "9"
                    NumeroEscrito = NumeroEscrito & "noventa "
            End Select
            ' 'y' is inserted only between a non-zero tens word from veinte upward and a non-zero
            ' unit. For example, "045" gives "cuarenta y cinco", while "040" gives "cuarenta" and
            ' "015" gives "quince".
            If Microsoft.VisualBasic.Right(CadenaNeto, 1) <> "0" And Mid(CadenaNeto, 2, 1) <> "0" And PrimerNumeroNetoMenor <> True Then NumeroEscrito = NumeroEscrito & "y "
            If PrimerNumeroNetoMenor <> True Then
                TercerNumeroNeto = Microsoft.VisualBasic.Right(CadenaNeto, 1)   '       Obtiene el tercer número del número en miles
                Select Case TercerNumeroNeto
                    Case "1"
                        'Adiciona el caso especial para el número 1 en miles.
                        If ComparaMil Then
                            NumeroEscrito = NumeroEscrito & "un "
                        Else
                            NumeroEscrito = NumeroEscrito & "uno "
                        End If
                    Case "2"
                        NumeroEscrito = NumeroEscrito & "dos "
                    Case "3"
                        NumeroEscrito = NumeroEscrito & "tres "
                    Case "4"
                        NumeroEscrito = NumeroEscrito & "cuatro "
                    Case "5"
                        NumeroEscrito = NumeroEscrito & "cinco "
                    Case "6"
                        NumeroEscrito = NumeroEscrito & "seis "
                    Case "7"
                        NumeroEscrito = NumeroEscrito & "siete "
                    Case "8"
                        NumeroEscrito = NumeroEscrito & "ocho "
                    Case "9"
                        NumeroEscrito = NumeroEscrito & "nueve "
                End Select
            Else
                ' The teen flag is cleared here, so it cannot suppress the units of the next
                ' group.
                PrimerNumeroNetoMenor = False
            End If
            If (ComparaMil) Then    '       Evalúa si existe mil
                ' The last three characters of Str are the hundreds-and-below digits. They are
                ' always digits here, because this branch runs only for numbers with at least four
                ' digits.
                CadenaNeto = VB.Right(Str(Fix(TotalNeto)), 3)   '       Si existe mil obtiene el valor original del numero
                NumeroEscrito = NumeroEscrito & "mil "
                ComparaMil = False  '       Resetea el valor
            Else
                Exit Do
            End If
        Loop
        'Obtiene los valores decimales del número
        If InStr(Str(TotalNeto), ".") Then NumeroEscrito = NumeroEscrito & "con " & VB.Right(Str(CInt(TotalNeto * 100)), 2) & "/100"
    End Sub
    'Ordena los eventos de administración de teclas codigo ACSII de la variable Keyascii
    Private Sub TextoMulti_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoMulti.KeyPress
        ' When the call leaves Keyascii at 0, the key press is marked handled, so the character
        ' never reaches TextoMulti.
        Dim Keyascii As Short = Asc(eventArgs.KeyChar)
        Call Operacion.SubCondicionNumeroConDecimal(TextoMulti, Keyascii)
        If Keyascii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    'Ordena los eventos de administración de teclas codigo ACSII de la variable Keyascii
    Private Sub TextoValor_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextoValor.KeyPress
        ' The call takes no arguments, so Handled is set only when the typed character itself has
        ' code 0.
        Dim Keyascii As Short = Asc(eventArgs.KeyChar)
        Call Operacion.SubCondicionVentanaEcuacion()
        If Keyascii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    'Codigo principal de la ventana
    Private Sub TextoMulti_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextoMulti.KeyUp
        ' Applies only while the multiplier is editable (FHorario concepts). Accept stays disabled
        ' until the user has typed a non-empty multiplier.
        If TextoMulti.ReadOnly = False Then
            If TextoMulti.Text = "" Then
                BotonAceptar.Enabled = False
            Else
                BotonAceptar.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets all inputs to disabled and empty first, so with no selection, as right after load,
    ''' the form is left with nothing to accept.
    ''' </summary>
    Private Sub TablaConceptoDisponible_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaConceptoDisponible.SelectedIndexChanged
        BotonFormula(0).Enabled = False 'Desactiva el boton de formula multiplicador
        TextoMulti.Enabled = False  'Desactiva el campo texto multiplicador
        TextoMulti.ReadOnly = False 'Activa el campo texto multiplicador
        EtiquetaMultiplicador.Enabled = False   'Desactiva la etiqueta multiplicador
        TextoMulti.Text = ""    'Borra el campo del texto multiplicador
        TextoValor.Text = ""    'Borra el campo del texto valor
        With TablaConceptoDisponible
            If .SelectedItems.Count > 0 Then
                ' Errors from the lookup and from reading row 0 are skipped, so a concept with no
                ' matching row leaves the fields empty.
                On Error Resume Next
                If .SelectedItems(0).SubItems(2).Text = "FHorario" Or .SelectedItems(0).SubItems(2).Text = "FMHorario" Then
                    ' Hourly types are looked up under the row's own category. Trim removes the
                    ' leading space that the load routine adds to the category text. Every other
                    ' type is looked up under 'Sin Categoría'. Single quotes are doubled so names
                    ' containing apostrophes still form valid SQL.
                    Call Operacion.SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(.SelectedItems(0).SubItems(1).Text, "'", "''") & "' And Categoria = '" & Replace(Trim(.SelectedItems(0).SubItems(3).Text), "'", "''") & "'")
                Else
                    Call Operacion.SubAbrirTablaBD("SELECT * FROM SConceptos WHERE Concepto = '" & Replace(.SelectedItems(0).SubItems(1).Text, "'", "''") & "' And Categoria = 'Sin Categoría'")
                End If
                Dim FilaNueva As DataRow
                FilaNueva = TTabla.Rows(0)
                TextoValor.Text = FilaNueva.Item("Valor").ToString 'Incluye el valor en el campo texto valor
                TextoMulti.Text = "" + FilaNueva.Item("Multiplicador").ToString
                BotonAceptar.Enabled = True
                ' FH lets the user type the multiplier, and Accept waits for TextoMulti_KeyUp to
                ' see text. FM shows the multiplier read-only, to be edited only through formula
                ' button 0. Any other type keeps the multiplier disabled and Accept enabled.
                If (FilaNueva.Item("Tipo").ToString = "FH") Then
                    TextoMulti.Enabled = True   'Activa el campo texto multiplicador
                    EtiquetaMultiplicador.Enabled = True    'Activa la etiqueta multiplicador
                    BotonAceptar.Enabled = False
                ElseIf (FilaNueva.Item("Tipo").ToString = "FM") Then
                    BotonFormula(0).Enabled = True  'Activa el boton de formula multiplicador
                    TextoMulti.Enabled = True   'Activa el campo texto multiplicador
                    TextoMulti.ReadOnly = True  'Desactiva el campo texto multiplicador
                    EtiquetaMultiplicador.Enabled = True    'Activa la etiqueta multiplicador
                End If
                On Error GoTo 0
            End If
        End With
    End Sub
    Private Sub TablaConceptoDisponible_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoDisponible.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Haciendo click derecho registra el concepto activo"
    End Sub
    Private Sub TablaConceptoDisponible_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TablaConceptoDisponible.MouseDown
        ' Right-click runs the accept handler directly when BotonAceptar is enabled and a row is
        ' selected.
        If e.Button = System.Windows.Forms.MouseButtons.Right AndAlso BotonAceptar.Enabled AndAlso TablaConceptoDisponible.SelectedItems.Count > 0 Then
            ' The right-click shortcut is subject to the same selection and enabled-state rules as
            ' the button itself.
            Call BotonAceptar_Click(BotonAceptar, New System.EventArgs())
        End If
    End Sub
    Private Sub TablaConceptoDisponible_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaConceptoDisponible.ColumnClick
        ' Clicking the current sort column flips its direction. Clicking a different column starts
        ' it ascending, so two clicks on Concepto sort A to Z, then Z to A.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            'Revierte la dirección de ordenación actual de esta columna..
            If (lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending) Then
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
            End If
        Else
            'Establece el número de columna que se va a ordenar; por 
            'defecto, en orden ascendente.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = System.Windows.Forms.SortOrder.Ascending
        End If
        'Selecciona el tipo de comparación
        If (e.Column = 0) Then
            lvwColumnSorter.DataType = "Numeric"
        Else
            lvwColumnSorter.DataType = "String"
        End If
        'Realiza la ordenación con estas nuevas opciones de ordenación. 
        TablaConceptoDisponible.Sort()
    End Sub
    'Fin del codigo principal del formulario

    'Carga los datos del conceptos y sus valores
    Private Sub IAConcepto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Recupera los iconos
        Call Icono.SubIconSalir(Image2)
        Call Icono.SubIconRegistrar(Image1)

        ' Errors are ignored only while the two tables are read. Loading stops when
        ' Comentario.FunErrorADONET reports True.
        On Error Resume Next
        Call Operacion.SubAbrirTablaBD("SELECT Orden, Concepto, Tipo, Categoria, Valor, Multiplicador FROM SConceptos ORDER BY Orden, Concepto")
        ' The employee number is the text of ListaEmpleado up to and including its first space.
        ' For example, "123 Perez Juan" gives "Legajo = 123 ", which still compares as a number.
        Call Operacion.SubAbrirTablaBD2("SELECT * FROM SEmpleados WHERE Legajo = " & Microsoft.VisualBasic.Left(ISueldos.DefInstance.ListaEmpleado.Text, Microsoft.VisualBasic.InStr(ISueldos.DefInstance.ListaEmpleado.Text, " ")))
        Dim FilaNueva2 As DataRow
        FilaNueva2 = Variable.TTabla2.Rows(0)
        If Comentario.FunErrorADONET = True Then Exit Sub
        On Error GoTo 0
        Dim i As Integer
        ' Items are cleared before filling, but the four columns are added on every load of this
        ' instance.
        TablaConceptoDisponible.Items.Clear()
        With TablaConceptoDisponible
            .FullRowSelect = True
            With .Columns
                .Add("Orden", 90, HorizontalAlignment.Right)
                .Add("Concepto", 150, HorizontalAlignment.Left)
                .Add("Tipo", 100, HorizontalAlignment.Left)
                .Add("Categoría", 150, HorizontalAlignment.Left)
            End With

            Dim EntreCiclo As Integer = 1
            For Variable.Ciclo = 0 To TTabla.Rows.Count - 1
                Dim FilaNueva As DataRow
                FilaNueva = TTabla.Rows(Variable.Ciclo)
                ' A concept is listed when it has no category or its category equals the
                ' employee's, so concepts of other categories never appear.
                If FilaNueva.Item("Categoria").ToString = "Sin Categoría" Or FilaNueva.Item("Categoria").ToString = FilaNueva2.Item("Categoria").ToString Then
                    ' i is taken before the Add, so the new item sits at index i + 1 and the
                    ' following SubItems calls address it there.
                    i = .Items.Count - 1
                    .Items.Add(FilaNueva.Item("Orden").ToString, i)
                    .Items(i + 1).SubItems.Add("" & FilaNueva.Item("Concepto").ToString)
                    ' Database type codes are turned into the display names that
                    ' SelectedIndexChanged and BotonAceptar_Click compare against, so these
                    ' strings must match exactly. A code not listed adds no Tipo subitem, which
                    ' moves the category into column 2.
                    Select Case FilaNueva.Item("Tipo").ToString
                        Case "FF"
                            .Items(i + 1).SubItems.Add("FFijo")
                        Case "FH"
                            .Items(i + 1).SubItems.Add("FHorario")
                        Case "FM"
                            .Items(i + 1).SubItems.Add("FMHorario")
                        Case "FA"
                            .Items(i + 1).SubItems.Add("FAdicional")
                        Case "FI"
                            .Items(i + 1).SubItems.Add("FInvisible")
                        Case "FD"
                            .Items(i + 1).SubItems.Add("FDeductivo")
                    End Select
                    ' The category is stored with a leading space, which the lookup in
                    ' SelectedIndexChanged removes with Trim.
                    If FilaNueva.Item("Categoria").ToString <> "Sin Categoría" Then
                        .Items(i + 1).SubItems.Add(" " & FilaNueva.Item("Categoria").ToString)
                    Else
                        .Items(i + 1).SubItems.Add(" Sin categoría")
                    End If
                    EntreCiclo += 1
                End If
            Next Variable.Ciclo
        End With
        ' Calling the selection handler with nothing selected applies its reset, leaving the
        ' inputs empty and disabled until a row is picked.
        TablaConceptoDisponible_SelectedIndexChanged(TablaConceptoDisponible, New System.EventArgs())
        TablaConceptoDisponible.Focus()
    End Sub

    Private Sub IAConcepto_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Clears the hint that the control MouseMove handlers write whenever the pointer passes
        ' back over the form itself.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub
    'Entra a las rutinas de edición de fórmulas
    Private Sub BotonFormula_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonFormula.Click
        ' Button 0 edits the multiplier formula and any other index edits the value formula. The
        ' current text is copied into the EFormula expression box before opening it, and the
        ' target text box is passed to SubLlamarEFormula.
        Dim Index As Short = BotonFormula.GetIndex(eventSender)
        If Index = 0 Then
            EFormula.DefInstance.TextoExpresionFormula.Text = TextoMulti.Text   'Envia la fórmula al módulo EFormula
            Call Operacion.SubLlamarEFormula(TextoMulti)   'Llama al formulario Edita Fórmula
        Else
            EFormula.DefInstance.TextoExpresionFormula.Text = TextoValor.Text    'Envia la fórmula al módulo EFormula
            Call Operacion.SubLlamarEFormula(TextoValor)   'Llama al formulario Edita Fórmula
        End If
    End Sub
    'Informa en la barra de estado la función de los botones formula
    Private Sub BotonFormula_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonFormula.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Index As Short = BotonFormula.GetIndex(eventSender)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para editar la ecuación seleccionada"
    End Sub
    'Botones de acción del formulario
    'Realiza la adición del concepto que el usuario a definido
    Private Sub BotonAceptar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonAceptar.Click
        Dim ConceptoNuevo As VB6.FixedLengthString = New VB6.FixedLengthString(200)
        ' A concept name already listed in ISueldos.TablaConcepto is rejected before anything is
        ' written. This method assumes a row is selected, which the button's enabled state and the
        ' MouseDown check provide.
        For Cont1 As Short = 0 To ISueldos.DefInstance.TablaConcepto.Items.Count - 1
            If ISueldos.DefInstance.TablaConcepto.Items(Cont1).SubItems(1).Text = TablaConceptoDisponible.SelectedItems(0).SubItems(1).Text Then
                MsgBox("El concepto a adicionar ya existe.", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next Cont1
        ' From here on, errors do not stop execution. Err.Number is checked after each database
        ' Update, and any error shows the message and leaves without closing the form.
        On Error Resume Next
        ' Loads the existing Valores and Parcial rows of the current payroll name, giving the
        ' adapters the tables into which the new rows are added and saved.
        Call Operacion.SubAbrirTablaBDSueldo("SELECT NombreSueldo, Apellido, Nombre, Legajo, Concepto, Categoria, Tipo, Valor, Multiplicador FROM Valores WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")
        Call Operacion.SubAbrirTablaBDSueldo2("SELECT NombreSueldo, Legajo, Apellido, Nombre, Orden, Concepto, Tipo, Resultado, Retencion, Exento, Descuento, Multiplicador, FormulaMulti, FormulaValor FROM Parcial WHERE NombreSueldo = '" & Replace(ISueldos.DefInstance.ListaSueldo.Text, "'", "''") & "'")
        With ISueldos.DefInstance
            Dim i As Short
            With .TablaConcepto
                ' Adds the concept to the ISueldos list with its Orden, Concepto and Tipo display
                ' name, at index i + 1.
                i = .Items.Count - 1
                .Items.Add(TablaConceptoDisponible.SelectedItems(0).SubItems(0).Text, i)
                .Items(i + 1).SubItems.Add(TablaConceptoDisponible.SelectedItems(0).SubItems(1).Text)
                .Items(i + 1).SubItems.Add(TablaConceptoDisponible.SelectedItems(0).SubItems(2).Text)
            End With

            'Procede a adicionar las ecuaciones en los empleados
            If TablaConceptoDisponible.SelectedItems(0).SubItems(2).Text = "FHorario" Then
                Dim FilaNuevaCopiaTabla As DataRow
                FilaNuevaCopiaTabla = TTablaSueldo.NewRow()
                Dim FilaNuevaActualizaTablaTTabla As DataRow
                If TTablaSueldo.Rows.Count > 0 Then FilaNuevaActualizaTablaTTabla = TTablaSueldo.Rows(0)
                FilaNuevaCopiaTabla.Item("NombreSueldo") = .ListaSueldo.Text
                ' Legajo is the list text up to its first space. Nombre is the text after the
                ' first space found from position 6, and Apellido is a Mid starting at the first
                ' space whose length is that second position.
                FilaNuevaCopiaTabla.Item("Legajo") = Microsoft.VisualBasic.Left(.ListaEmpleado.Text, Microsoft.VisualBasic.InStr(.ListaEmpleado.Text, " "))
                FilaNuevaCopiaTabla.Item("Apellido") = Microsoft.VisualBasic.Trim(Microsoft.VisualBasic.Mid(.ListaEmpleado.Text, Microsoft.VisualBasic.InStr(.ListaEmpleado.Text, " "), Microsoft.VisualBasic.InStr(6, .ListaEmpleado.Text, " ")))
                FilaNuevaCopiaTabla.Item("Nombre") = Microsoft.VisualBasic.Trim(Microsoft.VisualBasic.Right(.ListaEmpleado.Text, Microsoft.VisualBasic.Len(.ListaEmpleado.Text) - Microsoft.VisualBasic.InStr(6, .ListaEmpleado.Text, " ")))
                FilaNuevaCopiaTabla.Item("Concepto") = TablaConceptoDisponible.SelectedItems(0).SubItems(1).Text
                FilaNuevaCopiaTabla.Item("Categoria") = TablaConceptoDisponible.SelectedItems(0).SubItems(3).Text
                FilaNuevaCopiaTabla.Item("Tipo") = "FH"
                FilaNuevaCopiaTabla.Item("Multiplicador") = TextoMulti.Text
                FilaNuevaCopiaTabla.Item("Valor") = TextoValor.Text
                TTablaSueldo.Rows.Add(FilaNuevaCopiaTabla)
                ' Update writes the added row through the adapter. AcceptChanges then marks it
                ' unchanged, so a later Update does not insert it again.
                BDTablaSueldo.Update(TTablaSueldo)
                TTablaSueldo.AcceptChanges()
                If Err.Number Then
                    MsgBox("Los datos no pueden ser registrados." & "  " & " Error : " & Err.Description, MsgBoxStyle.Critical)
                    On Error GoTo 0
                    Exit Sub
                End If
            End If
            'Procede a adicionar los conceptos en los empleados.
            Dim FilaNuevaCopiaTabla2 As DataRow
            ' Every concept type gets a Parcial row for this employee, whatever the Valores step
            ' did.
            FilaNuevaCopiaTabla2 = Variable.TTablaSueldo2.NewRow()
            Dim FilaNuevaActualizaTablaTTabla2 As DataRow = Variable.TTablaSueldo2.Rows(0)
            FilaNuevaCopiaTabla2.Item("NombreSueldo") = .ListaSueldo.Text
            FilaNuevaCopiaTabla2.Item("Legajo") = Microsoft.VisualBasic.Left(.ListaEmpleado.Text, Microsoft.VisualBasic.InStr(.ListaEmpleado.Text, " "))
            FilaNuevaCopiaTabla2.Item("Apellido") = Microsoft.VisualBasic.Trim(Microsoft.VisualBasic.Mid(.ListaEmpleado.Text, Microsoft.VisualBasic.InStr(.ListaEmpleado.Text, " "), Microsoft.VisualBasic.InStr(6, .ListaEmpleado.Text, " ")))
            FilaNuevaCopiaTabla2.Item("Nombre") = Microsoft.VisualBasic.Trim(Microsoft.VisualBasic.Right(.ListaEmpleado.Text, Microsoft.VisualBasic.Len(.ListaEmpleado.Text) - Microsoft.VisualBasic.InStr(6, .ListaEmpleado.Text, " ")))
            ' Display names are mapped back to type codes. FH stores the multiplier, FM stores
            ' both formulas, and FF, FA, FI and FD store only the value formula.
            Select Case TablaConceptoDisponible.SelectedItems(0).SubItems(2).Text
                Case "FHorario"
                    FilaNuevaCopiaTabla2("Tipo") = "FH"
                    FilaNuevaCopiaTabla2("Multiplicador") = TextoMulti.Text
                Case "FFijo"
                    FilaNuevaCopiaTabla2("Tipo") = "FF"
                    FilaNuevaCopiaTabla2("FormulaValor") = TextoValor.Text
                Case "FMHorario"
                    FilaNuevaCopiaTabla2("Tipo") = "FM"
                    FilaNuevaCopiaTabla2("FormulaMulti") = TextoMulti.Text
                    FilaNuevaCopiaTabla2("FormulaValor") = TextoValor.Text
                Case "FAdicional"
                    FilaNuevaCopiaTabla2("Tipo") = "FA"
                    FilaNuevaCopiaTabla2("FormulaValor") = TextoValor.Text
                Case "FInvisible"
                    FilaNuevaCopiaTabla2("Tipo") = "FI"
                    FilaNuevaCopiaTabla2("FormulaValor") = TextoValor.Text
                Case "FDeductivo"
                    FilaNuevaCopiaTabla2("Tipo") = "FD"
                    FilaNuevaCopiaTabla2("FormulaValor") = TextoValor.Text
            End Select
            FilaNuevaCopiaTabla2("Orden") = TablaConceptoDisponible.SelectedItems(0).SubItems(0).Text
            FilaNuevaCopiaTabla2("Concepto") = TablaConceptoDisponible.SelectedItems(0).SubItems(1).Text
            ' Resultado starts at 0; the ISueldos calculation run below fills it in.
            FilaNuevaCopiaTabla2("Resultado") = 0
            Variable.TTablaSueldo2.Rows.Add(FilaNuevaCopiaTabla2)
            Variable.BDTablaSueldo2.Update(Variable.TTablaSueldo2)
            Variable.TTablaSueldo2.AcceptChanges()
            If Err.Number Then
                MsgBox("Los datos no pueden ser registrados." & "  " & " Error : " & Err.Description, MsgBoxStyle.Critical)
                On Error GoTo 0
                Exit Sub
            End If
        End With
        On Error GoTo 0
        'Asegura el cálculo del empleado con el nuevo valor.
        ISueldos.DefInstance.BotonCalculo_Click(ISueldos.DefInstance.BotonCalculo, New System.EventArgs())
        Me.Close()
    End Sub
    'Informa en la barra de estado la función del boton aceptar
    Private Sub BotonAceptar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonAceptar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' These hints stay in the status bar until the pointer moves over the form background,
        ' where IAConcepto_MouseMove clears them.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir adicionando el concepto"
    End Sub
    'Cierra la ventana sin realizar ningún cambio
    Private Sub BotonCancelar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCancelar.Click
        ' Nothing is written when closing this way, because rows are saved only in
        ' BotonAceptar_Click.
        Me.Close()
    End Sub
    'Informa en la barra de estado la función del boton cerrar
    Private Sub BotonCancelar_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonCancelar.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir sin adicionar el concepto"
    End Sub

End Class
