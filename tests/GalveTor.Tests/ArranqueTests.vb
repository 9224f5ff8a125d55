Public Class ArranqueTests
    ' Portada abre director.mdb de la carpeta de datos, genera DocEmpleado en el primer inicio, toma
    ' la empresa raíz (Directorio "\") y la copia queda en estado Demo.
    <Fact>
    Public Sub InicioAbreLosDatosEnEstadoDemo()
        Programa.Iniciar()
        Assert.Empty(Mensajes)
        Assert.Equal("Demo", EstadoPrograma)
        Assert.Equal("\", Directorio)
        Assert.Equal(Carpeta, Ruta)
        Assert.Contains("Empresa : Empresa Modelo S.A.  -  Estado del programa : Demo", LanbeRen.DefInstance.Text)
        Assert.NotEqual(0.0, CDbl(Consultar("director.mdb", "SELECT DocEmpleado FROM Configuracion").Rows(0)(0)))
    End Sub

    ' El menú tiene todos sus elementos en el orden en que LanbeRen_Load los agrega, y un elemento
    ' alcanzado por su posición abre la ventana que le corresponde.
    <Fact>
    Public Sub MenuCompletoYPorPosicion()
        Programa.Iniciar()
        Dim Menu = LanbeRen.DefInstance.MainMenu1.MenuItems
        Assert.Equal({8, 4, 14, 8}, {Menu(0).MenuItems.Count, Menu(1).MenuItems.Count, Menu(2).MenuItems.Count, Menu(3).MenuItems.Count})
        Assert.Equal({5, 3, 3, 3, 3, 4}, {Menu(2).MenuItems(0).MenuItems.Count, Menu(2).MenuItems(1).MenuItems.Count, Menu(2).MenuItems(2).MenuItems.Count, Menu(2).MenuItems(4).MenuItems.Count, Menu(2).MenuItems(5).MenuItems.Count, Menu(2).MenuItems(9).MenuItems.Count})
        Assert.Equal("&Listado de ventanas ", Menu(3).MenuItems(7).Text)
        Assert.True(Menu(3).MenuItems(7).MdiList)
        Ejecutar(Sub() Menu(2).MenuItems(6).PerformClick())
        Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(f) TypeOf f Is Empresa)
        Assert.False(Menu(2).MenuItems(6).Enabled)
    End Sub
End Class
