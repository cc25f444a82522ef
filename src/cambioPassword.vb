Imports Newtonsoft.Json.Linq

''' <summary>
''' Dialog that changes the logged-in user's password, checking the old password locally before
''' asking the server to change it.
''' </summary>
Public Class cambioPassword

    Private Sub cambioPassword_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Label2 holds the DNI that is later used both for the old-password check and as dni_user
        ' in the request.
        Label2.Text = Conexion.DniLogueado
        Label3.Text = Conexion.UsuarioLogueado
        txtcontraAnterior.Focus()
        limpiar()
    End Sub

    Sub limpiar()
        txtcontraAnterior.Clear()
        txtcontraNueva.Clear()
        txtcontraNueva2.Clear()
    End Sub

    Private Sub btnCancelar_Click_1(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnCambiar_Click_1(sender As Object, e As EventArgs) Handles btnCambiar.Click
        ' Checks run in order: old password via Conexion.Contrasena, then the two new entries must
        ' match, then the server call. Two empty new boxes count as matching.
        If Conexion.Contrasena(Label2.Text, txtcontraAnterior.Text) Then
            If txtcontraNueva.Text = txtcontraNueva2.Text Then
                Try
                    Dim payload As New Dictionary(Of String, String) From {
                        {"dni_user", Label2.Text},
                        {"clave_anterior", txtcontraAnterior.Text},
                        {"nueva_clave", txtcontraNueva2.Text}
                    }
                    Dim result As JObject = ApiClient.PostSync("auth.cambiar_password", payload)
                    ' Comparing the lowercased text accepts both a JSON true and a string "True".
                    ' A missing success key gives Nothing, and the resulting exception falls to
                    ' the Catch below.
                    If result("success").ToString().ToLower() = "true" Then
                        MsgBox("El cambio de contraseña fue correcto, se cerrará el programa.", MsgBoxStyle.Exclamation)
                        limpiar()
                        ' Principal ends the program once this dialog's loop is over: called in here,
                        ' Application.Exit under Mono ends only this loop.
                        Me.DialogResult = DialogResult.OK
                    Else
                        Dim errMsg As String = ApiClient.GetStringValue(result, "message")
                        ' An empty or absent server message falls back to the generic failure
                        ' text.
                        If errMsg = "" Then
                            errMsg = "No se logró actualizar el registro"
                        End If

                        MsgBox(errMsg, MsgBoxStyle.Critical)
                    End If
                Catch ex As Exception
                    ' Any exception, including a failed request, shows only the generic message
                    ' and leaves the dialog open.
                    MsgBox("No se logró actualizar el registro", MsgBoxStyle.Critical)
                End Try

            Else
                MsgBox("Las nuevas contraseñas no son iguales", MsgBoxStyle.Critical)
                txtcontraNueva.Focus()
            End If

        Else
            MsgBox("La contraseña anterior no es correcta.", MsgBoxStyle.Critical)
            txtcontraAnterior.Focus()
        End If
    End Sub

End Class
