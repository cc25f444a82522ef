Imports DortaBex

''' <summary>
''' Tests of the main window's navigation, that every screen opens and closes, and that the status
''' bar follows the server's state.
''' </summary>
Public Class PrincipalTests

    ''' <summary>
    ''' Buttons inside FlowLayoutPanels come first and direct child buttons after them. The order
    ''' matters, because the menu's entry order is asserted.
    ''' </summary>
    Private Shared Function Botones(contenedor As Control) As List(Of Button)
        Return contenedor.Controls.OfType(Of FlowLayoutPanel)().SelectMany(Function(c) c.Controls.OfType(Of Button)()).
            Concat(contenedor.Controls.OfType(Of Button)()).ToList()
    End Function

    <Fact>
    Public Sub CadaSeccionMuestraSusMosaicosYCadaMosaicoAbreSuPantalla()
        Ingresar()
        Dim pantallas As New Dictionary(Of String, Type) From {
            {"Emisión de comprobantes", GetType(EmisiondeComprobante)}, {"Duplicado de comprobante", GetType(DuplicadoRango)},
            {"Anular comprobante", GetType(FormAnularcomprobante)}, {"Registro de conceptos", GetType(ManteConceptos)},
            {"Registro de Estudiante y Apoderado", GetType(RegistrodeEstudiantes)}, {"Comprobantes por rango de fechas", GetType(DocumentosEmitidos)},
            {"Comprobantes detallado", GetType(ReporteDetallado)}, {"Reporte por Conceptos", GetType(reportedeconceptos)},
            {"Registro de Egresos", GetType(Egresos)}, {"Cambio de password", GetType(cambioPassword)},
            {"Configuración de Impresion", GetType(MisConfiguraciones)}}
        Dim abiertas As New List(Of String)
        Ejecutar(Sub()
                     Dim principal = Formas.Principal
                     principal.Show()
                     Dim entradas = Botones(principal.SideNav1)
                     Assert.Equal({"Menu", "Procesos", "Mantenimiento", "Consulta", "Egresos", "Configuración", "Acerca de:", "Salir"}, entradas.Select(Function(b) b.Text))
                     Assert.True(principal.SideNavPanel1.Visible)
                     ' Menu and Salir have no panel to check, and Salir closes the window, so it
                     ' is clicked last.
                     For Each entrada In entradas.Where(Function(b) b.Text <> "Menu" AndAlso b.Text <> "Salir")
                         entrada.PerformClick()
                         ' Each entry's Tag holds its SideNavItem, whose Panel must be visible
                         ' after the click.
                         Dim panel = CType(entrada.Tag, DevComponents.DotNetBar.Controls.SideNavItem).Panel
                         Assert.True(panel.Visible)
                         ' Tiles with empty text are skipped.
                         For Each mosaico In panel.Controls.OfType(Of DevComponents.DotNetBar.Metro.MetroTilePanel)().SelectMany(Function(t) Botones(t)).Where(Function(b) b.Text <> "")
                             ' A handler is registered for each tile before its click, and it
                             ' closes the screen at once so the next tile starts clean.
                             AlAbrir(pantallas(mosaico.Text), Sub(f)
                                                                  abiertas.Add(mosaico.Text)
                                                                  f.Close()
                                                              End Sub)
                             mosaico.PerformClick()
                         Next
                     Next
                     Assert.Equal(pantallas.Keys.OrderBy(Function(k) k), abiertas.OrderBy(Function(k) k))
                     ' The last entry is Salir, and clicking it disposes Principal.
                     entradas.Last().PerformClick()
                     Assert.True(principal.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CadaPantallaAbreSinError()
        Ingresar()
        Ejecutar(Sub()
                     ' RegistroClienteRapido is built directly with a DNI rather than taken from
                     ' Formas.
                     For Each pantalla As Form In {Formas.EmisiondeComprobante, Formas.DuplicadoRango, Formas.DuplicadoVista, Formas.FormAnularcomprobante,
                             Formas.ManteConceptos, Formas.RegClientes, Formas.RegistrodeEstudiantes, Formas.PromoverEstudiantes, Formas.DocumentosEmitidos,
                             Formas.ReporteDetallado, Formas.ReporteMensualIngresos, Formas.reportedeconceptos, Formas.EstudiantesyApoderados, Formas.Egresos,
                             Formas.cambioPassword, Formas.MisConfiguraciones, Formas.ListaConceptos, Formas.ListadeEstudiantes, New RegistroClienteRapido("40000000")}
                         pantalla.Show()
                         Assert.True(pantalla.Visible)
                         pantalla.Close()
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub BarraDeEstadoPasaASinConexionCuandoElServidorSeDetiene()
        Ingresar()
        Dim principal As Principal = Nothing
        Ejecutar(Sub()
                     principal = Formas.Principal
                     principal.Show()
                     Assert.Equal("● Conectado", principal.lblConexion.Text)
                 End Sub)
        ' The label is expected to change on its own after the server stops.
        DetenerServidor()
        Dim texto = ""
        Try
            ' Polls once per second for at most 25 seconds, reading the label on the UI thread
            ' through Ejecutar.
            For i = 1 To 25
                Threading.Thread.Sleep(1000)
                Ejecutar(Sub() texto = principal.lblConexion.Text)
                If texto = "● Sin conexión" Then Exit For
            Next
        Finally
            ' The server is restarted even on failure, so later tests have one.
            IniciarServidor()
        End Try
        Ejecutar(Sub() principal.Close())
        ' Asserted only after the server is back and the window is closed.
        Assert.Equal("● Sin conexión", texto)
    End Sub
End Class
