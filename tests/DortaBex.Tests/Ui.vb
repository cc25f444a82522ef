Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread against the API stand-in, and answers the modal
''' windows that open while a test works: message boxes get Yes (else OK) and their text is kept in
''' Mensajes; a form awaited with AlAbrir gets the test's action.
''' </summary>
Friend Module Ui
    Public ReadOnly Mensajes As New List(Of String)
    Private ReadOnly esperas As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly atendidos As New HashSet(Of Form)
    Private ReadOnly vistas As New HashSet(Of Form)
    Private ancla As Control
    Private servidor As Process
    Public Puerto As Integer
    Public ArchivoDatos As String
    ''' <summary>How many times the UI thread's message loop has ended, as Application.Exit ends the program's.</summary>
    Public LazosTerminados As Integer

    Public ReadOnly Property Formas As DortaBex.My.MyProject.MyForms
        Get
            Return DortaBex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the API stand-in on a free port with a fresh data file, once per run.</summary>
    Public Sub IniciarServidor()
        If servidor IsNot Nothing AndAlso Not servidor.HasExited Then Return
        ' The UI thread opens the display first: under Mono, opening it after a Process.Start now and
        ' then fails with "Could not open display", and the run then waits for that thread forever.
        Ejecutar(Sub() Application.DoEvents())
        If Puerto = 0 Then
            Dim l As New TcpListener(IPAddress.Loopback, 0)
            l.Start()
            Puerto = CType(l.LocalEndpoint, IPEndPoint).Port
            l.Stop()
            ArchivoDatos = Path.Combine(Path.GetTempPath(), "dortabex-" & Puerto & ".json")
            File.Delete(ArchivoDatos)
        End If
        ' The program reads its logo beside the running executable, which here is the test host.
        Dim logo = Path.Combine(Application.StartupPath, "imagenes", "logo.png")
        Directory.CreateDirectory(Path.GetDirectoryName(logo))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "imagenes", "logo.png"), logo, True)
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ApiServer.exe")
        servidor = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {Puerto} ""{ArchivoDatos}""") With {.UseShellExecute = False})
        Dim este = servidor
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() If Not este.HasExited Then este.Kill()
        DortaBex.ApiClient.ApiBaseUrl = $"http://localhost:{Puerto}/api/"
        Dim ping As Newtonsoft.Json.Linq.JObject = Nothing
        For i = 1 To 100
            ping = DortaBex.ApiClient.GetSync("ping", Nothing)
            If ping("success").ToObject(Of Boolean)() Then Return
            Thread.Sleep(100)
        Next
        Throw New Exception("El servidor de prueba no respondió: " & ping.ToString())
    End Sub

    Public Sub DetenerServidor()
        servidor.Kill()
        servidor.WaitForExit()
    End Sub

    ''' <summary>Signs in as the seeded user, as the sign-in form does, without showing it.</summary>
    Public Sub Ingresar()
        IniciarServidor()
        Ejecutar(Sub() DortaBex.Conexion.UsuarioRegistrado("70000001"))
    End Sub

    ''' <summary>Runs accion on the UI thread and waits for it; its exception fails the test.</summary>
    Public Sub Ejecutar(accion As Action)
        If ancla Is Nothing Then
            Dim listo As New ManualResetEvent(False)
            Dim sinPantalla As Exception = Nothing
            Dim hilo As New Thread(Sub()
                                       ' Mono now and then cannot open the display; the tests then fail instead of waiting.
                                       Try
                                           ancla = New Control()
                                           ancla.CreateControl()
                                       Catch ex As Exception
                                           sinPantalla = ex
                                           Return
                                       Finally
                                           listo.Set()
                                       End Try
                                       ' Application.Exit, as Salir calls it, ends a loop: the next one takes over.
                                       Do
                                           Application.Run()
                                           LazosTerminados += 1
                                       Loop
                                   End Sub)
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.IsBackground = True
            hilo.Start()
            listo.WaitOne()
            If sinPantalla IsNot Nothing Then
                ancla = Nothing
                Throw New Exception(sinPantalla.ToString(), sinPantalla)
            End If
            ' Posted rather than timed, so that the UI thread answers even inside a modal loop.
            Dim vigia As New Thread(Sub()
                                        While True
                                            Thread.Sleep(150)
                                            ancla.BeginInvoke(New Action(AddressOf Atender))
                                        End While
                                    End Sub)
            vigia.IsBackground = True
            vigia.Start()
        End If
        Dim fallo As Exception = Nothing
        ancla.Invoke(Sub()
                         Try
                             accion()
                         Catch ex As Exception
                             fallo = ex
                         End Try
                     End Sub)
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString(), fallo)
    End Sub

    ''' <summary>A key pressed in a control, as the keyboard sends it.</summary>
    Public Sub Tecla(control As Control, tecla As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New KeyEventArgs(tecla)})
    End Sub

    ''' <summary>A click on the control, as the mouse gives it.</summary>
    Public Sub Clic(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>The grid's horizontal scroll bar dragged to its end, as a user scrolls right.</summary>
    Public Sub DesplazarALaDerecha(grilla As DataGridView)
        Pintar(grilla)
        Dim barra = grilla.Controls.OfType(Of HScrollBar)().Single()
        barra.Value = barra.Maximum
        GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(barra, {New ScrollEventArgs(ScrollEventType.ThumbPosition, barra.Value)})
    End Sub

    ''' <summary>Selects the first row of the grid whose cell in that column holds valor.</summary>
    Public Sub Elegir(grilla As DataGridView, columna As Integer, valor As String)
        grilla.CurrentCell = grilla.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(columna).Value) = valor).Cells(columna)
    End Sub

    ''' <summary>A click on the text of a grid cell: it becomes the current cell, then the grid raises its click events.</summary>
    Public Sub ClicCelda(grilla As DataGridView, fila As Integer, columna As Integer)
        grilla.CurrentCell = grilla.Rows(fila).Cells(columna)
        Dim args = {New DataGridViewCellEventArgs(columna, fila)}
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grilla, args)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grilla, args)
    End Sub

    ''' <summary>The control paints itself as on the screen; an error in its painting fails the test.</summary>
    Public Sub Pintar(control As Control)
        control.DrawToBitmap(New Drawing.Bitmap(control.Width, control.Height), control.ClientRectangle)
    End Sub

    ''' <summary>Focus leaving a box: its Validated handler runs.</summary>
    Public Sub Validar(control As Control)
        GetType(Control).GetMethod("OnValidated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Public Function PdfsImpresos() As List(Of String)
        Dim carpeta = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        If Not Directory.Exists(carpeta) Then Return New List(Of String)
        Return New DirectoryInfo(carpeta).GetFiles("*.pdf").OrderBy(Function(f) f.LastWriteTimeUtc).ThenBy(Function(f) f.Name).Select(Function(f) f.FullName).ToList()
    End Function

    ''' <summary>The text of each ticket printed after the first antes, once cuantos more have landed in ~/PDF.</summary>
    Public Function Tickets(antes As Integer, cuantos As Integer) As List(Of String)
        For i = 1 To 200
            Dim pdfs = PdfsImpresos()
            If pdfs.Count >= antes + cuantos Then
                Thread.Sleep(500)
                Return pdfs.Skip(antes).Select(Function(pdf)
                                                   Dim p = Process.Start(New ProcessStartInfo("pdftotext", $"-layout ""{pdf}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                                                   Return p.StandardOutput.ReadToEnd()
                                               End Function).ToList()
            End If
            Thread.Sleep(100)
        Next
        Throw New Exception("No llegaron los tickets a ~/PDF")
    End Function

    ''' <summary>The next time a form of type T shows, accion runs on it.</summary>
    Public Sub AlAbrir(Of T As Form)(accion As Action(Of T))
        AlAbrir(GetType(T), Sub(f) accion(CType(f, T)))
    End Sub

    Public Sub AlAbrir(tipo As Type, accion As Action(Of Form))
        SyncLock esperas
            esperas.Add(New KeyValuePair(Of Type, Action(Of Form))(tipo, accion))
        End SyncLock
    End Sub

    Private Sub Atender()
        atendidos.RemoveWhere(Function(x) x.IsDisposed OrElse Not x.Visible)
        ' A modal form shown again may not come back into OpenForms, so every form seen is kept.
        vistas.UnionWith(Application.OpenForms.Cast(Of Form)())
        vistas.RemoveWhere(Function(x) x.IsDisposed)
        ' Message boxes first: a form awaited gets its action only once none is open, as a user
        ' answers the box before going on.
        Dim cajas = vistas.Where(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm").ToList()
        For Each f In cajas.Where(Function(c) Not atendidos.Contains(c))
            atendidos.Add(f)
            Dim texto = f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f))).FirstOrDefault(Function(s) s <> "" AndAlso s <> f.Text)
            Mensajes.Add(texto)
            Dim botones = f.Controls.OfType(Of Button)().ToList()
            Dim si = botones.FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes)
            If si Is Nothing Then si = botones.First()
            si.PerformClick()
        Next
        If cajas.Count > 0 Then Return
        For Each f In vistas.Where(Function(x) x.Visible).ToList()
            Dim espera As KeyValuePair(Of Type, Action(Of Form))
            SyncLock esperas
                espera = esperas.FirstOrDefault(Function(x) x.Key Is f.GetType())
                If espera.Key Is Nothing Then Continue For
                esperas.Remove(espera)
            End SyncLock
            espera.Value.Invoke(f)
        Next
    End Sub
End Module
