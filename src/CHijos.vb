' An MDI child form that lists employees in a combo box and shows the chosen employee's children
' in a sortable ListView. Whenever the form is activated, it reloads the employee list from
' SEmpleados and puts the previous selection back. Picking an employee queries SHijos by the
' number at the start of the combo text, and the rows come back through TTabla after
' SubAbrirTablaBD runs. Selecting a row copies its cells into the text boxes. CambioInterno links
' the handlers, so restoring the selection does not trigger a second children query.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class CHijos
    Inherits System.Windows.Forms.Form
    'Columna de orden del ListView
    Private lvwColumnSorter As ListViewColumnSorter

    Public Sub New()
        MyBase.New()
        ' The constructor registers itself as the shared default instance in two cases: when the
        ' DefInstance getter creates it, or when this form type declares the assembly entry point.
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
        ' The sorter is attached after InitializeComponent, because TablaHijo only exists from
        ' that point on.
        lvwColumnSorter = New ListViewColumnSorter
        TablaHijo.ListViewItemSorter = lvwColumnSorter
        ' Constructing the form also shows it and its LanbeRen parent, so the first read of
        ' DefInstance opens the window.
        Me.MdiParent = LanbeRen.DefInstance
        LanbeRen.DefInstance.Show()
        Me.Show()
    End Sub

    Public Shared Property DefInstance() As CHijos
        Get
            ' A closed form is disposed, so the next read of DefInstance builds a new window
            ' instead of returning the dead one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CHijos()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As CHijos)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Private Shared m_vb6FormDefInstance As CHijos
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' This flag is True only while Activated writes the saved text back into the combo. The
    ''' selection handler then skips its query.
    ''' </summary>
    Dim CambioInterno As Boolean
    Private Sub CombinadaEmpleado_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CombinadaEmpleado.SelectedIndexChanged
        Dim Observacion As System.Windows.Forms.ListViewItem
        Dim ColumnasTabla As System.Windows.Forms.ListView.ColumnHeaderCollection

        If CambioInterno Then Exit Sub
        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.WaitCursor
        On Error Resume Next
        ' The employee number is everything up to the first space at position 2 or later. For "125
        ' Perez Juan", InStr returns 4, Left gives "125 ", and Val gives 125, so the query ends
        ' with "Legajo = 125". Text with no space gives Left "" and Val 0.
        SubAbrirTablaBD("SELECT * FROM SHijos WHERE Legajo = " & CStr(Val(VB.Left(CombinadaEmpleado.Text, InStr(2, CombinadaEmpleado.Text, " ")))))
        If FunErrorADONET() Then Exit Sub
        With TablaHijo
            .Items.Clear()
            ' The sorter is removed while filling, so each new item stays last. The Item(Cuenta +
            ' 1) lookups below depend on that position.
            .ListViewItemSorter = Nothing
            With TTabla

                For Ciclo = 0 To .Rows.Count - 1
                    Dim P = .Rows(Ciclo)
                    With TablaHijo.Items
                        ' Cuenta is the old count minus one, so Cuenta + 1 is the index the new
                        ' item takes.
                        Dim Cuenta = .Count - 1
                        .Add(P("ApellidoNombreHijo").ToString, Cuenta)
                        .Item(Cuenta + 1).SubItems.Add("" & P("DocumentoHijo").ToString)
                        .Item(Cuenta + 1).SubItems.Add("" & P("NumeroHijo").ToString)
                        ' A null birth date shows as empty. Any other value is converted to text,
                        ' parsed back with CDate, and shown as a short date.
                        .Item(Cuenta + 1).SubItems.Add("" & If(IsDBNull(P("NacimientoHijo")), "", FormatDateTime(CDate(P("NacimientoHijo").ToString), DateFormat.ShortDate)))
                        .Item(Cuenta + 1).SubItems.Add("" & P("ObservacionHijo").ToString)
                    End With
                Next
            End With
            ' Putting the sorter back re-sorts the new rows by the last chosen column and
            ' direction.
            .ListViewItemSorter = lvwColumnSorter
            ' The detail boxes are cleared because the reload leaves no row selected.
            TextoNombreHijo.Text = ""
            TextoNacimientoHijo.Text = ""
            TextoNumeroHijo.Text = ""
            TextoTipo.Text = ""
            TextoObservacionHijo.Text = ""
        End With

        LanbeRen.DefInstance.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    Private Sub CHijos_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim TemporalCombinada As String

        SubVerEstadoVentana(Me)
        On Error Resume Next
        SubAbrirTablaBD("SELECT * FROM SEmpleados ORDER BY Legajo")
        If FunErrorADONET() Then Exit Sub

        ' The current text is saved before Items.Clear, so the same employee can be selected again
        ' after the reload.
        TemporalCombinada = CombinadaEmpleado.Text
        With CombinadaEmpleado
            .Items.Clear()

            With TTabla
                For Ciclo = 0 To .Rows.Count - 1
                    Dim P = .Rows(Ciclo)
                    ' The number comes first, then five spaces, then the name. The selection
                    ' handler parses the number back out of this layout.
                    CombinadaEmpleado.Items.Add(P("Legajo").ToString & "     " & P("Apellido").ToString & " " & P("Nombre").ToString)
                Next
            End With
        End With

        If TemporalCombinada <> "" Then
            ' With CambioInterno set, the SelectedIndexChanged raised by this assignment exits
            ' without requerying.
            CambioInterno = True
            On Error Resume Next
            CombinadaEmpleado.Text = TemporalCombinada
            ' If the saved text could not be restored, the text boxes and the children list are
            ' cleared so they do not show stale data.
            If Err.Number Then SubLimpiarTexto() : TablaHijo.Items.Clear()
            On Error GoTo 0
            CambioInterno = False
        End If
    End Sub

    Private Sub CHijos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        SubIconSalir(Image2)

        ''''''''''''''''''''''''''''''''
        '''CONFIGURACION DE TABLA HIJOS
        ''''''''''''''''''''''''''''''''
        With Me
            ' Sizes are given in twips and converted to pixels through the compatibility library.
            .Height = VB6.TwipsToPixelsY(5745)
            .Width = VB6.TwipsToPixelsX(11205)
            .Top = VB6.TwipsToPixelsY(10)
            .Left = VB6.TwipsToPixelsX(50)
        End With

        Dim Columnasdehijos As System.Windows.Forms.ListView.ColumnHeaderCollection

        With TablaHijo
            .FullRowSelect = True
            Columnasdehijos = .Columns
            With Columnasdehijos
                ' The order of these columns fixes the SubItems indexes 0 to 4 that the selection
                ' and sorting handlers use.
                .Add("Nombre", 200, HorizontalAlignment.Left)
                .Add("Tipo", 50, HorizontalAlignment.Left)
                .Add("Documento", 85, HorizontalAlignment.Right)
                .Add("Nacimiento", 85, HorizontalAlignment.Right)
                .Add("Observaciones", 200, HorizontalAlignment.Left)
            End With
            Columnasdehijos = Nothing
        End With
    End Sub

    Private Sub CHijos_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Mayuscula As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Moving the pointer over the bare form clears the status bar hint set by other controls.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub


    Private Sub CHijos_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Closing the form enables this main-form menu entry, reached by the path 2, 1, 0.
        LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(1).MenuItems(0).Enabled = True
    End Sub

    Private Sub BotonSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonSalir.Click
        Me.Close()
    End Sub

    Private Sub BotonSalir_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove
        Dim Boton As Short = eventArgs.Button \ &H100000
        Dim Mayuscula As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' This is the hint shown while the pointer is over the exit button. The form and
        ' DiseñoHijo handlers clear it again.
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = "Presione aquí para salir de la ventana activa"
    End Sub

    Private Sub DiseñoHijo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiseñoHijo.MouseMove
        LanbeRen.DefInstance.BarraEstado.Panels(0).Text = ""
    End Sub

    ''' <summary>
    ''' Only TextBoxes that sit directly in DiseñoHijo are cleared. Boxes inside nested containers
    ''' are not reached.
    ''' </summary>
    Private Sub SubLimpiarTexto()
        Dim Objeto As System.Windows.Forms.Control
        For Each Objeto In DiseñoHijo.Controls
            If TypeOf Objeto Is System.Windows.Forms.TextBox Then
                Objeto.Text = ""
            End If
        Next
    End Sub

    Private Sub TablaHijo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablaHijo.SelectedIndexChanged
        ' With no selection, for example while the list is being refilled, the text boxes keep
        ' their contents.
        If TablaHijo.SelectedItems.Count > 0 Then
            With TablaHijo
                ' SubItems(0) holds the item text, and indexes 1 to 4 follow the order in which
                ' the query handler added them.
                TextoNombreHijo.Text = .SelectedItems.Item(0).SubItems(0).Text
                TextoNacimientoHijo.Text = .SelectedItems.Item(0).SubItems(3).Text
                TextoNumeroHijo.Text = .SelectedItems.Item(0).SubItems(2).Text
                TextoTipo.Text = .SelectedItems.Item(0).SubItems(1).Text
                TextoObservacionHijo.Text = .SelectedItems.Item(0).SubItems(4).Text
            End With
        End If
    End Sub

    Private Sub TablaHijo_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles TablaHijo.ColumnClick
        ' Determinar si la columna en la que se hizo clic ya es la que se está ordenando.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Revertir la dirección de ordenación actual de esta columna.
            If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                ' Clicking the same header again only flips the direction. A column of 2 clicked
                ' twice gives ascending first, then descending.
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Establecer el número de columna que se va a ordenar; de forma predeterminada, u
            ' n orden ascendente.
            lvwColumnSorter.SortColumn = e.Column
            ' A newly clicked column always starts ascending.
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Determinar si el elemento en el que hizo clicestá en una columna que posee
        'datos numéricos, esta es la regla que deseamos aplicar si fuera asi.
        If (e.Column = 2) Then
            ' Column 2 is compared as numbers, column 3 as dates and all other columns as text.
            ' The choice is passed to the sorter as a string.
            lvwColumnSorter.DataType = "Numeric"
        Else
            If (e.Column = 3) Then
                lvwColumnSorter.DataType = "Date"
            Else
                lvwColumnSorter.DataType = "String"
            End If
        End If

        ' Realizar la ordenación con estas nuevas opciones de ordenación.
        Me.TablaHijo.Sort()
    End Sub

End Class
