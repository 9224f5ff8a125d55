Imports System.Windows.Forms

''' <summary>Datos > Documentación, Cambiar clave de acceso, Compactar base de datos y Activación.</summary>
Public Class DatosTests
    ''' <summary>
    ''' Clicks a main-menu entry by its zero-based group and item index, inside Ejecutar. For
    ''' example, Menu(2, 7) opens the documentation window and Menu(2, 6) opens the company window,
    ''' so moved menu entries break these indexes.
    ''' </summary>
    Private Shared Sub Menu(ByVal Grupo As Integer, ByVal Elemento As Integer)
        Ejecutar(Sub() LanbeRen.DefInstance.MainMenu1.MenuItems(Grupo).MenuItems(Elemento).PerformClick())
    End Sub

    ' Los ocho nombres se muestran en su orden y se guardan; Empresa rotula con ellos sus documentos.
    <Fact>
    Public Sub Documentacion()
        Programa.Iniciar()
        Menu(2, 7)
        Dim F = Documento.DefInstance
        ' Reads the eight captions TextoDoc(0) to TextoDoc(7) in index order, so the expected
        ' array also checks the order of the fields.
        Assert.Equal({"DNI", "CI", "LC", "LE", "CUIL", "CUIT", "Ingresos Brutos", "Caja previsional"}, Enumerable.Range(0, 8).Select(Function(i) F.TextoDoc(i).Text))
        Ejecutar(Sub()
                     ' Index 5 is the "CUIT" field; after registering, it is stored as the
                     ' DocEmpleador1 row, which the query below reads.
                     F.TextoDoc(5).Text = "C.U.I.T."
                     F.BotonRegistrar.PerformClick()
                     F.BotonSalir.PerformClick()
                 End Sub)
        ' Exactly one message is expected, so closing with BotonSalir after a successful save must
        ' not ask anything.
        Assert.Equal({"La documentación fue registrada."}, Mensajes)
        Assert.Equal("C.U.I.T.", Consultar("director.mdb", "SELECT NombreDocumento FROM Documentacion WHERE TipoDocumento = 'DocEmpleador1'").Rows(0)(0))
        Menu(2, 6)
        ' Opening the company window after the save shows that the label reads the stored name,
        ' not a fixed text.
        Assert.Equal("C.U.I.T.", Empresa.DefInstance.EtiquetaCUIT.Text)
    End Sub

    ' Cada dato faltante o erróneo da su mensaje; un cambio bueno deja pasar la clave nueva por la
    ' pregunta de Consulta/Impresión y rechaza la anterior.
    <Fact>
    Public Sub CambiarClave()
        Programa.Iniciar()
        Menu(2, 11)
        Dim F = Clave.DefInstance
        Dim Barra As String = Nothing
        ' Four invalid cases: an empty old key, a wrong old key, new keys that do not match, and a
        ' non-numeric old key. Only the first three raise a message box, so Mensajes ends with
        ' three entries.
        For Each Datos In {({"", "5678", "5678"}), ({"4321", "5678", "5678"}), ({"1111", "5678", "8765"}), ({"12a", "5678", "5678"})}
            Ejecutar(Sub()
                         F.TextoClaveAnterior.Text = Datos(0) : F.TextoClaveActual.Text = Datos(1) : F.TextoConfirmar.Text = Datos(2)
                         F.BotonAceptar.PerformClick()
                         ' Only the status text from the last case is kept, the one with "12a",
                         ' since each pass overwrites Barra.
                         Barra = LanbeRen.DefInstance.BarraEstado.Panels(0).Text
                     End Sub)
        Next
        Assert.Equal({"Faltan datos requeridos.", "La clave anterior no es correcta.", "Las claves nuevas ingresadas no son coincidentes, por favor reingrese las claves."}, Mensajes)
        ' The non-numeric case shows no message box; its only sign is this error text in the first
        ' status panel.
        Assert.StartsWith("13 Error : ", Barra)
        Dim Tecla As New KeyPressEventArgs("a"c)
        ' The KeyPress event is raised directly rather than typed, so the filter's Handled flag
        ' and its warning can be checked on their own.
        Ejecutar(Sub() Elevar(F.TextoClaveActual, "KeyPress", Tecla))
        Assert.True(Tecla.Handled)
        Assert.Equal("Recuerde que los caracteres permitidos son solo numéricos.", Mensajes.Last())
        Ejecutar(Sub()
                     ' Only the old key is replaced. The new key and its confirmation keep "5678"
                     ' from the last loop pass, so this completes a valid change and the form
                     ' closes itself.
                     F.TextoClaveAnterior.Text = "1111"
                     F.BotonAceptar.PerformClick()
                 End Sub)
        Assert.True(F.IsDisposed)
        ' The key is not stored as typed: the check expects the new PIN squared minus 257. For
        ' example, 5678 × 5678 = 32239684, and 32239684 − 257 = 32239427.
        Assert.Equal(5678.0 ^ 2 - 257, CDbl(Consultar("director.mdb", "SELECT Clave FROM Configuracion").Rows(0)(0)))

        ' The old key is tried first and then the new one. Each time, the answer handler fills the
        ' key dialog that opening menu group 1, item 1 raises.
        For Each Pin In {"1111", "5678"}
            Responder(New Action(Of Form)(Sub(d)
                                              CType(d, IClave).TextoClave.Text = Pin
                                              CType(d, IClave).BotonAceptar.PerformClick()
                                          End Sub))
            Menu(1, 1)
        Next
        ' The first four messages come from the three failed changes and the KeyPress warning. The
        ' attempt with "1111" adds a prompt and a rejection, and the attempt with "5678" adds only
        ' the prompt.
        Assert.Equal({"Ingresar clave", "La clave no es correcta.", "Ingresar clave"}, Mensajes.Skip(4))
        Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(h) TypeOf h Is ISueldos)
        ' After access is granted, the payroll window is open and its menu entry is disabled, so
        ' it cannot be opened twice.
        Assert.False(LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(1).Enabled)
    End Sub

    ' "Todas" compacta director.mdb y sueldos.mdb de cada empresa y guarda las anteriores como
    ' director2.mdb y sueldos2.mdb; una sola empresa elegida se compacta otra vez.
    <Fact>
    Public Sub Compactar()
        Programa.Iniciar()
        ' Adds a second company so that compacting "Todas" has two folders to work through. The
        ' company window is then closed and the messages cleared, so only compaction messages are
        ' counted.
        EmpresaTests.CrearEmpresa(EmpresaTests.AbrirEmpresa("Empresa Modelo S.A."))
        Ejecutar(Sub() Empresa.DefInstance.Close())
        Mensajes.Clear()
        Menu(2, 12)
        Dim F = CompactarBD.DefInstance
        ' Companies are listed in this order, and the messages below follow it: the director
        ' database and then the payroll database of each company.
        Assert.Equal({"Empresa Modelo S.A.", "Nueva S.R.L."}, F.ListaEmpresa.Items.Cast(Of String))
        Ejecutar(Sub()
                     F.CheckEmpresa.CheckState = CheckState.Checked
                     F.BotonCompactar.PerformClick()
                 End Sub)
        Assert.Equal({"director.mdb de la empresa Empresa Modelo S.A.", "sueldos.mdb de la empresa Empresa Modelo S.A.", "director.mdb de la empresa Nueva S.R.L.", "sueldos.mdb de la empresa Nueva S.R.L."}.Select(Function(m) "Se compactó con éxito la base de datos " & m), Mensajes)
        ' The first company lives in Carpeta and the second in its subfolder "1". After
        ' compacting, each folder must hold both databases plus their "2" backups.
        For Each Lugar In {Carpeta, IO.Path.Combine(Carpeta, "1")}
            ' The "*o*.mdb" pattern matches all four expected names. Sorting makes the comparison
            ' independent of the order in which the file system returns them.
            Assert.Equal({"director.mdb", "director2.mdb", "sueldos.mdb", "sueldos2.mdb"}, IO.Directory.GetFiles(Lugar, "*o*.mdb").Select(Function(a) IO.Path.GetFileName(a)).OrderBy(Function(a) a))
        Next
        ' Confirms that the compacted database in the subfolder still belongs to the second
        ' company.
        Assert.Equal("Nueva S.R.L.", Consultar("1/director.mdb", "SELECT Empleador FROM Empresa").Rows(0)(0))
        ' Both queries have no folder, so they read the first company. The backup and the
        ' compacted file must hold the same number of Valores rows.
        Assert.Equal(Consultar("sueldos2.mdb", "SELECT count(*) FROM Valores").Rows(0)(0), Consultar("sueldos.mdb", "SELECT count(*) FROM Valores").Rows(0)(0))
        Mensajes.Clear()
        Ejecutar(Sub()
                     F.CheckEmpresa.CheckState = CheckState.Unchecked
                     ' With "Todas" unchecked, only the selected entry, at index 1, is compacted.
                     ' That gives one message per database, so two messages, both naming that
                     ' company.
                     F.ListaEmpresa.SelectedIndex = 1
                     F.BotonCompactar.PerformClick()
                 End Sub)
        Assert.Equal(2, Mensajes.Count)
        Assert.All(Mensajes, Sub(m) Assert.EndsWith("Nueva S.R.L.", m))
    End Sub

    ' Activación: sin empresa se piden los datos; una empresa muestra si es raíz y su código; el
    ' correo se pide al sistema; una clave que no es la del proveedor deja la copia en Demo.
    <Fact>
    Public Sub Activacion()
        Programa.Iniciar()
        Menu(2, 13)
        Dim F = NEstado.DefInstance
        ' Registering before choosing an employer must fail with the missing-data message.
        Ejecutar(Sub() F.BotonRegistrar.PerformClick())
        Assert.Equal({"Faltan datos requeridos."}, Mensajes)
        Ejecutar(Sub()
                     F.CombinadaEmpleador.SelectedIndex = 0
                     ' Choosing the first employer fills the root and code fields. Clicking the
                     ' email label adds exactly one message, so the count at this point is one.
                     Elevar(F.EtiquetaEmail, "Click", EventArgs.Empty)
                 End Sub)
        Assert.Equal("Empresa raíz", F.TextoRaiz.Text)
        Assert.NotEqual("", F.TextoCodigo.Text)
        Assert.Single(Mensajes)
        ' Answers Yes to the dialog that the next registration raises.
        Responder(DialogResult.Yes)
        Ejecutar(Sub()
                     ' A version key of "1" is accepted as data, but the status stays "Demo". The
                     ' two messages after the first two report the save and then the active
                     ' employer and program state.
                     F.TextoVersion.Text = "1"
                     F.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal({"Los datos fueron registrados.", "Empleador activo : Empresa Modelo S.A." & vbCrLf & "Estado del programa : Demo"}, Mensajes.Skip(2))
        Assert.Equal("Demo", EstadoPrograma)
        ' The state must also appear in the main window title, not only in the stored value.
        Assert.Contains("Estado del programa : Demo", LanbeRen.DefInstance.Text)
    End Sub
End Class
