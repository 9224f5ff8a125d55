Imports System.Windows.Forms

Public Class CategoriaTests
    ' Nueva (nombre requerido, con ñ y acentos), Consultar (sin "Sin Categoría", vista previa del
    ' listado, configuración de página), Modificar (renombrar) y Eliminar (la nueva sí; una usada no).
    <Fact>
    Public Sub NuevaConsultarModificarEliminar()
        Programa.Iniciar()
        Dim Datos = LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4)
        Ejecutar(Sub()
                     Datos.MenuItems(1).PerformClick()
                     NCategoria.DefInstance.BotonRegistrar.PerformClick()
                     NCategoria.DefInstance.TextoNombre.Text = "Señalización Única"
                     NCategoria.DefInstance.TextoObservacion.Text = "Cartelería"
                     NCategoria.DefInstance.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal({"Faltan datos requeridos.", "La categoría fue registrada."}, Mensajes)
        Dim Fila = Consultar("director.mdb", "SELECT * FROM SCategoria WHERE Categoria = 'Señalización Única'").Rows(0)
        Assert.Equal({"Empresa Modelo S.A.", "Cartelería"}, {Fila("Empleador"), Fila("Observacion")})

        Dim C As CCategoria = Nothing
        Ejecutar(Sub()
                     Datos.MenuItems(0).PerformClick()
                     C = CCategoria.DefInstance
                     Assert.DoesNotContain("Sin Categoría", C.CombinadaCategoria.Items.Cast(Of String))
                     C.CombinadaCategoria.SelectedItem = "Señalización Única"
                     Assert.Equal("Cartelería", C.TextoObservacion.Text)
                     C.BotonCImpresion.PerformClick()
                 End Sub)
        Assert.Equal("Page Setup", Mensajes.Last())
        VerPaginas(C.PrintDocumento, Sub()
                                         C.CheckPrevisualizar.Checked = True
                                         C.BotonListado.PerformClick()
                                     End Sub)

        Mensajes.Clear()
        Ejecutar(Sub()
                     Datos.MenuItems(2).PerformClick()
                     Dim M = MCategoria.DefInstance
                     M.CombinadaCategoria.SelectedItem = "Señalización Única"
                     M.TextoNombre.Text = "Señal Ñandú"
                     M.TextoObservacion.Text = "Carteles"
                     M.BotonRegistrar.PerformClick()
                 End Sub)
        Ejecutar(Sub()
                     Dim M = MCategoria.DefInstance
                     M.CombinadaCategoria.SelectedItem = "Operario"
                     Responder(DialogResult.Yes)
                     M.BotonEliminar.PerformClick()
                     M.CombinadaCategoria.SelectedItem = "Señal Ñandú"
                     Responder(DialogResult.Yes)
                     M.BotonEliminar.PerformClick()
                 End Sub)
        Assert.Equal("La categoría modificada ha sido registrada.", Mensajes(0))
        Assert.Equal("¿Desea eliminar la categoría OPERARIO en forma permanente?", Mensajes(1))
        Assert.StartsWith("No es posible eliminar la categoría seleccionada. Recuerde que", Mensajes(2))
        Assert.Equal("¿Desea eliminar la categoría SEÑAL ÑANDÚ en forma permanente?", Mensajes(3))
        Assert.Equal(4, Mensajes.Count)
        Assert.Equal({"Administrativo", "Operario", "Sin Categoría", "Vendedor"}, Consultar("director.mdb", "SELECT Categoria FROM SCategoria ORDER BY Categoria").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub

    ''' <summary>
    ''' Pulsa, en el hilo del programa, un botón que abre la vista previa del documento; la vista
    ''' queda abierta un momento (así se dibuja y pide sus páginas) y se cierra. Sin impresora, Mono
    ''' no arma la vista previa y lo avisa; con ella, el documento dio al menos una página.
    ''' </summary>
    Public Shared Function VerPaginas(ByVal Documento As Drawing.Printing.PrintDocument, ByVal Pulsar As Action) As Integer
        Dim Paginas = 0
        Dim Contar As Drawing.Printing.PrintPageEventHandler = Sub(s, e) Paginas += 1
        AddHandler Documento.PrintPage, Contar
        Responder(New Action(Of Form)(Sub(f)
                                          Dim Cierre As New Timer With {.Interval = 1500}
                                          AddHandler Cierre.Tick, Sub()
                                                                      Cierre.Stop()
                                                                      f.Close()
                                                                  End Sub
                                          Cierre.Start()
                                      End Sub))
        Ejecutar(Pulsar)
        RemoveHandler Documento.PrintPage, Contar
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            Assert.Contains("No printers are installed.", Mensajes)
        Else
            Assert.True(Paginas > 0)
        End If
        Return Paginas
    End Function
End Class
