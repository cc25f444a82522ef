Imports DortaBex

''' <summary>
''' Tests of the login screen: a valid login opens Principal, and wrong or unknown credentials keep
''' the user on the login screen.
''' </summary>
Public Class IngresoTests

    <Fact>
    Public Sub IngresoConUsuarioSembradoMuestraPrincipal()
        ' Only the server is started here, since this test logs in through the Login screen
        ' itself.
        IniciarServidor()
        Ejecutar(Sub()
                     Dim login = Formas.Login
                     login.Show()
                     login.TxtDni.Text = "70000001"
                     login.TxtClave.Text = "1234"
                     login.BtnIngresar.PerformClick()
                     Dim principal = Formas.Principal
                     Assert.True(principal.Visible)
                     Assert.False(login.Visible)
                     Assert.Equal("70000001", principal.Lbldnilogueado.Text)
                     ' The name shows the surnames in capitals followed by the given name.
                     Assert.Equal("PEREZ GOMEZ Ana", principal.Lblnombreslogueado.Text)
                     Assert.Equal("● Conectado", principal.lblConexion.Text)
                     principal.Close()
                     ' Closing Principal also disposes the hidden login form.
                     Assert.True(login.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ClaveErradaAvisaYSeQuedaEnElIngreso()
        IniciarServidor()
        Mensajes.Clear()
        Ejecutar(Sub()
                     Dim login = Formas.Login
                     login.Show()
                     login.TxtDni.Text = "70000001"
                     login.TxtClave.Text = "0000"
                     login.BtnIngresar.PerformClick()
                     ' A wrong password keeps the login visible, and so does the unknown DNI
                     ' below, which keeps the same wrong password.
                     Assert.True(login.Visible)
                     login.TxtDni.Text = "99999999"
                     login.BtnIngresar.PerformClick()
                     Assert.True(login.Visible)
                     login.Close()
                 End Sub)
        Assert.Equal({"La contraseña no es correcta, verifique.", "El usuario con el DNI 99999999 no está registrado, verifique."}, Mensajes)
        ' Knowing a DNI is not enough to read its password.
        For Each accion In {"auth.login", "auth.clave"}
            ' The text of each response for a bare DNI must not contain the seeded password 1234.
            Assert.DoesNotContain("1234", ApiClient.GetSync(accion, New Dictionary(Of String, String) From {{"dni_user", "70000001"}}).ToString())
        Next
    End Sub
End Class
