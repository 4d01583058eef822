Imports MelmeTix

Public Class UsuariosTests

    Private Function Ingresa(usuario As String, contrasena As String) As Boolean
        Using login = Abrir(Of LoginClass)(), dialogos As New Dialogos
            login.txtUsuario.Text = usuario
            login.txtContrasena.Text = contrasena
            login.btnIngresar.PerformClick()
            Return login.DialogResult = DialogResult.OK
        End Using
    End Function

    <Fact>
    Sub AlAbrirListaLosUsuariosYLosNiveles()
        BasesNuevas()
        Using usuarios = Abrir(Of Usuarios)()
            Assert.Equal("admin", usuarios.DataGridView2.Rows(0).Cells("usuario").Value)
            Assert.Equal({"usuario", "descripcion"}, usuarios.DataGridView2.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name).Take(2))
            Assert.Equal({"administrador", "usuario"}, usuarios.ComboBox1.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Sub NuevoYGuardarAgreganUnUsuarioQuePuedeIngresar()
        BasesNuevas()
        Using usuarios = Abrir(Of Usuarios)(), dialogos As New Dialogos
            usuarios.btnNuevo.PerformClick()
            Assert.Equal("02", usuarios.TextBox1.Text)
            usuarios.txtUsuario.Text = "juan"
            usuarios.txtContrasenia.Text = "1234"
            usuarios.ComboBox1.SelectedItem = "usuario"
            usuarios.btnGuardar.PerformClick()
            Assert.Equal({"Esta seguro de Guardar/Actualizar el Usuario: juan"}, dialogos.Mensajes)
            Assert.Equal("juan", usuarios.DataGridView2.Rows(1).Cells("usuario").Value)
            Assert.Equal("", usuarios.txtUsuario.Text)
            ' Without Nuevo or a row clicked, Guardar changes no user: juan stays.
            usuarios.txtUsuario.Text = "pedro"
            usuarios.btnGuardar.PerformClick()
            ' A name that the table's key refuses is told, and the list still reloads.
            Consulta("Opcion", "CREATE UNIQUE INDEX usuario ON usuarios (usuario)")
            usuarios.btnNuevo.PerformClick()
            usuarios.txtUsuario.Text = "juan"
            usuarios.btnGuardar.PerformClick()
            Assert.Equal("NO SE PUDO AGREGAR EL USUARIO", dialogos.Mensajes.Last())
            Assert.Equal(2, usuarios.DataGridView2.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
        Assert.True(Ingresa("juan", "1234"))
    End Sub

    <Fact>
    Sub UnClicEnLaFilaCargaElUsuarioYGuardarLoActualiza()
        BasesNuevas()
        Using usuarios = Abrir(Of Usuarios)(), dialogos As New Dialogos
            usuarios.DataGridView2.CurrentCell = usuarios.DataGridView2.Rows(0).Cells(0)
            Clic(usuarios.DataGridView2)
            Assert.Equal({"01", "admin", "admin", "administrador"}, {usuarios.TextBox1.Text, usuarios.txtUsuario.Text, usuarios.txtContrasenia.Text, usuarios.ComboBox1.Text})
            usuarios.txtContrasenia.Text = "nueva"
            usuarios.btnGuardar.PerformClick()
            Assert.Equal({"Esta seguro de Guardar/Actualizar el Usuario: admin"}, dialogos.Mensajes)
        End Using
        Assert.Equal("nueva", Consulta("Opcion", "SELECT contrasena FROM usuarios").Rows(0)(0))
        Assert.False(Ingresa("admin", "admin"))
        Assert.True(Ingresa("admin", "nueva"))
    End Sub

    <Fact>
    Sub EliminarBorraElUsuario()
        BasesNuevas()
        Using usuarios = Abrir(Of Usuarios)(), dialogos As New Dialogos
            usuarios.txtUsuario.Text = "admin"
            usuarios.btnEliminar.PerformClick()
            Assert.Equal({"Esta seguro de Eliminar el Usuario: admin"}, dialogos.Mensajes)
            Assert.Equal(0, usuarios.DataGridView2.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
        Assert.Equal(0, Consulta("Opcion", "SELECT * FROM usuarios").Rows.Count)
    End Sub

End Class
