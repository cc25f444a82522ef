' Main menu form: on load it shows the logged-in user's DNI and name from Conexion, brings the
' status bar to the front, reads print settings from the API, and starts a timer that keeps a
' connection label up to date. Configuracion stores the "impredoble" value in the shared field
' Conexion.confiImpresiondoble. Each tile and side-nav click opens another form modally through
' its default instance. The exit buttons close the application, and so does a password change that
' returns OK.
Imports Newtonsoft.Json.Linq
Public Class Principal

    Private Sub Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lbldnilogueado.Text = Conexion.DniLogueado
        Lblnombreslogueado.Text = Conexion.UsuarioLogueado
        ' Index 0 is the front of the z-order, so the status bar draws above any control that
        ' overlaps it.
        Me.Controls.SetChildIndex(pnlStatusBar, 0)
        Configuracion()
        ' Checked once here, before the timer starts, so the label is correct right away rather
        ' than after the first tick.
        ActualizarEstadoConexion()
        tmrConexion.Start()
    End Sub

    ''' <summary>
    ''' Every tick repeats the same check, so the label follows connection changes at the timer's
    ''' interval.
    ''' </summary>
    Private Sub tmrConexion_Tick(sender As Object, e As EventArgs) Handles tmrConexion.Tick
        ActualizarEstadoConexion()
    End Sub

    Private Sub ActualizarEstadoConexion()
        If ApiClient.VerificarConexion() Then
            lblConexion.Text = "● Conectado"
            lblConexion.ForeColor = Color.LimeGreen
        Else
            lblConexion.Text = "● Sin conexión"
            lblConexion.ForeColor = Color.Red
        End If
    End Sub
    Sub Configuracion()
        Try
            Dim parametros As New Dictionary(Of String, String)
            ' No parameters are sent; the response is read as a JSON object with a "success" flag.
            Dim res As JObject = ApiClient.GetSync("configuracion.obtener_impresion", parametros)
            ' The flag is compared as lowercased text, so "True" and "true" both pass. If the key
            ' is absent, ToString on Nothing throws, and the Catch below handles it.
            If res("success").ToString.ToLower = "true" Then
                ' When success is not true, the shared setting keeps whatever value it already
                ' had.
                Conexion.confiImpresiondoble = ApiClient.GetIntValue(res, "impredoble")
            End If
        Catch ex As Exception
            ' Any failure, whether from the network or from parsing, ends here, and the form still
            ' loads.
            MsgBox("No se pudo conectar" & ex.ToString)
        End Try

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Application.Exit()

    End Sub
    'Procesos
    Private Sub MetroTileItem8_Click(sender As Object, e As EventArgs) Handles MetroTileItem8.Click
        ' ShowDialog blocks this menu until the opened form closes. The same pattern applies to
        ' every tile below.
        EmisiondeComprobante.ShowDialog()
    End Sub

    Private Sub MetroTileItem9_Click(sender As Object, e As EventArgs) Handles MetroTileItem9.Click
        DuplicadoRango.ShowDialog()
    End Sub

    Private Sub MetroTileItem10_Click(sender As Object, e As EventArgs) Handles MetroTileItem10.Click
        FormAnularcomprobante.ShowDialog()
    End Sub
    'Mantenimiento
    Private Sub MetroTileItem4_Click(sender As Object, e As EventArgs) Handles MetroTileItem4.Click
        RegClientes.ShowDialog()
    End Sub
    Private Sub MetroTileItem5_Click(sender As Object, e As EventArgs) Handles MetroTileItem5.Click
        ManteConceptos.ShowDialog()
    End Sub
    Private Sub MetroTileItem6_Click(sender As Object, e As EventArgs) Handles MetroTileItem6.Click
        RegistrodeEstudiantes.ShowDialog()
    End Sub
    Private Sub MetroTileItem7_Click(sender As Object, e As EventArgs) Handles MetroTileItem7.Click
        PromoverEstudiantes.ShowDialog()
    End Sub
    'Consultar
    Private Sub MetroTileItem1_Click(sender As Object, e As EventArgs) Handles MetroTileItem1.Click
        DocumentosEmitidos.ShowDialog()
    End Sub
    Private Sub MetroReportedetalla_Click(sender As Object, e As EventArgs) Handles MetroReportedetalla.Click
        ReporteDetallado.ShowDialog()
    End Sub

    Private Sub MetroTileItem3_Click(sender As Object, e As EventArgs) Handles MetroTileItem3.Click
        ReporteMensualIngresos.ShowDialog()
    End Sub

    Private Sub MetroReporteConceptos_Click(sender As Object, e As EventArgs) Handles MetroReporteConceptos.Click
        reportedeconceptos.ShowDialog()
    End Sub

    Private Sub MetroTileItem17_Click(sender As Object, e As EventArgs) Handles MetroTileItem17.Click
        EstudiantesyApoderados.ShowDialog()
    End Sub
    'Egresos
    Private Sub MetroTileItem2_Click(sender As Object, e As EventArgs) Handles MetroTileItem2.Click
        Egresos.ShowDialog()
    End Sub
    'Configuracion
    Private Sub Metrocambiopassword_Click(sender As Object, e As EventArgs) Handles Metrocambiopassword.Click
        ' Only an OK result from the password dialog exits. Cancelling returns to the menu.
        If cambioPassword.ShowDialog() = DialogResult.OK Then Application.Exit()
    End Sub
    Private Sub MetroImpresion_Click(sender As Object, e As EventArgs) Handles MetroImpresion.Click
        MisConfiguraciones.ShowDialog()
    End Sub
    Private Sub SideNavItem6_Click(sender As Object, e As EventArgs) Handles SideNavItem6.Click
        Application.Exit()
    End Sub

End Class
