Imports System.Data.OleDb
''' <summary>
''' Windows form for maintaining the usuarios table of an Access database through one shared OleDb
''' connection. Loading fills a grid with every user and hides the estado, contrasena, dni and
''' internet columns; clicking a row or pressing Enter on it copies its values into the edit boxes.
''' The UsuarioNuevo flag decides what Guardar does: Nuevo sets it and proposes the next id, so the
''' save inserts, while any other save updates the row whose dni matches. Each data method opens the
''' shared connection, runs one statement and closes it again, so calls must not overlap. After each
''' confirmed save or delete the boxes are cleared and the grid reloaded.
''' </summary>
Public Class Usuarios

    ''' <summary>
    ''' One connection is shared by every query on the form, and each method opens it and closes it
    ''' before returning.
    ''' </summary>
    Dim conexopc As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Opcion.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

    Dim FechaActual As String
    Dim FechaActBas As String
    Dim FechaActCon As String
    Dim dia As String
    Dim mes As String
    Dim año As String
    Dim dias30 As String
    Dim DiasRestantes As Double
    ''' <summary>
    ''' When True the next Guardar inserts a new row; only Nuevo sets it, and Load and each
    ''' confirmed save clear it.
    ''' </summary>
    Dim UsuarioNuevo As Boolean
    Dim IdUser As Integer

    Private Sub Usuarios_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Columns are looked up by name below, so the usuarios table must contain each of these
        ' column names or Load throws.
        DataGridView2.DataSource = CargoUsuarios("")
        With (DataGridView2)
            .Font = New Font("Microsoft Sans Serif", 12, FontStyle.Regular)
            .Columns("estado").Visible = False
            .Columns("contrasena").Visible = False
            .Columns("dni").Visible = False
            .Columns("internet").Visible = False

            .Columns("usuario").Width = 95
            .Columns("descripcion").Width = 110
        End With

        ComboBox1.Items.Add("administrador")
        ComboBox1.Items.Add("usuario")

        UsuarioNuevo = False

    End Sub
    ''' <summary>
    ''' Same open, fill, close pattern as CargoUsuarios, returning the whole fechas table.
    ''' </summary>
    Public Function CargoFechas(ByVal busqueda As String) As DataTable
        conexopc.Open()
        Dim dt As New DataTable()
        ' Cargamos el dataSet con la consulata
        Dim da As New OleDbDataAdapter("SELECT * FROM fechas", conexopc)
        da.Fill(dt)
        conexopc.Close()
        CargoFechas = dt
    End Function

    ''' <summary>
    ''' Returns every row and column of usuarios; the click handlers read grid cells by position, so
    ''' they depend on this column order.
    ''' </summary>
    Public Function CargoUsuarios(ByVal busqueda As String) As DataTable
        conexopc.Open()
        Dim dt As New DataTable()
        ' Cargamos el dataSet con la consulata
        Dim da As New OleDbDataAdapter("SELECT * FROM usuarios", conexopc)
        da.Fill(dt)
        conexopc.Close()
        CargoUsuarios = dt
    End Function

    Public Function CargoJornada(ByVal busqueda As String) As DataTable
        conexopc.Open()
        Dim dt As New DataTable()
        ' Cargamos el dataSet con la consulata
        Dim da As New OleDbDataAdapter("SELECT * FROM jornada", conexopc)
        da.Fill(dt)
        conexopc.Close()
        CargoJornada = dt
    End Function

    Private Sub txtUsuario_Enter(sender As Object, e As EventArgs) Handles txtUsuario.Enter
        txtUsuario.BackColor = Color.PaleGreen
    End Sub

    Private Sub txtUsuario_Leave(sender As Object, e As EventArgs) Handles txtUsuario.Leave
        txtUsuario.BackColor = Color.White
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        conexopc.Close()
        Me.Close()
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Dim msgresult As Integer
        ' The default button is No, so pressing Enter on the prompt cancels.
        msgresult = MsgBox("Esta seguro de Guardar/Actualizar el Usuario: " & txtUsuario.Text, vbInformation + vbYesNo + vbDefaultButton2, "Agregar/Actualizar Usuario")
        If msgresult = vbYes Then
            ' Inserts only right after Nuevo; otherwise the boxes are written over the existing
            ' row with the same dni.
            If UsuarioNuevo = True Then
                AgregarUsuario()
            Else
                ActualizarUsuario()
            End If
            Blanquear()
            txtUsuario.Select()
            DataGridView2.DataSource = CargoUsuarios("")
            ' Cleared after saving so that a second Guardar on a row picked from the grid updates
            ' it instead of inserting another row.
            UsuarioNuevo = False
        End If
    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Dim msgresult As Integer
        msgresult = MsgBox("Esta seguro de Eliminar el Usuario: " & txtUsuario.Text, vbCritical + vbYesNo + vbDefaultButton2, "Eliminar Usuario")
        If msgresult = vbYes Then
            ' The delete matches on the user name, not on dni, so every row with that name is
            ' removed.
            EliminarUsuario()
            Blanquear()
            txtUsuario.Select()
            DataGridView2.DataSource = CargoUsuarios("")
        End If
    End Sub

    Function AgregarUsuario()
        ' If Open or the insert fails, the connection is closed and a message is shown, and the
        ' caller still clears the boxes and reloads the grid.
        Try
            conexopc.Open()
            Dim cmd As OleDbCommand
            Dim consulta As String
            consulta = "insert into usuarios (dni,usuario,contrasena,descripcion) values (@dni,@usuario,@contrasena,@descripcion)"
            cmd = New OleDbCommand(consulta, conexopc)
            cmd.Parameters.AddWithValue("@dni", TextBox1.Text)
            cmd.Parameters.AddWithValue("@usuario", txtUsuario.Text)
            cmd.Parameters.AddWithValue("@contrasena", txtContrasenia.Text)
            cmd.Parameters.AddWithValue("@descripcion", ComboBox1.Text)
            cmd.ExecuteNonQuery()
            conexopc.Close()

        Catch ex As Exception
            conexopc.Close()
            MsgBox("NO SE PUDO AGREGAR EL USUARIO", vbCritical, "ERROR")

        End Try
    End Function

    Function ActualizarUsuario()
        Try
            conexopc.Open()
            Dim cmd As OleDbCommand
            Dim consulta As String
            consulta = "UPDATE usuarios SET dni = @dni ,usuario = @usuario ,contrasena = @contrasena ,descripcion = @descripcion WHERE dni = @dni"
            cmd = New OleDbCommand(consulta, conexopc)
            cmd.Parameters.AddWithValue("@dni", TextBox1.Text)
            cmd.Parameters.AddWithValue("@usuario", txtUsuario.Text)
            cmd.Parameters.AddWithValue("@contrasena", txtContrasenia.Text)
            cmd.Parameters.AddWithValue("@descripcion", ComboBox1.Text)
            ' This second @dni fills the WHERE placeholder, because OleDb binds parameters in the
            ' order they are added rather than by name; since the same value is both set and
            ' matched, the dni itself cannot be changed here.
            cmd.Parameters.AddWithValue("@dni", TextBox1.Text)
            cmd.ExecuteNonQuery()
            conexopc.Close()
        Catch ex As Exception
            conexopc.Close()
            MsgBox("NO SE PUDO ACTUALIZAR EL USUARIO", vbCritical, "ERROR")
        End Try
    End Function

    Function EliminarUsuario()
        Try
            conexopc.Open()
            Dim cmdDEL As New OleDbCommand("delete from usuarios where usuario = @usuario", conexopc)
            cmdDEL.Parameters.AddWithValue("@usuario", txtUsuario.Text)
            cmdDEL.ExecuteNonQuery()
            conexopc.Close()

        Catch ex As Exception
            conexopc.Close()
            MsgBox("NO SE PUDO ELIMINAR EL USUARIO", vbCritical, "ERROR")
        End Try
    End Function

    ''' <summary>
    ''' Clears the four edit boxes only; UsuarioNuevo and IdUser keep their values.
    ''' </summary>
    Function Blanquear()
        TextBox1.Text = ""
        txtUsuario.Text = ""
        txtContrasenia.Text = ""
        ComboBox1.Text = ""
    End Function

    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Dim sqlMaxId As String = ""
        ' MAX over an empty table still returns one row holding null, so Read succeeds either way.
        Dim checkMaxId As String = "SELECT MAX(id)FROM usuarios"
        conexopc.Open()
        Dim comandoContador As OleDbCommand = New OleDbCommand(checkMaxId, conexopc)
        Dim readContador As OleDbDataReader = comandoContador.ExecuteReader()
        If readContador.Read Then
            ' A null converts to "" and Val("") is 0, so an empty table gives "1"; a maximum of 12
            ' gives "13".
            sqlMaxId = CStr(Val(readContador(0).ToString) + 1)
        End If
        readContador.Close()
        conexopc.Close()


        TextBox1.Text = sqlMaxId
        ' Pads to at least two digits: "1" becomes "01", while "13" and "100" stay as they are.
        TextBox1.Text = TextBox1.Text.PadLeft(2, "0")

        UsuarioNuevo = True

        txtUsuario.Select()
    End Sub

    Private Sub txtContrasenia_Enter(sender As Object, e As EventArgs) Handles txtContrasenia.Enter
        txtContrasenia.BackColor = Color.PaleGreen
    End Sub

    Private Sub txtContrasenia_Leave(sender As Object, e As EventArgs) Handles txtContrasenia.Leave
        txtContrasenia.BackColor = Color.White
    End Sub

    Private Sub DataGridView2_Click(sender As Object, e As EventArgs) Handles DataGridView2.Click

        ' Cells are taken by position from SELECT *: cell 4 fills the box saved as dni, 0 the
        ' user, 1 the password, 3 the role and 6 IdUser, so reordering the table's columns puts
        ' values in the wrong boxes.
        TextBox1.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(4).Value
        txtUsuario.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(0).Value
        txtContrasenia.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(1).Value
        ComboBox1.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(3).Value
        IdUser = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(6).Value
    End Sub

    Private Sub DataGridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView2.KeyDown
        If e.KeyCode = Keys.Enter Then
            TextBox1.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(4).Value
            txtUsuario.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(0).Value
            txtContrasenia.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(1).Value
            ComboBox1.Text = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(3).Value
            IdUser = DataGridView2.Rows(DataGridView2.CurrentCellAddress.Y).Cells(6).Value
            ' The grid's own Enter handling advances to the next row; sending Up puts the
            ' selection back on the row just loaded.
            SendKeys.Send("{UP}")
        End If
    End Sub
End Class
