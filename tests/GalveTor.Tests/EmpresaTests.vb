Imports System.Windows.Forms

Public Class EmpresaTests
    <Fact>
    Public Sub ValidarCUIT()
        ' The test expects the first CUIT to pass, the same number with another final digit to
        ' fail, and a letter among the digits to fail.
        Assert.True(Operacion.FnCUITValido("20-12345678-6"))
        Assert.False(Operacion.FnCUITValido("20-12345678-5"))
        Assert.False(Operacion.FnCUITValido("20-1234567A-6"))
    End Sub

    ''' <summary>Abre Datos > Empresa como el menú y elige la empresa de ese nombre en la lista.</summary>
    Friend Shared Function AbrirEmpresa(ByVal Nombre As String) As Empresa
        ' Item 6 of menu 2 is clicked rather than the form shown directly, so the menu handler's
        ' setup runs as it does for a user. The form is then taken from DefInstance.
        Ejecutar(Sub() LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(6).PerformClick())
        Dim F = Empresa.DefInstance
        ' Selecting by the text's index in the combo fires the selection handler, which loads that
        ' company into the fields. A name not in the list gives index -1.
        Ejecutar(Sub() F.CombinadaEmpleador.SelectedIndex = F.CombinadaEmpleador.Items.IndexOf(Nombre))
        Return F
    End Function

    ''' <summary>Crea la empresa Nueva S.R.L. con el botón Crear empresa de la ventana abierta.</summary>
    Friend Shared Sub CrearEmpresa(ByVal F As Empresa)
        Ejecutar(Sub()
                     F.TextoEmpleador.Text = "Nueva S.R.L."
                     F.TextoCUIT.Text = "20-12345678-6"
                     ' The date is entered day first, so the test later expects 10 February 2006
                     ' (#2/10/2006#).
                     F.TextoFechaDeposito.Text = "10/02/2006"
                     F.BotonCrear.PerformClick()
                 End Sub)
    End Sub

    ' La empresa raíz no se elimina; Crear empresa suma una carpeta con copias de las plantillas y
    ' la selecciona; Eliminar la borra con sus archivos y vuelve a la primera de la lista.
    <Fact>
    Public Sub CrearYEliminarEmpresa()
        Programa.Iniciar()
        Dim F = AbrirEmpresa("Empresa Modelo S.A.")
        ' The root company has Directorio "\" and shows the "Empresa raíz" label.
        Assert.Equal({"\", "Empresa raíz", "CUIT"}, {Directorio, F.TextoRaiz.Text, F.EtiquetaCUIT.Text})
        ' Yes is set up in advance so the delete confirmation does not block; the root check still
        ' refuses the deletion.
        Responder(DialogResult.Yes)
        Ejecutar(Sub() F.BotonEliminar.PerformClick())
        Assert.Equal("La Empresa seleccionada es Raiz, por lo tanto no puede ser eliminada. Solo puede ser modificada.", Mensajes.Last())

        CrearEmpresa(F)
        Assert.Equal("La Empresa NUEVA S.R.L. fue creada con éxito.", Mensajes.Last())
        ' After the first creation, the counter in Configuracion reads 1. That number also names
        ' the new company's folder and its Directorio value.
        Assert.Equal(1.0, CDbl(Consultar("director.mdb", "SELECT DirectorioContador FROM Configuracion").Rows(0)(0)))
        Assert.Equal("1", Consultar("director.mdb", "SELECT Directorio FROM Empresas WHERE Empleador = 'Nueva S.R.L.'").Rows(0)(0))
        ' The new folder holds exactly the two database copies, compared sorted so that
        ' file-system order does not matter.
        Assert.Equal({"director.mdb", "sueldos.mdb"}, IO.Directory.GetFiles(IO.Path.Combine(Carpeta, "1")).Select(Function(a) IO.Path.GetFileName(a)).OrderBy(Function(a) a))
        Dim Fila = Consultar("1/director.mdb", "SELECT Empleador, CUIT, FechaDeposito FROM Empresa").Rows(0)
        Assert.Equal({"Nueva S.R.L.", "20-12345678-6"}, {Fila(0), Fila(1)})
        Assert.Equal(#2/10/2006#, Fila(2))
        Assert.Equal("Nueva S.R.L.", Consultar("1/sueldos.mdb", "SELECT Empleador FROM Descripcion").Rows(0)(0))
        ' Creating the company also switches to it: Directorio becomes "\1\" and the root label
        ' changes.
        Assert.Equal({"\1\", "Empresa no raíz", "Nueva S.R.L."}, {Directorio, F.TextoRaiz.Text, F.CombinadaEmpleador.Text})
        Assert.Contains("Empresa : Nueva S.R.L.  -  Estado del programa : Demo", LanbeRen.DefInstance.Text)

        Responder(DialogResult.Yes)
        Ejecutar(Sub() F.BotonEliminar.PerformClick())
        Assert.Equal("La Empresa ha sido eliminada con éxito.", Mensajes.Last())
        ' Deleting removes the numbered folder and the Empresas row, then falls back to the first
        ' company in the list, which is the root.
        Assert.False(IO.Directory.Exists(IO.Path.Combine(Carpeta, "1")))
        Assert.Equal(0, Consultar("director.mdb", "SELECT * FROM Empresas WHERE Empleador = 'Nueva S.R.L.'").Rows.Count)
        Assert.Equal({"\", "Empresa Modelo S.A."}, {Directorio, F.CombinadaEmpleador.Text})
    End Sub

    ' Registrar empresa y Registrar depósito guardan en Empresas y en la tabla Empresa; Validar
    ' C.U.I.T da su resultado; al cerrar con cambios sin registrar se pregunta.
    <Fact>
    Public Sub RegistrarValidarYCerrar()
        Programa.Iniciar()
        Dim F = AbrirEmpresa("Empresa Modelo S.A.")
        Ejecutar(Sub()
                     F.TextoDireccion.Text = "Calle Falsa 123"
                     F.BotonRegistrar.PerformClick()
                     F.TextoBancoDeposito.Text = "Banco Galicia"
                     ' Caret at position 2 after "10" is the case where the KeyUp handler inserts
                     ' the date separator, giving "10/".
                     F.TextoFechaDeposito.Text = "10"
                     F.TextoFechaDeposito.SelectionStart = 2
                     Elevar(F.TextoFechaDeposito, "KeyUp", New KeyEventArgs(Keys.D0))
                 End Sub)
        Assert.Equal("10/", F.TextoFechaDeposito.Text)
        Ejecutar(Sub()
                     F.TextoFechaDeposito.Text = "10/02/2006"
                     F.BotonDeposito.PerformClick()
                 End Sub)
        ' Mensajes accumulates across the test, so later checks use Skip to look only at new
        ' messages.
        Assert.Equal({"La empresa fue registrada con éxito.", "Los datos de depósito fueron registrados con éxito."}, Mensajes)
        ' Both the Empresas list row and the Empresa table in director.mdb must hold the same
        ' registered values.
        For Each Tabla In {"Empresas", "Empresa"}
            Dim Fila = Consultar("director.mdb", "SELECT Domicilio, BancoDeposito, FechaDeposito FROM " & Tabla).Rows(0)
            Assert.Equal({"Calle Falsa 123", "Banco Galicia"}, {Fila(0), Fila(1)})
            Assert.Equal(#2/10/2006#, Fila(2))
        Next

        Ejecutar(Sub()
                     ' The first press checks the CUIT loaded for the model company; the second
                     ' press checks a changed, unregistered CUIT.
                     F.BotonValidar.PerformClick()
                     F.TextoCUIT.Text = "30-12345678-2"
                     F.BotonValidar.PerformClick()
                 End Sub)
        Assert.Equal({"El C.U.I.T es correcto.", "El C.U.I.T no es correcto."}, Mensajes.Skip(2))
        Responder(DialogResult.Yes)
        Ejecutar(Sub() F.BotonSalir.PerformClick())
        ' Answering Yes to "register?" does not save anything. The exit is cancelled and the form
        ' stays open so the user can press the right button.
        Assert.Equal({"Realizó cambios que no han sido registrados. ¿Desea registrarlos?", "Se anuló la operación para que pueda presionar el botón correspondiente."}, Mensajes.Skip(4))
        Assert.False(F.IsDisposed)
        Responder(DialogResult.No)
        Ejecutar(Sub() F.BotonSalir.PerformClick())
        Assert.True(F.IsDisposed)
        ' Closing the form re-enables its menu item.
        Assert.True(LanbeRen.DefInstance.MainMenu1.MenuItems(2).MenuItems(6).Enabled)
        ' Leaving with No discards the typed CUIT, so the stored value is unchanged.
        Assert.Equal("30-12345678-1", Consultar("director.mdb", "SELECT CUIT FROM Empresas").Rows(0)(0))
    End Sub
End Class
