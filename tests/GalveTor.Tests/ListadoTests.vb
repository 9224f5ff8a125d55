Imports System.Drawing.Printing
Imports System.Windows.Forms

' Listado de sueldos (LSueldos) y Emitir certificado de trabajo (ECertificado), abiertos desde el
' menú Administración tras la clave de acceso (1111), sobre la liquidación modelo '1º ENERO 2006'.
Public Class ListadoTests
    Private Const Sueldo As String = "1º ENERO 2006"

    ' Abre el elemento del menú Administración y responde la clave de acceso con 1111.
    Private Shared Sub Abrir(ByVal Elemento As Integer)
        Responder(New Action(Of Form)(Sub(f)
                                          Dim Clave = CType(f, IClave)
                                          For Each Numero As Short In {1, 1, 1, 1}
                                              Clave.BotonNumero(Numero).PerformClick()
                                          Next
                                          Clave.BotonAceptar.PerformClick()
                                      End Sub))
        Ejecutar(Sub()
                     LanbeRen.DefInstance.MainMenu1.MenuItems(1).MenuItems(Elemento).PerformClick()
                     Esperar()
                 End Sub)
    End Sub

    ' Elige la liquidación, todos los empleados y todos los conceptos listados.
    Private Shared Sub Elegir(ByVal L As LSueldos)
        L.ListaSueldo.SetSelected(0, True)
        For i = 0 To L.ListaEmpleado.Items.Count - 1
            L.ListaEmpleado.SetSelected(i, True)
        Next
        For i = 0 To L.ListaConcepto.Items.Count - 1
            L.ListaConcepto.SetSelected(i, True)
        Next
    End Sub

    ' Previsualiza el diseño, con o sin totales donde se pueden pedir, para todos los empleados y
    ' conceptos, y devuelve el texto listado.
    Private Shared Function Listar(ByVal L As LSueldos, ByVal Diseno As RadioButton, ByVal Total As Boolean) As String
        VerPaginas(L.PrintDocumento, Sub()
                                         Diseno.Checked = True
                                         If L.CheckTotal.Enabled Then L.CheckTotal.Checked = Total
                                         Elegir(L)
                                         L.CheckPrevisualizar.Checked = True
                                         L.BotonImprimirLista.PerformClick()
                                     End Sub)
        Return Impreso(L)
    End Function

    ' Las listas se llenan con la liquidación elegida según el tipo de concepto, y cada diseño del
    ' listado se previsualiza con sus líneas; Config. Imp. abre la configuración de página.
    <Fact>
    Public Sub ListadoEnCadaDiseno()
        Programa.Iniciar()
        Abrir(2)
        Dim L = LSueldos.DefInstance
        Ejecutar(Sub() L.ListaSueldo.SetSelected(0, True))
        Assert.Equal({Sueldo}, L.ListaSueldo.Items.Cast(Of String))
        Assert.Equal({"1   Gómez  María Laura", "2   Fernández  Jorge Alberto", "3   Rodríguez  Ana"}, L.ListaEmpleado.Items.Cast(Of String))
        Assert.Equal({"Antigüedad", "Horas extras 50%", "Jornal", "Sueldo básico"}, L.ListaConcepto.Items.Cast(Of String))
        Ejecutar(Sub() L.OpcionDeduccion.Checked = True)
        Assert.Equal({"Jubilación", "Ley 19032", "Obra social"}, L.ListaConcepto.Items.Cast(Of String))
        Ejecutar(Sub() L.OpcionRetencion.Checked = True)

        Dim Disenos = {(L.OpcionTotal, False, "    2  Fernández                 1.598,00         60,00        271,66      1.386,34          0,00  True"),
                       (L.OpcionSueldo, True, "  Total del Empleado 2   Fernández del sueldo 1º ENERO 2006       30,00    1.598,00"),
                       (L.OpcionCentro, False, "Total General Centro de costo Depósito                            30,00    1.598,00"),
                       (L.OpcionCentro, True, "Totales del C. de costos :       1.598,00         60,00        271,66      1.386,34          0,00"),
                       (L.OpcionEmpleado, True, "Total Bruto : 1.598,00        Total Adicional : 60,00         Total Deducción : 271,66"),
                       (L.OpcionTabla, False, "2   Fernández               0,00        102,00      1.496,00          0,00          0,00          0,00")}
        For Each Diseno In Disenos
            Assert.Contains(Diseno.Item3, Listar(L, Diseno.Item1, Diseno.Item2))
        Next
        Mensajes.Clear()
        Ejecutar(Sub() L.BotonCImpresion.PerformClick())
        Assert.Equal({If(SinImpresora(), "No printers are installed.", "Page Setup")}, Mensajes)
    End Sub

    ' Con las mismas filas en dos liquidaciones, los totales de cada empleado son los de su
    ' liquidación, también los del último empleado.
    <Fact>
    Public Sub TotalesDeCadaLiquidacion()
        Programa.Iniciar()
        For Each Tabla In {"Descripcion", "Empleado", "Parcial", "Resultado"}
            Cambiar("sueldos.mdb", "SELECT * FROM " & Tabla, Sub(t)
                                                                  For Each Fila In t.Select()
                                                                      Dim Valores = Fila.ItemArray
                                                                      Valores(t.Columns("NombreSueldo").Ordinal) = "2º FEBRERO 2006"
                                                                      If Tabla = "Resultado" Then Valores(t.Columns("Bruto").Ordinal) = 9999
                                                                      t.Rows.Add(Valores)
                                                                  Next
                                                              End Sub)
        Next
        Abrir(2)
        Dim L = LSueldos.DefInstance
        VerPaginas(L.PrintDocumento, Sub()
                                         L.OpcionSueldo.Checked = True
                                         L.CheckTotal.Checked = True
                                         L.ListaSueldo.SetSelected(1, True)
                                         Elegir(L)
                                         L.CheckPrevisualizar.Checked = True
                                         L.BotonImprimirLista.PerformClick()
                                     End Sub)
        Dim Texto = Impreso(L)
        Assert.Contains("Total Bruto : 1.598,00", Texto)
        Assert.Contains("Total Bruto : 9.999,00", Texto)
        Assert.Contains("Total Bruto : 9999", Texto)
    End Sub

    ' Un apellido de veinte letras y un bruto de ocho cifras no caben en sus columnas: la fila y los
    ' totales del empleado se listan igual, corridos, en cada diseño que los muestra.
    <Fact>
    Public Sub FilasMasAnchasQueSusColumnas()
        Programa.Iniciar()
        For Each Tabla In {"Parcial", "Resultado"}
            Cambiar("sueldos.mdb", "SELECT * FROM " & Tabla & " WHERE Legajo = 2", Sub(t)
                                                                                    For Each Fila In t.Select()
                                                                                        Fila("Apellido") = "Fernández Echeverría"
                                                                                        If Tabla = "Resultado" Then Fila("Bruto") = 12345678
                                                                                    Next
                                                                                End Sub)
        Next
        Abrir(2)
        Dim L = LSueldos.DefInstance
        Dim Disenos = {(L.OpcionTotal, False, "    2  Fernández Echeverría  12.345.678,00         60,00"),
                       (L.OpcionSueldo, True, "  Total del Empleado 2   Fernández Echeverría del sueldo 1º ENERO 2006"),
                       (L.OpcionCentro, True, "    2  Fernández Echeverría  12.345.678,00         60,00"),
                       (L.OpcionTabla, False, "2   Fernández Echeverría ")}
        For Each Diseno In Disenos
            Assert.Contains(vbTab & Diseno.Item3, Listar(L, Diseno.Item1, Diseno.Item2))
        Next
    End Sub

    ' Las filas del listado de Totales pasan por TablaExportacion a Excel, cuyo sustituto escribe la
    ' hoja como CSV y dice dónde.
    <Fact>
    Public Sub ExportarTotalesAExcel()
        Programa.Iniciar()
        Abrir(2)
        Dim L = LSueldos.DefInstance
        Dim Consola = Console.Out
        Dim Salida As New IO.StringWriter
        Console.SetOut(Salida)
        Try
            Ejecutar(Sub()
                         L.OpcionTotal.Checked = True
                         Elegir(L)
                         L.BotonExportarExcel.PerformClick()
                     End Sub)
        Finally
            Console.SetOut(Consola)
        End Try
        Assert.Empty(Mensajes.Skip(1))
        Assert.Equal(11, L.TablaExportacion.Items.Count)
        Dim Lineas = IO.File.ReadAllLines(Salida.ToString().Trim())
        IO.File.Delete(Salida.ToString().Trim())
        Assert.Equal(11, Lineas.Length)
        Assert.Equal("Liquidación de sueldo : ,1º ENERO 2006,Total Bruto,Total Adicional,Total Deduccion,Total Neto,Total Invisible,", Lineas(1))
        Assert.Equal("2,Fernández,""1.598,00"",""60,00"",""271,66"",""1.386,34"",""0,00"",True", Lineas(4))
        Assert.Equal("Totales generales :,,""4.370,00"",""180,00"",""742,90"",""3.807,10"",""0,00"",", Lineas(10))
    End Sub

    ' Sin liquidación, o sin concepto en un listado que los usa, no se lista ni se exporta; el
    ' listado Tabla admite una sola liquidación.
    <Fact>
    Public Sub ComprobacionesAntesDeListar()
        Programa.Iniciar()
        Cambiar("sueldos.mdb", "SELECT * FROM Descripcion", Sub(t) t.Rows.Add("2º FEBRERO 2006", Nothing, #3/1/2006#))
        Abrir(2)
        Dim L = LSueldos.DefInstance
        Mensajes.Clear()
        ' Los botones se habilitan al elegir una liquidación y quedan así al quitarla.
        Ejecutar(Sub()
                     L.ListaSueldo.SetSelected(0, True)
                     L.ListaSueldo.SetSelected(0, False)
                     L.BotonImprimirLista.PerformClick()
                 End Sub)
        Ejecutar(Sub()
                     L.ListaSueldo.SetSelected(0, True)
                     L.BotonExportarExcel.PerformClick()
                 End Sub)
        Ejecutar(Sub()
                     L.OpcionTabla.Checked = True
                     L.ListaSueldo.SetSelected(1, True)
                     L.ListaConcepto.SetSelected(0, True)
                     L.BotonImprimirLista.PerformClick()
                 End Sub)
        Assert.Equal({"Seleccione, al menos, una Liquidación de sueldos.", "Seleccione, al menos, un Concepto.", "En el listado Tabla, sólo se puede seleccionar una liquidación de sueldos."}, Mensajes)
        Assert.Equal(0, L.TablaExportacion.Items.Count)
    End Sub

    ' El certificado del empleado elegido en la liquidación elegida se previsualiza en dos copias,
    ' una por página; el doble clic en la liquidación la abre en Consulta/Impresión de sueldos.
    <Fact>
    Public Sub CertificadoEnDosCopias()
        Programa.Iniciar()
        Abrir(3)
        Dim C = LanbeRen.DefInstance.MdiChildren.OfType(Of ECertificado).Single()
        Ejecutar(Sub() C.BotonListado.PerformClick())
        Assert.Equal({"Faltan datos requeridos."}, Mensajes.Skip(1))
        ' Config. Imp.: la hoja apaisada elegida es la de la vista previa.
        Responder(New Action(Of Form)(Sub(d)
                                          CType(d.Controls.Find("radio_landscape", True)(0), RadioButton).Checked = True
                                          CType(d.Controls.Find("button_ok", True)(0), Button).PerformClick()
                                      End Sub))
        Ejecutar(Sub() C.BotonCImpresion.PerformClick())
        Dim Apaisadas = 0
        AddHandler C.PrintDocumento.PrintPage, Sub(s, e) If e.PageSettings.Landscape Then Apaisadas += 1
        Dim Paginas = VerPaginas(C.PrintDocumento, Sub()
                                                          C.ListaEmpleado.SelectedIndex = 1
                                                          C.ListaSueldo.SelectedIndex = 0
                                                          C.CheckPrevisualizar.Checked = True
                                                          C.BotonListado.PerformClick()
                                                      End Sub)
        Assert.Equal({2, 2}, {Paginas, Apaisadas})
        Dim Copia = "Por medio del presente se certifica que Fernández Jorge Alberto Domiciliado en Mitre 950, de la localidad de Avellaneda, trabajó en relación de dependencia para nuestra firma, desde el día 04/08/2003 hasta la actualidad, habiéndose desempeñado en  el cargo de Operario de depósito, siendo su última remuneración de $ 1386,34 mensual/jornal."
        Dim Certificado = Impreso(C)
        Assert.Equal(2, (Certificado.Length - Certificado.Replace(Copia, "").Length) \ Copia.Length)
        Assert.Contains("En la ciudad de Av. Belgrano 1234, C.A.B.A., a los " & Today.Day & " días del mes de ", Certificado)

        Ejecutar(Sub()
                     C.ListaSueldo.SelectedIndex = 0
                     Elevar(C.ListaSueldo, "DoubleClick", EventArgs.Empty)
                     Esperar()
                 End Sub)
        Assert.Equal(Sueldo, GlbLiquidacionAbrir)
        Assert.Contains(LanbeRen.DefInstance.MdiChildren, Function(f) TypeOf f Is ISueldos)
    End Sub

    ' Un empleado sin resultado en la liquidación elegida no tiene certificado: un solo mensaje, y
    ' nada que previsualizar.
    <Fact>
    Public Sub CertificadoSinLiquidacionDelEmpleado()
        Programa.Iniciar()
        Cambiar("sueldos.mdb", "SELECT * FROM Resultado WHERE Legajo = 3", Sub(t) t.Rows(0).Delete())
        Abrir(3)
        Dim C = LanbeRen.DefInstance.MdiChildren.OfType(Of ECertificado).Single()
        Ejecutar(Sub()
                     C.ListaEmpleado.SelectedIndex = 2
                     C.ListaSueldo.SelectedIndex = 0
                     C.CheckPrevisualizar.Checked = True
                     C.BotonListado.PerformClick()
                 End Sub)
        Assert.StartsWith("El empleado no existe, y/o la liquidación de sueldos seleccionada no existe o no posee liquidación del empleado seleccionado.", Mensajes.Skip(1).Single())
        Assert.Equal("", Impreso(C))
    End Sub
End Class
