Imports System.Windows.Forms

''' <summary>
''' Drives the cost-centre forms through the main menu and checks both the dialog messages they
''' raise and the rows they leave in director.mdb.
''' </summary>
Public Class CentroCostoTests
    ' Nuevo (nombre requerido), Consultar (ver y vista previa del listado), Modificar y Eliminar.
    <Fact>
    Public Sub NuevoConsultarModificarEliminar()
        Programa.Iniciar()
        ' This is the Datos > Centro de costos submenu; the clicks below use item 0 for Consultar,
        ' 1 for Nuevo and 2 for Modificar/Eliminar.
        Dim Datos = LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(2)
        Ejecutar(Sub()
                     Datos.MenuItems(1).PerformClick()
                     Dim N = Hija(Of NCentroCosto)()
                     ' The first Registrar click comes before any field is filled, which is what
                     ' produces "Faltan datos requeridos." as the first expected message.
                     N.BotonRegistrar.PerformClick()
                     N.TextoNombre.Text = "Logística"
                     N.TextoCodigo.Text = "LOG"
                     N.TextoObservacion.Text = "Envíos"
                     N.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal({"Faltan datos requeridos.", "El Centro de costos ha sido registrado con éxito."}, Mensajes)
        ' Empleador is never typed on the form, so finding "Empresa Modelo S.A." in the row shows
        ' the new centre was tied to the current employer.
        Assert.Equal({"Empresa Modelo S.A.", "LOG", "Envíos"}, Consultar("director.mdb", "SELECT Empleador, Codigo, Observacion FROM SCentroCosto WHERE CentroCosto = 'Logística'").Rows(0).ItemArray)

        Dim C As CCentroCosto = Nothing
        Ejecutar(Sub()
                     Datos.MenuItems(0).PerformClick()
                     C = Hija(Of CCentroCosto)()
                     ' The placeholder entry must not be offered as a real choice in the query
                     ' combo.
                     Assert.DoesNotContain("Sin Centro de costos", C.CombinadaSeleccion.Items.Cast(Of String))
                     C.CombinadaSeleccion.SelectedItem = "Logística"
                     Assert.Equal({"LOG", "Envíos"}, {C.TextoCodigo.Text, C.TextoObservacion.Text})
                     C.CheckPrevisualizar.Checked = True
                 End Sub)
        ' Preview is switched on before the listing button is clicked, so the listing's pages go
        ' to the preview that VerPaginas watches.
        VerPaginas(C.PrintDocumento, Sub() C.BotonListado.PerformClick())

        ' Cleared so the next assertion sees only the modify and delete messages.
        Mensajes.Clear()
        Ejecutar(Sub()
                     Datos.MenuItems(2).PerformClick()
                     Dim M = Hija(Of MCentroCosto)()
                     M.CombinadaSeleccion.SelectedItem = "Logística"
                     M.TextoCodigo.Text = "LGT"
                     M.BotonRegistrar.PerformClick()
                     ' Queued before Eliminar so the permanent-delete prompt is answered Yes; the
                     ' expected prompt shows the name upper-cased as LOGÍSTICA.
                     Responder(DialogResult.Yes)
                     M.BotonEliminar.PerformClick()
                 End Sub)
        Assert.Equal({"El Centro de costos ha sido modificado con éxito.", "¿Desea eliminar el Centro de costos LOGÍSTICA en forma permanente?"}, Mensajes)
        ' The lookup is by name, so it still finds nothing although the code was changed to LGT
        ' just before the delete.
        Assert.Equal(0, Consultar("director.mdb", "SELECT * FROM SCentroCosto WHERE CentroCosto = 'Logística'").Rows.Count)
    End Sub

    ' Con cambios sin guardar, al elegir otro centro se ofrece guardarlos: van al centro que se
    ' estaba editando, no al recién elegido.
    <Fact>
    Public Sub CambiosPendientesVanAlCentroAnterior()
        Programa.Iniciar()
        Ejecutar(Sub()
                     LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(2).MenuItems(2).PerformClick()
                     Dim M = Hija(Of MCentroCosto)()
                     M.CombinadaSeleccion.SelectedItem = "Administración"
                     M.TextoCodigo.Text = "ADX"
                     ' The Yes answers the unsaved-changes prompt that the selection change on the
                     ' next line raises.
                     Responder(DialogResult.Yes)
                     M.CombinadaSeleccion.SelectedItem = "Depósito"
                 End Sub)
        Assert.Equal({"Existen datos anteriores no guardados. ¿Desea guardarlos?", "El Centro de costos ha sido modificado con éxito."}, Mensajes)
        ' Ordering by name makes the flattened array read name, code, name, code. Depósito keeping
        ' DEP shows the pending edit went to Administración.
        Assert.Equal({"Administración", "ADX", "Depósito", "DEP"}, Consultar("director.mdb", "SELECT CentroCosto, Codigo FROM SCentroCosto WHERE CentroCosto IN ('Administración', 'Depósito') ORDER BY CentroCosto").Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray))
    End Sub
End Class
