Public Class EmpresaTests
    <Fact>
    Public Sub ValidarCUIT()
        Assert.True(Operacion.FnCUITValido("20-12345678-6"))
        Assert.False(Operacion.FnCUITValido("20-12345678-5"))
        Assert.False(Operacion.FnCUITValido("20-1234567A-6"))
    End Sub
End Class
