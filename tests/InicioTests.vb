Imports MelmeTix

Public Class InicioTests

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

    <Fact>
    Sub ElMenuDeLaVentanaPrincipalAbreLasCincoPantallas()
        BasesNuevas()
        Using principal = Abrir(Of Principal)()
            Dim pantallas As New List(Of String)
            For Each opcion As ToolStripMenuItem In principal.MenuStrip1.Items
                opcion.PerformClick()
                Application.DoEvents()
                Dim abierta = Application.OpenForms.Cast(Of Form).Last()
                pantallas.Add(abierta.Name)
                abierta.Close()
            Next
            Assert.Equal({"Remitos", "Facturas", "Usuarios", "formListaCtaCteRem", "formListaCtaCteDet"}, pantallas)
        End Using
    End Sub

End Class
