''' <summary>
''' A form that copies setup data from one company's database into another's. The user picks a
''' source and a destination company and one or more tables. Each company's folder comes from the
''' Empresas table. Each chosen table is then read from that company's director.mdb, and its rows
''' are inserted one by one into the destination's director.mdb, with Empleador set to the
''' destination company. The origin and destination adapter and table fields are rebuilt by
''' SubAbrirTablaBDOrigen and SubAbrirTablaBDDestino. These use the folder paths that
''' BotonTransferir_Click must set first.
''' </summary>
Public Class TDEmpresa
    ''' <summary>
    ''' Holds the rows read from the source company for the table being copied; replaced on every
    ''' SubAbrirTablaBDOrigen call.
    ''' </summary>
    Public TTablaOrigen As DataTable
    Public BDTablaOrigen As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Holds the destination table's rows and schema; new rows are added here and sent to the
    ''' database through BDTablaDestino.
    ''' </summary>
    Public TTablaDestino As DataTable
    Public BDTablaDestino As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Last non-empty company picked in each combo, used by the Activated handler to restore the
    ''' selection after it refills the lists.
    ''' </summary>
    Dim EmpleadorOrigenAnterior As String
    Dim EmpleadorDestinoAnterior As String
    ''' <summary>
    ''' Folder part placed between Ruta and director.mdb, either a single backslash or a
    ''' backslash-wrapped subfolder name.
    ''' </summary>
    Dim RutaEmpleadorOrigen As String
    Dim RutaEmpleadorDestino As String
    Private Sub BotonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonSalir.Click

        ' Closing the form raises Closed, which re-enables the menu entry handled at the end of
        ' the class.
        Me.Close()

    End Sub

    Private Sub IDEmpresa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call SubIconVentana(Me, "Argentina")
        Call SubIconSalir(Imagen2)
        Call SubIconRegistrar(Imagen1)
        ' Starting empty keeps the first Activated run from writing anything into the combos.
        EmpleadorOrigenAnterior = ""
        EmpleadorDestinoAnterior = ""

    End Sub

    ''' <summary>
    ''' Runs every time the form gains focus, not just once, so the company lists pick up any
    ''' companies added while the form was in the background.
    ''' </summary>
    Private Sub IDEmpresa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' With Resume Next, a failed query or a bad row does not stop the handler; the
        ' FunErrorADONET result decides whether the lists are rebuilt.
        On Error Resume Next
        Call SubAbrirEmpresasGral("SELECT * FROM Empresas")
        If FunErrorADONET() = False Then
            ' Both combos are cleared before refilling, so repeated activations never stack
            ' duplicate names.
            CombinadaEmpleadorOrigen.Items.Clear()
            CombinadaEmpleadorDestino.Items.Clear()
            'cargar los valores en el array del Combo
            Dim Fila As DataRow
            For Ciclo = 0 To TEmpresas.Rows.Count - 1
                Fila = TEmpresas.Rows(Ciclo)
                CombinadaEmpleadorOrigen.Items.Add(Fila.Item("Empleador").ToString)
                CombinadaEmpleadorDestino.Items.Add(Fila.Item("Empleador").ToString)
            Next Ciclo
        End If
        ' Clearing the items also clears the visible text, so the remembered names are written
        ' back. Both are restored even if only one was set, since assigning an empty string is
        ' harmless.
        If (EmpleadorOrigenAnterior <> "") Or (EmpleadorDestinoAnterior <> "") Then
            On Error Resume Next
            CombinadaEmpleadorOrigen.Text = EmpleadorOrigenAnterior
            CombinadaEmpleadorDestino.Text = EmpleadorDestinoAnterior
            On Error GoTo 0
        End If

    End Sub

    Private Sub CombinadaEmpleadorOrigen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombinadaEmpleadorOrigen.SelectedIndexChanged

        ' Empty text is ignored so that an event raised while the list is being cleared cannot
        ' wipe the remembered choice.
        If CombinadaEmpleadorOrigen.Text <> "" Then
            EmpleadorOrigenAnterior = CombinadaEmpleadorOrigen.Text
        End If

    End Sub

    Private Sub CombinadaEmpleadorDestino_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombinadaEmpleadorDestino.SelectedIndexChanged

        If CombinadaEmpleadorDestino.Text <> "" Then
            EmpleadorDestinoAnterior = CombinadaEmpleadorDestino.Text
        End If

    End Sub

    Private Sub BotonSalir_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonSalir.MouseMove

        ' Hover hint shown in panel 0 of the status bar on the form reached through DefInstance.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para salir de la ventana activa"

    End Sub

    Private Sub TDEmpresa_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        ' Moving over the bare form clears the hint left by a button, so stale help text does not
        ' linger.
        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = ""

    End Sub

    ''' <summary>
    ''' Builds both company paths from the Empresas table, then copies every table picked in
    ''' ListaTabla. Errors do not jump out; they are caught after each row so the remaining rows
    ''' keep going. Rows inserted before a failure stay in the destination, because nothing is
    ''' rolled back.
    ''' </summary>
    Private Sub BotonTransferir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonTransferir.Click

        Dim TransferenciaCorrecta As Boolean = True
        ' All three inputs are required; SelectedIndex is -1 when no table is picked in the list.
        If CombinadaEmpleadorOrigen.Text <> "" And CombinadaEmpleadorDestino.Text <> "" And ListaTabla.SelectedIndex <> -1 Then
            If CombinadaEmpleadorOrigen.Text = CombinadaEmpleadorDestino.Text Then
                MessageBox.Show("Las empresas origen y destino no pueden ser iguales.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                LanbeRen.DefInstance.Cursor = Cursors.WaitCursor
                'OBTENEMOS LOS DIRECTORIOS DE LAS EMPRESAS
                On Error Resume Next
                ' Doubling single quotes keeps a name such as O'Neil valid inside the SQL literal,
                ' giving 'O''Neil'.
                Call SubAbrirEmpresasGral("SELECT * FROM Empresas WHERE Empleador = '" & Replace(CombinadaEmpleadorOrigen.Text, "'", "''") & "'")
                Dim FilaEmpresaO As DataRow = TEmpresas.Rows(0)
                If FunErrorADONET() = False Then
                    ' A Directorio of "0" means the company's database sits directly under Ruta
                    ' (Ruta & "\director.mdb"). A value such as "12" gives Ruta &
                    ' "\12\director.mdb".
                    If FilaEmpresaO.Item("Directorio").ToString = "0" Then
                        RutaEmpleadorOrigen = "\"
                    Else
                        RutaEmpleadorOrigen = "\" & FilaEmpresaO.Item("Directorio").ToString & "\"
                    End If
                    ' The destination lookup reuses TEmpresas, so FilaEmpresaO must be taken
                    ' before this call replaces its contents.
                    Call SubAbrirEmpresasGral("SELECT * FROM Empresas WHERE Empleador = '" & Replace(CombinadaEmpleadorDestino.Text, "'", "''") & "'")
                    Dim FilaEmpresaD As DataRow = TEmpresas.Rows(0)
                    If FunErrorADONET() = False Then
                        If FilaEmpresaD.Item("Directorio").ToString = "0" Then
                            RutaEmpleadorDestino = "\"
                        Else
                            RutaEmpleadorDestino = "\" & FilaEmpresaD.Item("Directorio").ToString & "\"
                        End If

                        'Empezamos a importar las tablas elegidas por el usuario
                        For Seleccion As Integer = 0 To ListaTabla.SelectedItems.Count - 1
                            ' Cases match the exact list text, so an entry with any other wording
                            ' is skipped silently.
                            Select Case ListaTabla.SelectedItems.Item(Seleccion)
                                Case "Campos variables SIJP"
                                    ' Only rows with Tipo 'V' are copied from the source; the
                                    ' destination query is unfiltered because it serves only as
                                    ' the insert target.
                                    Call SubAbrirTablaBDOrigen("SELECT * FROM SCampoSIJP WHERE Tipo = 'V'")
                                    ' The destination rows are loaded so NewRow carries the
                                    ' table's columns. Nothing is compared against them, so a row
                                    ' already present is inserted again, and any rejection by the
                                    ' database shows up as a per-row error.
                                    Call SubAbrirTablaBDDestino("SELECT * FROM SCampoSIJP")
                                    For Origen As Integer = 0 To TTablaOrigen.Rows.Count - 1
                                        Dim FilaO As DataRow = TTablaOrigen.Rows(Origen)
                                        Dim FilaD As DataRow = TTablaDestino.NewRow
                                        'preparamos los datos nuevos que debe poseer el registro
                                        FilaD.Item("Empleador") = CombinadaEmpleadorDestino.Text
                                        FilaD.Item("Tipo") = FilaO.Item("Tipo").ToString
                                        FilaD.Item("NombreCampo") = FilaO.Item("NombreCampo").ToString
                                        FilaD.Item("Expresion") = FilaO.Item("Expresion").ToString
                                        FilaD.Item("Valor") = FilaO.Item("Valor").ToString
                                        'va asignado a la tabla los cambios previstos
                                        TTablaDestino.Rows.Add(FilaD)
                                        ' Update sends only the rows in Added state, which here is
                                        ' just the row added above, as an INSERT.
                                        BDTablaDestino.Update(TTablaDestino)
                                        ' If the insert failed, the row would stay in Added state
                                        ' and be sent again on every later Update; accepting
                                        ' changes marks it done so each failure is reported once.
                                        TTablaDestino.AcceptChanges()
                                        'si hay errores en la actualización del registro
                                        If Err.Number <> 0 Then
                                            MessageBox.Show("El campo " & FilaO.Item("NombreCampo").ToString.ToUpper & " no pudo ser transferido." & vbCrLf & "Error : " & Err.Description, "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                            TransferenciaCorrecta = False
                                            ' Clearing the error is required; otherwise every
                                            ' following row would see the same error number and be
                                            ' reported as failed too.
                                            Err.Clear()
                                        End If
                                    Next
                                Case "Categorías"
                                    ' Every category from the source is copied, with no filter,
                                    ' following the same row-by-row insert and error pattern as
                                    ' the SIJP fields.
                                    Call SubAbrirTablaBDOrigen("SELECT * FROM SCategoria")
                                    Call SubAbrirTablaBDDestino("SELECT * FROM SCategoria")
                                    For Origen As Integer = 0 To TTablaOrigen.Rows.Count - 1
                                        Dim FilaO As DataRow = TTablaOrigen.Rows(Origen)
                                        Dim FilaD As DataRow = TTablaDestino.NewRow
                                        'preparamos los datos nuevos que debe poseer el registro
                                        FilaD.Item("Empleador") = CombinadaEmpleadorDestino.Text
                                        FilaD.Item("Categoria") = FilaO.Item("Categoria").ToString
                                        FilaD.Item("Observacion") = FilaO.Item("Observacion").ToString
                                        'va asignado a la tabla los cambios previstos
                                        TTablaDestino.Rows.Add(FilaD)
                                        BDTablaDestino.Update(TTablaDestino)
                                        TTablaDestino.AcceptChanges()
                                        'si hay errores en la actualización del registro
                                        If Err.Number <> 0 Then
                                            MessageBox.Show("La categoría " & FilaO.Item("Categoria").ToString.ToUpper & " no pudo ser transferido." & vbCrLf & "Error : " & Err.Description, "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                            TransferenciaCorrecta = False
                                            Err.Clear()
                                        End If
                                    Next
                                Case "Conceptos"
                                    ' Concepts copy all their columns through text, except the two
                                    ' flags.
                                    Call SubAbrirTablaBDOrigen("SELECT * FROM SConceptos")
                                    Call SubAbrirTablaBDDestino("SELECT * FROM SConceptos")
                                    For Origen As Integer = 0 To TTablaOrigen.Rows.Count - 1
                                        Dim FilaO As DataRow = TTablaOrigen.Rows(Origen)
                                        Dim FilaD As DataRow = TTablaDestino.NewRow
                                        'preparamos los datos nuevos que debe poseer el registro
                                        FilaD.Item("Empleador") = CombinadaEmpleadorDestino.Text
                                        FilaD.Item("Concepto") = FilaO.Item("Concepto").ToString
                                        FilaD.Item("Orden") = FilaO.Item("Orden").ToString
                                        FilaD.Item("Tipo") = FilaO.Item("Tipo").ToString
                                        FilaD.Item("Categoria") = FilaO.Item("Categoria").ToString
                                        FilaD.Item("Valor") = FilaO.Item("Valor").ToString
                                        FilaD.Item("Multiplicador") = FilaO.Item("Multiplicador").ToString
                                        ' The flag goes through text and back: "True" or "False"
                                        ' from ToString is turned into a Boolean by CBool before
                                        ' being stored.
                                        FilaD.Item("Alternativo") = CBool(FilaO.Item("Alternativo").ToString)
                                        FilaD.Item("General") = CBool(FilaO.Item("General").ToString)
                                        FilaD.Item("Observacion") = FilaO.Item("Observacion").ToString
                                        'va asignado a la tabla los cambios previstos
                                        TTablaDestino.Rows.Add(FilaD)
                                        BDTablaDestino.Update(TTablaDestino)
                                        TTablaDestino.AcceptChanges()
                                        'si hay errores en la actualización del registro
                                        If Err.Number <> 0 Then
                                            MessageBox.Show("El concepto " & FilaO.Item("Concepto").ToString.ToUpper & " con categoría " & FilaO.Item("Categoria").ToString.ToUpper & " no pudo ser transferido." & vbCrLf & "Error : " & Err.Description, "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                            TransferenciaCorrecta = False
                                            Err.Clear()
                                        End If
                                    Next
                                Case "Empleados"
                                    ' Employees are copied with every personal, family and SIJP
                                    ' column. The column name EestadoCivil is used exactly as it
                                    ' stands in both tables.
                                    Call SubAbrirTablaBDOrigen("SELECT * FROM SEmpleados")
                                    Call SubAbrirTablaBDDestino("SELECT * FROM SEmpleados")
                                    'recorremos la tabla
                                    For Origen As Integer = 0 To TTablaOrigen.Rows.Count - 1
                                        Dim FilaO As DataRow = TTablaOrigen.Rows(Origen)
                                        Dim FilaD As DataRow = TTablaDestino.NewRow
                                        'preparamos los datos nuevos que debe poseer el registro
                                        FilaD.Item("Empleador") = CombinadaEmpleadorDestino.Text
                                        FilaD.Item("Orden") = FilaO.Item("Orden").ToString
                                        FilaD.Item("Legajo") = FilaO.Item("Legajo").ToString
                                        FilaD.Item("Apellido") = FilaO.Item("Apellido").ToString
                                        FilaD.Item("Nombre") = FilaO.Item("Nombre").ToString
                                        FilaD.Item("Documento") = FilaO.Item("Documento").ToString
                                        FilaD.Item("Numero") = FilaO.Item("Numero").ToString
                                        FilaD.Item("Sector") = FilaO.Item("Sector").ToString
                                        FilaD.Item("Turno") = FilaO.Item("Turno").ToString
                                        FilaD.Item("Domicilio") = FilaO.Item("Domicilio").ToString
                                        FilaD.Item("Localidad") = FilaO.Item("Localidad").ToString
                                        FilaD.Item("CP") = FilaO.Item("CP").ToString
                                        FilaD.Item("Provincia") = FilaO.Item("Provincia").ToString
                                        FilaD.Item("Telefono") = FilaO.Item("Telefono").ToString
                                        FilaD.Item("Email") = FilaO.Item("Email").ToString
                                        FilaD.Item("Nacimiento") = FilaO.Item("Nacimiento").ToString
                                        FilaD.Item("Nacionalidad") = FilaO.Item("Nacionalidad").ToString
                                        FilaD.Item("EestadoCivil") = FilaO.Item("EestadoCivil").ToString
                                        FilaD.Item("Ingreso") = FilaO.Item("Ingreso").ToString
                                        ' Egreso is copied as the raw value so a DBNull (no
                                        ' leaving date) stays null; ToString would turn it into an
                                        ' empty string.
                                        FilaD.Item("Egreso") = FilaO.Item("Egreso")
                                        FilaD.Item("Categoria") = FilaO.Item("Categoria").ToString
                                        FilaD.Item("Cargo") = FilaO.Item("Cargo").ToString
                                        FilaD.Item("Jornal/Mensual") = FilaO.Item("Jornal/Mensual").ToString
                                        FilaD.Item("Sindicato") = FilaO.Item("Sindicato").ToString
                                        FilaD.Item("ObraSocial") = FilaO.Item("ObraSocial").ToString
                                        FilaD.Item("NombreConyuge") = FilaO.Item("NombreConyuge").ToString
                                        FilaD.Item("DocumentoConyuge") = FilaO.Item("DocumentoConyuge").ToString
                                        FilaD.Item("NumeroConyuge") = FilaO.Item("NumeroConyuge").ToString
                                        ' Like Egreso, the spouse's birth date keeps DBNull when
                                        ' empty instead of being converted to text.
                                        FilaD.Item("NacimientoConyuge") = FilaO.Item("NacimientoConyuge")
                                        FilaD.Item("NacionalidadConyuge") = FilaO.Item("NacionalidadConyuge").ToString
                                        FilaD.Item("OpcionJubilacion") = FilaO.Item("OpcionJubilacion").ToString
                                        FilaD.Item("AFJP") = FilaO.Item("AFJP").ToString
                                        FilaD.Item("CUIL") = FilaO.Item("CUIL").ToString
                                        FilaD.Item("SituacionSIJP") = FilaO.Item("SituacionSIJP").ToString
                                        FilaD.Item("CondicionSIJP") = FilaO.Item("CondicionSIJP").ToString
                                        FilaD.Item("ActividadSIJP") = FilaO.Item("ActividadSIJP").ToString
                                        FilaD.Item("ZonaSIJP") = FilaO.Item("ZonaSIJP").ToString
                                        FilaD.Item("ContratacionSIJP") = FilaO.Item("ContratacionSIJP").ToString
                                        FilaD.Item("OSocialSIJP") = FilaO.Item("OSocialSIJP").ToString
                                        FilaD.Item("Observacion") = FilaO.Item("Observacion").ToString
                                        'va asignado a la tabla los cambios previstos
                                        TTablaDestino.Rows.Add(FilaD)
                                        BDTablaDestino.Update(TTablaDestino)
                                        TTablaDestino.AcceptChanges()
                                        'si hay errores en la actualización del registro
                                        If Err.Number <> 0 Then
                                            MessageBox.Show("El empleado " & FilaO.Item("Apellido").ToString.ToUpper & Space(1) & FilaO.Item("Nombre").ToString.ToUpper & " no pudo ser transferido." & vbCrLf & "Error : " & Err.Description, "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                                            TransferenciaCorrecta = False
                                            Err.Clear()
                                        End If
                                    Next
                            End Select
                        Next
                        ' The success message is shown only when not a single row in any selected
                        ' table reported an error; otherwise the per-row messages are the only
                        ' feedback.
                        If TransferenciaCorrecta = True Then
                            MessageBox.Show("La transferencia de datos se realizó con éxito.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
                ' The cursor is reset after error trapping is turned off; with Resume Next in
                ' force, this point is reached even when an earlier step failed.
                On Error GoTo 0
                LanbeRen.DefInstance.Cursor = Cursors.Default
            End If
        Else
            MessageBox.Show("Faltan datos requeridos.", "TelteRix LanbeRen 2010", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub

    Private Sub BotonTransferir_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BotonTransferir.MouseMove

        LanbeRen.DefInstance.BarraEstado.Panels.Item(0).Text = "Presione aquí para para transferir los datos de empresa origen a destino"

    End Sub

    ''' <summary>
    ''' Opens the source company's director.mdb through the Jet OLE DB provider and loads the query
    ''' into TTablaOrigen. RutaEmpleadorOrigen must already be set, since it forms the middle of the
    ''' file path.
    ''' </summary>
    Public Sub SubAbrirTablaBDOrigen(ByVal SeleccionSQL As String)

        BDTablaOrigen = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & RutaEmpleadorOrigen & "director.mdb;Jet OLEDB:Database Password=<password>")
        Dim CommandBuilder As New OleDb.OleDbCommandBuilder(BDTablaOrigen)
        ' Bracket quoting lets the generated commands handle column names such as Jornal/Mensual,
        ' which would not parse unquoted.
        CommandBuilder.QuotePrefix = "["
        CommandBuilder.QuoteSuffix = "]"
        'para inserción y actualización de datos
        BDTablaOrigen.UpdateCommand = CommandBuilder.GetUpdateCommand()
        BDTablaOrigen.InsertCommand = CommandBuilder.GetInsertCommand()
        BDTablaOrigen.DeleteCommand = CommandBuilder.GetDeleteCommand()
        TTablaOrigen = New DataTable
        ' A new DataTable is used on each call, so rows from the previously copied table never mix
        ' into the next one.
        BDTablaOrigen.Fill(TTablaOrigen)

    End Sub

    ''' <summary>
    ''' Same as the source version but aimed at RutaEmpleadorDestino. Its InsertCommand is the one
    ''' the transfer loop relies on for every copied row.
    ''' </summary>
    Public Sub SubAbrirTablaBDDestino(ByVal SeleccionSQL As String)

        BDTablaDestino = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Ruta & RutaEmpleadorDestino & "director.mdb;Jet OLEDB:Database Password=<password>")
        Dim CommandBuilder As New OleDb.OleDbCommandBuilder(BDTablaDestino)
        CommandBuilder.QuotePrefix = "["
        CommandBuilder.QuoteSuffix = "]"
        'para inserción y actualización de datos
        BDTablaDestino.UpdateCommand = CommandBuilder.GetUpdateCommand()
        BDTablaDestino.InsertCommand = CommandBuilder.GetInsertCommand()
        BDTablaDestino.DeleteCommand = CommandBuilder.GetDeleteCommand()
        TTablaDestino = New DataTable
        ' Fill also gives the table its column schema, which NewRow in the transfer loop depends
        ' on.
        BDTablaDestino.Fill(TTablaDestino)

    End Sub

    Private Sub TDEmpresa_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        ' Re-enables the entry at index 5 of the first top-level menu of the form reached through
        ' DefInstance once this window has closed.
        LanbeRen.DefInstance.MainMenu1.MenuItems.Item(0).MenuItems.Item(5).Enabled = True

    End Sub

End Class
