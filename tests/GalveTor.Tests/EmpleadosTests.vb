Imports System.Windows.Forms
Imports System.Drawing.Printing

Public Class EmpleadosTests
    Private Shared ReadOnly Datos As Func(Of MenuItem) = Function() LanbeRen.DefInstance.MainMenu1.MenuItems(2)

    ' Escribe en la caja tecla por tecla: cada carácter entra al texto y se suelta la tecla (KeyUp).
    Private Shared Sub Teclear(ByVal Caja As TextBox, ByVal Texto As String)
        Dim AlSoltar = GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each Letra In Texto
            Caja.Text &= Letra
            Caja.SelectionStart = Caja.Text.Length
            AlSoltar.Invoke(Caja, {New KeyEventArgs(CType(AscW(Char.ToUpper(Letra)), Keys))})
        Next
    End Sub

    Private Shared Sub Elegir(ByVal Lista As ListView, ByVal Texto As String)
        Lista.SelectedItems.Clear()
        Lista.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Any(Function(s) s.Text = Texto)).Selected = True
    End Sub

    Private Shared Function Celdas(ByVal Lista As ListView, ByVal Columna As Integer) As String()
        Return Lista.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(Columna).Text).ToArray()
    End Function

    ' Pulsa el botón que abre la vista previa y la cierra cuando se generó. Sin impresora instalada,
    ' Mono no genera la vista previa y lo avisa.
    Private Shared Sub Previsualizar(ByVal Documento As PrintDocument, ByVal Boton As Button)
        Dim Paginas = 0
        AddHandler Documento.PrintPage, Sub(s, e) Paginas += 1
        Responder(New Action(Of Form)(Sub(f)
                                          Dim Cierre As New Timer With {.Interval = 1500}
                                          AddHandler Cierre.Tick, Sub()
                                                                      Cierre.Stop()
                                                                      f.Close()
                                                                  End Sub
                                          Cierre.Start()
                                      End Sub))
        Ejecutar(Sub() Boton.PerformClick())
        If PrinterSettings.InstalledPrinters.Count = 0 Then Assert.Contains("No printers are installed.", Mensajes) Else Assert.True(Paginas > 0)
    End Sub

    <Fact>
    Public Sub ConsultarEmpleado()
        Programa.Iniciar()
        Ejecutar(Sub() Datos().MenuItems(0).MenuItems(0).PerformClick())
        Dim F = CEmpleado.DefInstance
        Ejecutar(Sub()
                     F.CombinadaEmpleado.SelectedIndex = 0
                     Assert.Equal({"Gómez", "15/07/1976", "01/03/2001", "27-25123456-1", "Capital Federal - 00", "03/02/1975", "Mensualizado"},
                                  {F.TextoApellido.Text, F.TextoNacimiento.Text, F.TextoIngreso.Text, F.TextoCUIL.Text, F.TextoZona.Text, F.TextoNacimientoConyuge.Text, F.TextoContratacion.Text})
                     F.OrejaEmpleado.SelectedIndex = 2
                     Elegir(F.TablaHijos, "Pérez Sofía")
                     Assert.Equal("22/09/2005", F.TextoNacimientoHijo.Text)
                     F.OrejaEmpleado.SelectedIndex = 3
                     Assert.Equal(6, F.TablaConceptoActual.Items.Count)
                     Elegir(F.TablaConceptoActual, "Sueldo básico")
                     Assert.Equal("1500", F.TextoValorActual.Text)
                     F.CheckPrevisualizarP.Checked = True
                     F.CheckPrevisualizarF.Checked = True
                     F.CheckPrevisualizarE.Checked = True
                 End Sub)
        Previsualizar(F.PrintDocumento, F.BotonListadoP)
        Previsualizar(F.PrintDocumentoF, F.BotonListadoF)
        Previsualizar(F.PrintDocumentoE, F.BotonListadoE)
        Ejecutar(Sub() F.BotonCImpresion.PerformClick())
        ' La etiqueta del correo llama a ShellExecuteA (el stand-in solo informa), sin mensaje de error.
        Mensajes.Clear()
        Ejecutar(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.EtiquetaEmailURL, {EventArgs.Empty}))
        Assert.Empty(Mensajes)
    End Sub

    <Fact>
    Public Sub NuevoEmpleado()
        Programa.Iniciar()
        Ejecutar(Sub() Datos().MenuItems(0).MenuItems(1).PerformClick())
        Dim F = NEmpleado.DefInstance
        Ejecutar(Sub()
                     Assert.Equal({"DNI", "CI", "LC", "LE", "CUIL"}, {F.OpcionEmpleado(0).Text, F.OpcionEmpleado(1).Text, F.OpcionEmpleado(2).Text, F.OpcionEmpleado(3).Text, F.EtiquetaCUIL.Text})
                     Assert.Equal({"Administrativo", "Operario", "Vendedor"}, F.CombinadaCategoria.Items.Cast(Of String))
                     Assert.Equal(4, F.CombinadaCentroCosto.Items.Count)
                     Assert.Equal(8, F.TablaConceptoDisponible.Items.Count)
                     Assert.All({F.CombinadaZona, F.CombinadaCondicion, F.CombinadaActividad, F.CombinadaSituacion, F.CombinadaContratacion, F.CombinadaOSocial, F.CombinadaProvincia}, Sub(c) Assert.NotEmpty(c.Items))
                     F.TextoApellido.Text = "Pérez"
                     F.TextoNombre.Text = "Juan"
                     F.TextoLegajo.Text = "4"
                     F.BotonRegistrar.PerformClick()
                     F.OrejaEmpleado.SelectedIndex = 1
                     ' Las fechas se escriben solo con números: la barra se agrega sola.
                     Teclear(F.TextoIngreso, "01012006")
                     Assert.Equal("01/01/2006", F.TextoIngreso.Text)
                     F.TextoCUIL.Text = "20-12345678-6"
                     F.BotonValidar.PerformClick()
                     F.TextoCUIL.Text = "20-12345678-5"
                     F.BotonValidar.PerformClick()
                     F.BotonCategoriaRapido.PerformClick()
                     F.BotonCentroCostoRapido.PerformClick()
                 End Sub)
        Assert.Equal({"Disculpe, en estado Demo no está permitida esta operación.", "El C.U.I.L es correcto.", "El C.U.I.L no es correcto."}, Mensajes)
        Assert.Empty(Consultar("director.mdb", "SELECT Legajo FROM SEmpleados WHERE Legajo = 4").Rows)
        Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(h) TypeOf h Is NCategoria)
        Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(h) TypeOf h Is NCentroCosto)
        Responder(DialogResult.No)
        Ejecutar(Sub() F.BotonSalir.PerformClick())
        Assert.Equal("No guardó los datos de Nuevo empleado. ¿Desea guardar los datos?", Mensajes.Last())
        Assert.True(F.IsDisposed)
    End Sub
End Class
