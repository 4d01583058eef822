Imports MelmeTix

Public Class LoginTests

    <Fact>
    Sub UnaContrasenaErradaSeRechazaYElAdministradorEntra()
        BasesNuevas()
        classVariables.Usuario = ""
        classVariables.Jornada = ""
        Dim login = Abrir(Of LoginClass)()
        Using dialogos As New Dialogos
            login.txtUsuario.Text = "admin"
            login.txtContrasena.Text = "otra"
            login.btnIngresar.PerformClick()
            Assert.Equal({"USUARIO O CONTRASEÑA INCORRECTOS"}, dialogos.Mensajes)
        End Using
        Assert.NotEqual(DialogResult.OK, login.DialogResult)
        Assert.Equal("", classVariables.Usuario)

        login.txtContrasena.Text = "admin"
        login.btnIngresar.PerformClick()
        Assert.Equal(DialogResult.OK, login.DialogResult)
        Assert.Equal("admin", classVariables.Usuario)
        Assert.Equal("1", classVariables.Jornada)
        login.Close()
    End Sub

End Class
