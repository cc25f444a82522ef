' Shows and changes whether printing is single-receipt or with a control copy, saving the choice
' through a backend call. Conexion.confiImpresiondoble holds the shared setting: it is read when
' the form loads and written only after the backend reports success.
Imports System.Data.OleDb
Imports System.Net.Http
Imports Newtonsoft.Json.Linq


Public Class MisConfiguraciones

    Private Sub Configuracion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A value of 0 selects the single-receipt option, and any other value selects the
        ' control-copy option.
        If Conexion.confiImpresiondoble = 0 Then
            RBcomprobante.Checked = True
        Else
            RBconControl.Checked = True
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' ── Determinar el endpoint ───────────────────────────────────────────────
            Dim endpoint As String
            If RBcomprobante.Checked Then
                ' The request body is empty, so the endpoint name alone carries the chosen mode.
                endpoint = "configuracion.set_impresion_simple"
            Else
                endpoint = "configuracion.set_impresion_doble"
            End If

            ' ── Llamada al backend ───────────────────────────────────────────────────
            Dim data As New Dictionary(Of String, String)

            Dim response As JObject = ApiClient.PostSync(endpoint, data)

            ' The text is lowercased before comparing, so a JSON boolean true, whose text is
            ' "True", still matches.
            If response("success").ToString().ToLower() = "true" Then
                MsgBox("El registro fue actualizado", MsgBoxStyle.Exclamation)
                If RBcomprobante.Checked = True Then
                    ' The shared flag changes only after a successful response, so it stays in
                    ' step with the backend.
                    Conexion.confiImpresiondoble = 0
                    RBcomprobante.Checked = True
                Else
                    Conexion.confiImpresiondoble = 1
                    RBconControl.Checked = True
                End If

            Else
                Dim msg = ApiClient.GetStringValue(response, "message")
                ' If the backend sends no message, a generic failure text is shown.
                If msg = "" Then msg = "No se logró actualizar el registro"
                MsgBox(msg, MsgBoxStyle.Critical)
            End If


        Catch ex As Exception
            ' Any exception, such as a network failure or a response without a success field, ends
            ' here with the same message and leaves the flag unchanged.
            MsgBox("No se logró actualizar el registro", vbCritical)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closing without pressing Button1 saves nothing.
        Me.Close()
    End Sub
End Class
