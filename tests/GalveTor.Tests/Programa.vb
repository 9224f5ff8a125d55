Imports System.Windows.Forms
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ayudas de las pruebas. El programa corre en un hilo propio, arrancado como lo hace Sub Main
''' (LanbeRen.Main); cada prueba trabaja sobre una copia nueva de los datos, que Portada abre como
''' al iniciar, y los diálogos modales se responden con un temporizador.
''' </summary>
Public Module Programa
    Public Carpeta As String
    ''' <summary>Textos de los mensajes y títulos de los diálogos que aparecieron.</summary>
    Public Mensajes As New List(Of String)
    Public Errores As New List(Of Exception)
    Private Respuestas As New Queue(Of Object)
    Private Hilo As Threading.Thread
    Private WithEvents Reloj As Timer

    ''' <summary>Datos nuevos, el programa iniciado sobre ellos y sin ventanas hijas abiertas.</summary>
    Public Sub Iniciar()
        Dim Salida As String = AppDomain.CurrentDomain.BaseDirectory
        Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "galvetor-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Carpeta)
        For Each Archivo In {"director.mdb", "sueldos.mdb", "Direct.mdb", "Sueld.mdb"}
            IO.File.Copy(IO.Path.Combine(Salida, Archivo), IO.Path.Combine(Carpeta, Archivo))
        Next
        ' El anfitrión de pruebas es el ejecutable: Application.StartupPath es su carpeta, donde el
        ' programa busca Ruta.txt, los iconos y las listas SICOSS.
        For Each Archivo In IO.Directory.GetFiles(Salida)
            If {".ico", ".jpg", ".txt"}.Contains(IO.Path.GetExtension(Archivo)) Then IO.File.Copy(Archivo, IO.Path.Combine(Application.StartupPath, IO.Path.GetFileName(Archivo)), True)
        Next
        ' Otras corridas de pruebas comparten Ruta.txt: se escribe y se lee bajo un bloqueo.
        Dim Bloqueo As String = IO.Path.Combine(IO.Path.GetTempPath(), "galvetor-ruta.lock")
        Do
            Try
                If IO.File.Exists(Bloqueo) AndAlso IO.File.GetCreationTime(Bloqueo) < Date.Now.AddMinutes(-2) Then IO.File.Delete(Bloqueo)
                IO.File.Open(Bloqueo, IO.FileMode.CreateNew).Dispose()
                Exit Do
            Catch ex As IO.IOException
                Threading.Thread.Sleep(100)
            End Try
        Loop
        IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "Ruta.txt"), """" & Carpeta & """")
        Errores.Clear() : Respuestas.Clear()
        Try
            Arrancar()
        Finally
            IO.File.Delete(Bloqueo)
        End Try
    End Sub

    Private Sub Arrancar()
        If Hilo Is Nothing Then
            Dim Listo As New Threading.ManualResetEvent(False)
            Hilo = New Threading.Thread(Sub()
                                            AddHandler Application.ThreadException, Sub(s, e) Errores.Add(e.Exception)
                                            AddHandler Application.Idle, Sub(s, e) Listo.Set()
                                            Reloj = New Timer With {.Interval = 100}
                                            Reloj.Start()
                                            LanbeRen.Main()
                                        End Sub)
            Hilo.SetApartmentState(Threading.ApartmentState.STA)
            Hilo.IsBackground = True
            Mensajes.Clear()
            Hilo.Start()
            Listo.WaitOne()
            Ejecutar(Sub() Esperar())
        Else
            Ejecutar(Sub()
                         For Each Ventana In LanbeRen.DefInstance.MdiChildren
                             Ventana.Close()
                         Next
                         Esperar()
                         ' Como al iniciar el programa: ninguna ventana marcada como abierta en el menú.
                         For Each Grupo As MenuItem In LanbeRen.DefInstance.MainMenu1.MenuItems
                             For Each Elemento As MenuItem In Grupo.MenuItems
                                 Elemento.Enabled = True
                                 For Each Hijo As MenuItem In Elemento.MenuItems
                                     Hijo.Enabled = True
                                 Next
                             Next
                         Next
                         Mensajes.Clear()
                         Dim Inicio As New Portada
                         Inicio.Show()
                         Esperar()
                     End Sub)
        End If
    End Sub

    ''' <summary>Corre la acción en el hilo del programa y devuelve su error, si lo hubo.</summary>
    Public Sub Ejecutar(ByVal Accion As Action)
        Dim Fallo As Exception = Nothing
        LanbeRen.DefInstance.Invoke(New Action(Sub()
                                                   Try
                                                       Accion()
                                                   Catch ex As Exception
                                                       Fallo = ex
                                                   End Try
                                               End Sub))
        If Fallo IsNot Nothing Then Throw New Exception(Fallo.Message, Fallo)
        If Errores.Count > 0 Then Throw New Exception("Error del programa: " & Errores(0).ToString())
    End Sub

    ''' <summary>Deja correr los eventos pendientes del programa un momento.</summary>
    Public Sub Esperar(Optional ByVal Milisegundos As Integer = 200)
        Dim Fin = Date.Now.AddMilliseconds(Milisegundos)
        Do While Date.Now < Fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Respuestas a los próximos diálogos modales, en orden: un DialogResult pulsa ese botón de un
    ''' mensaje; un Action(Of Form) actúa sobre el diálogo. Sin respuesta, un mensaje se acepta con
    ''' su primer botón y otro diálogo se cierra.
    ''' </summary>
    Public Sub Responder(ByVal ParamArray Lista() As Object)
        For Each Respuesta In Lista
            Respuestas.Enqueue(Respuesta)
        Next
    End Sub

    ''' <summary>Texto de un mensaje (MsgBox) de Mono, o el título de otro diálogo.</summary>
    Public Function TextoDialogo(ByVal Dialogo As Form) As String
        Dim Campo = Dialogo.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Campo Is Nothing Then Return Dialogo.Text
        Return CStr(Campo.GetValue(Dialogo))
    End Function

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each Dialogo As Form In Application.OpenForms
            If Dialogo.Modal AndAlso Dialogo.Visible AndAlso Not "respondido".Equals(Dialogo.Tag) Then
                Dialogo.Tag = "respondido"
                ' Las ventanas que DefInstance reutiliza se responden de nuevo cada vez que se muestran.
                RemoveHandler Dialogo.VisibleChanged, AddressOf Desmarcar
                AddHandler Dialogo.VisibleChanged, AddressOf Desmarcar
                Mensajes.Add(TextoDialogo(Dialogo))
                Dim Respuesta As Object = If(Respuestas.Count > 0, Respuestas.Dequeue(), Nothing)
                ' Fuera del tick, para que una respuesta que abre otro diálogo no detenga el reloj.
                Dialogo.BeginInvoke(New Action(Sub() Contestar(Dialogo, Respuesta)))
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Desmarcar(ByVal sender As Object, ByVal e As EventArgs)
        If Not CType(sender, Form).Visible Then CType(sender, Form).Tag = Nothing
    End Sub

    Private Sub Contestar(ByVal Dialogo As Form, ByVal Respuesta As Object)
        Try
            If TypeOf Respuesta Is Action(Of Form) Then
                CType(Respuesta, Action(Of Form))(Dialogo)
            ElseIf TypeOf Respuesta Is DialogResult Then
                ' Los botones de los mensajes de Mono no llevan siempre su DialogResult: se fija en el diálogo.
                Dialogo.DialogResult = CType(Respuesta, DialogResult)
            ElseIf Dialogo.GetType().Name = "MessageBoxForm" AndAlso Dialogo.Controls.OfType(Of Button)().Any() Then
                Dialogo.Controls.OfType(Of Button)().First().PerformClick()
            Else
                Dialogo.Close()
            End If
        Catch ex As Exception
            Errores.Add(New Exception(TextoDialogo(Dialogo) & ": " & ex.Message, ex))
            Dialogo.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Pulsa, en el hilo del programa, un botón que abre la vista previa del documento; la vista
    ''' queda abierta un momento (así se dibuja y pide sus páginas) y se cierra. Sin impresora, Mono
    ''' no arma la vista previa y lo avisa; con ella, el documento dio al menos una página.
    ''' </summary>
    Public Function VerPaginas(ByVal Documento As Drawing.Printing.PrintDocument, ByVal Pulsar As Action) As Integer
        Dim Paginas = 0
        Dim Contar As Drawing.Printing.PrintPageEventHandler = Sub(s, e) Paginas += 1
        AddHandler Documento.PrintPage, Contar
        Responder(CerrarLuego)
        Ejecutar(Pulsar)
        RemoveHandler Documento.PrintPage, Contar
        If SinImpresora() Then
            Assert.Contains("No printers are installed.", Mensajes)
        Else
            Assert.True(Paginas > 0)
        End If
        Return Paginas
    End Function

    ''' <summary>Lo que el usuario hace sin método público: el On&lt;Evento&gt; protegido del control.</summary>
    Public Sub Elevar(ByVal Control As Control, ByVal Evento As String, ByVal Argumentos As EventArgs)
        Control.GetType().GetMethod("On" & Evento, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Argumentos.GetType()}, Nothing).Invoke(Control, {Argumentos})
    End Sub

    ''' <summary>El texto que la ventana armó para imprimir.</summary>
    Public Function Impreso(ByVal Ventana As Form) As String
        Return CStr(Ventana.GetType().GetField("InformacionImpresion", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Ventana))
    End Function

    ''' <summary>Respuesta que cierra la vista previa cuando tuvo tiempo de generarse (o de avisar
    ''' que no hay impresora).</summary>
    Public ReadOnly CerrarLuego As New Action(Of Form)(Sub(f)
                                                           Dim Cierre As New Timer With {.Interval = 1500}
                                                           AddHandler Cierre.Tick, Sub()
                                                                                       Cierre.Stop()
                                                                                       f.Close()
                                                                                   End Sub
                                                           Cierre.Start()
                                                       End Sub)

    Public Function SinImpresora() As Boolean
        Return Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0
    End Function

    ''' <summary>La ventana hija abierta de tipo T.</summary>
    Public Function Hija(Of T As Form)() As T
        Return LanbeRen.DefInstance.MdiChildren.OfType(Of T)().Single()
    End Function

    ''' <summary>Filas de una consulta sobre un archivo de la carpeta de datos.</summary>
    Public Function Consultar(ByVal Archivo As String, ByVal Sql As String) As DataTable
        Dim Tabla As New DataTable
        Dim Adaptador As New OleDb.OleDbDataAdapter(Sql, "Data Source=" & IO.Path.Combine(Carpeta, Archivo))
        Adaptador.Fill(Tabla)
        Return Tabla
    End Function

    ''' <summary>Cambia filas de un archivo de la carpeta de datos por el mismo adaptador que usa el programa.</summary>
    Public Sub Cambiar(ByVal Archivo As String, ByVal Sql As String, ByVal Cambio As Action(Of DataTable))
        Dim Adaptador As New OleDb.OleDbDataAdapter(Sql, "Data Source=" & IO.Path.Combine(Carpeta, Archivo))
        Dim Constructor As New OleDb.OleDbCommandBuilder(Adaptador)
        Adaptador.InsertCommand = Constructor.GetInsertCommand
        Adaptador.UpdateCommand = Constructor.GetUpdateCommand
        Adaptador.DeleteCommand = Constructor.GetDeleteCommand
        Dim Tabla As New DataTable
        Adaptador.Fill(Tabla)
        Cambio(Tabla)
        Adaptador.Update(Tabla)
    End Sub
End Module
