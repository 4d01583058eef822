Imports System.Data.OleDb

''' <summary>
''' The dollar rates, one code for Remitos and Facturas: both show them in txtOficial, txtBlue and
''' txtOtro, and the chosen type in txtTipoDolar.
''' </summary>
Public Module Dolares

    Public Function ActualizarDolares(conexopc As OleDbConnection, txtOficial As TextBox, txtBlue As TextBox, txtOtro As TextBox)
        Try
            conexopc.Open()
            ''''''/////ACTUALIZAR/////
            Dim str As String
            ' The statement has no WHERE clause, so every row of dolar receives the three rates.
            str = "UPDATE dolar SET dolaroficial = @dolaroficial ,dolarblue = @dolarblue ,dolarmayorista = @dolarmayorista"

            Dim cmd As OleDbCommand = New OleDbCommand(str, conexopc)
            With cmd
                ' OleDb binds parameters by position, not by name, so these must stay in the
                ' placeholders' order.
                .Parameters.AddWithValue("@dolaroficial", txtOficial.Text)
                .Parameters.AddWithValue("@dolarblue", txtBlue.Text)
                .Parameters.AddWithValue("@dolarmayorista", txtOtro.Text)

            End With
            cmd.ExecuteNonQuery()
            conexopc.Close()
            MsgBox("LOS PRECIOS DE LOS DOLARES SE ACTUALIZARON", MsgBoxStyle.Information, "ACTUALIZAR")

        Catch ex As Exception
            ' Closing here lets a later call open the connection again, since opening an already
            ' open connection throws.
            If conexopc IsNot Nothing Then conexopc.Close()
            MsgBox("NO FUE POSIBLE ACTULIZAR LOS PRECIOS DE LOS DOLARES", MsgBoxStyle.Critical, "ACTUALIZAR")
        End Try
    End Function

    Public Function PintoTipoDolar(txtTipoDolar As TextBox, txtOficial As TextBox, txtBlue As TextBox, txtOtro As TextBox)
        ' Resetting all three first means any text other than exactly OFICIAL, BLUE or OTRO, case
        ' included, highlights none.
        txtOficial.BackColor = Color.LightGoldenrodYellow
        txtBlue.BackColor = Color.LightGoldenrodYellow
        txtOtro.BackColor = Color.LightGoldenrodYellow

        If txtTipoDolar.Text = "OFICIAL" Then
            txtOficial.BackColor = Color.Goldenrod
            txtBlue.BackColor = Color.LightGoldenrodYellow
            txtOtro.BackColor = Color.LightGoldenrodYellow
        End If

        If txtTipoDolar.Text = "BLUE" Then
            txtOficial.BackColor = Color.LightGoldenrodYellow
            txtBlue.BackColor = Color.Goldenrod
            txtOtro.BackColor = Color.LightGoldenrodYellow
        End If

        If txtTipoDolar.Text = "OTRO" Then
            txtOficial.BackColor = Color.LightGoldenrodYellow
            txtBlue.BackColor = Color.LightGoldenrodYellow
            txtOtro.BackColor = Color.Goldenrod
        End If

    End Function

End Module
