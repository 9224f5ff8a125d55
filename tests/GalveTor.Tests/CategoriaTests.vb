Imports System.Windows.Forms

Public Class CategoriaTests
    ' Nueva (nombre requerido, con ñ y acentos), Consultar (sin "Sin Categoría", vista previa del
    ' listado, configuración de página), Modificar (renombrar) y Eliminar (la nueva sí; una usada no).
    <Fact>
    Public Sub NuevaConsultarModificarEliminar()
        Programa.Iniciar()
        ' Datos is the menu entry whose sub-items are used below by position: 1 opens NCategoria,
        ' 0 opens CCategoria and 2 opens MCategoria.
        Dim Datos = LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(4)
        Ejecutar(Sub()
                     Datos.MenuItems(1).PerformClick()
                     ' Registering with the name still empty must fail first, giving the first of
                     ' the two messages checked below.
                     NCategoria.DefInstance.BotonRegistrar.PerformClick()
                     NCategoria.DefInstance.TextoNombre.Text = "Señalización Única"
                     NCategoria.DefInstance.TextoObservacion.Text = "Cartelería"
                     NCategoria.DefInstance.BotonRegistrar.PerformClick()
                 End Sub)
        Assert.Equal({"Faltan datos requeridos.", "La categoría fue registrada."}, Mensajes)
        ' Rows(0) throws if no row was stored under the new name, so a lost insert fails here.
        Dim Fila = Consultar("director.mdb", "SELECT * FROM SCategoria WHERE Categoria = 'Señalización Única'").Rows(0)
        Assert.Equal({"Empresa Modelo S.A.", "Cartelería"}, {Fila("Empleador"), Fila("Observacion")})

        ' C is declared outside the lambda so the same form is still reachable after Ejecutar
        ' returns, for the preview and the printing below.
        Dim C As CCategoria = Nothing
        Ejecutar(Sub()
                     Datos.MenuItems(0).PerformClick()
                     C = CCategoria.DefInstance
                     Assert.DoesNotContain("Sin Categoría", C.CombinadaCategoria.Items.Cast(Of String))
                     ' Choosing the item loads its observation, which is checked at once in the
                     ' same block.
                     C.CombinadaCategoria.SelectedItem = "Señalización Única"
                     Assert.Equal("Cartelería", C.TextoObservacion.Text)
                     C.BotonCImpresion.PerformClick()
                 End Sub)
        Assert.Equal("Page Setup", Mensajes.Last())
        VerPaginas(C.PrintDocumento, Sub()
                                         C.CheckPrevisualizar.Checked = True
                                         C.BotonListado.PerformClick()
                                     End Sub)
        ' Tras la vista previa, Listados sin previsualizar manda el listado a la impresora.
        If Not SinImpresora() Then
            ' The -W all option makes lpstat list finished jobs too, so even a job that has
            ' already printed still changes the output compared with Antes.
            Dim Trabajos = Function() Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
            Dim Antes = Trabajos()
            ' The answer is queued before the click whose dialog it answers.
            Responder(DialogResult.OK)
            Ejecutar(Sub()
                         C.CheckPrevisualizar.Checked = False
                         C.BotonListado.PerformClick()
                     End Sub)
            Assert.NotEqual(Antes, Trabajos())
        End If

        ' Cleared so that indexes 0 to 3 below count only the messages from renaming and deleting.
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
                     ' Operario is in use, so after the confirmation the delete is refused; the
                     ' renamed category, once confirmed, is deleted without a further message,
                     ' which is why the count is 4.
                     M.CombinadaCategoria.SelectedItem = "Operario"
                     Responder(DialogResult.Yes)
                     M.BotonEliminar.PerformClick()
                     M.CombinadaCategoria.SelectedItem = "Señal Ñandú"
                     Responder(DialogResult.Yes)
                     M.BotonEliminar.PerformClick()
                 End Sub)
        Assert.Equal("La categoría modificada ha sido registrada.", Mensajes(0))
        ' The question shows the name in capitals, including Ñ and Ú.
        Assert.Equal("¿Desea eliminar la categoría OPERARIO en forma permanente?", Mensajes(1))
        Assert.StartsWith("No es posible eliminar la categoría seleccionada. Recuerde que", Mensajes(2))
        Assert.Equal("¿Desea eliminar la categoría SEÑAL ÑANDÚ en forma permanente?", Mensajes(3))
        Assert.Equal(4, Mensajes.Count)
        ' Only the four starting categories remain, so the rename changed the same row that the
        ' delete later removed.
        Assert.Equal({"Administrativo", "Operario", "Sin Categoría", "Vendedor"}, Consultar("director.mdb", "SELECT Categoria FROM SCategoria ORDER BY Categoria").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub
End Class
