''' <summary>
''' Login: checks usuario and contrasena against the usuarios table of Opcion.mdb and takes the open
''' jornada; a wrong pair is told and asked again.
''' </summary>
Public Class LoginClass
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtUsuario As TextBox
    Friend WithEvents txtContrasena As TextBox
    Friend WithEvents btnIngresar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label

    Public Sub New()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.txtContrasena = New System.Windows.Forms.TextBox()
        Me.btnIngresar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Text = "Usuario:"
        Me.txtUsuario.Location = New System.Drawing.Point(115, 14)
        Me.txtUsuario.Size = New System.Drawing.Size(150, 20)
        Me.txtUsuario.TabIndex = 0
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Text = "Contraseña:"
        Me.txtContrasena.Location = New System.Drawing.Point(115, 44)
        ' Masks the typed password, and the TabIndex values 0, 1 and 2 move focus from user to
        ' password to the button.
        Me.txtContrasena.PasswordChar = "*"c
        Me.txtContrasena.Size = New System.Drawing.Size(150, 20)
        Me.txtContrasena.TabIndex = 1
        Me.btnIngresar.Location = New System.Drawing.Point(165, 78)
        Me.btnIngresar.Size = New System.Drawing.Size(100, 28)
        Me.btnIngresar.TabIndex = 2
        Me.btnIngresar.Text = "Ingresar"
        Me.AcceptButton = Me.btnIngresar
        Me.ClientSize = New System.Drawing.Size(285, 120)
        Me.Controls.AddRange({Me.Label1, Me.txtUsuario, Me.Label2, Me.txtContrasena, Me.btnIngresar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ingreso"
    End Sub

    Private Sub btnIngresar_Click(sender As Object, e As EventArgs) Handles btnIngresar.Click
        Using datos As New Usuarios
            ' Every user row is loaded and compared as text on both columns, and the first row
            ' matching both ends the search.
            For Each usuario As DataRow In datos.CargoUsuarios("").Rows
                If usuario("usuario").ToString = txtUsuario.Text AndAlso usuario("contrasena").ToString = txtContrasena.Text Then
                    classVariables.Usuario = txtUsuario.Text
                    ' Each row with estado ABIERTA overwrites Jornada, so with several the last
                    ' one returned wins, and with none Jornada keeps its previous value.
                    For Each jornada In datos.CargoJornada("").Select("estado = 'ABIERTA'")
                        classVariables.Jornada = jornada("jornada").ToString
                    Next
                    ' OK closes the modal login so startup goes on to the main form, Return skips
                    ' the error message, and Using still disposes datos.
                    Me.DialogResult = DialogResult.OK
                    Return
                End If
            Next
        End Using
        ' Reached only when no row matched, an empty users table included; the user name is kept
        ' and only the password is cleared and refocused.
        MsgBox("USUARIO O CONTRASEÑA INCORRECTOS", vbCritical, "INGRESO")
        txtContrasena.Text = ""
        txtContrasena.Select()
    End Sub
End Class
