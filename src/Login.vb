Public Class Login

    ''' <summary>
    ''' A registered DNI whose password matches opens Principal; closing Principal closes this form,
    ''' which ends the program.
    ''' </summary>
    Private Sub BtnIngresar_Click(sender As Object, e As EventArgs) Handles BtnIngresar.Click
        If Not Conexion.UsuarioRegistrado(TxtDni.Text) Then
            MsgBox("El usuario con el DNI " & TxtDni.Text & " no está registrado, verifique.", MsgBoxStyle.Critical, "Verifique..!!")
            TxtDni.Focus()
        ElseIf Not Conexion.Contrasena(TxtDni.Text, TxtClave.Text) Then
            MsgBox("La contraseña no es correcta, verifique.", MsgBoxStyle.Critical, "Verifique..!!")
            TxtClave.Clear()
            TxtClave.Focus()
        Else
            Me.Hide()
            AddHandler Principal.FormClosed, Sub() Me.Close()
            Principal.Show()
        End If
    End Sub

    Private Sub BtnSalir_Click(sender As Object, e As EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub
End Class
