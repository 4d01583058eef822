Imports System.Data.OleDb

Partial Public Class Facturas
    Inherits System.Windows.Forms.Form

#Region "CONEXION CON BASE DE DATOS"

#End Region


#Region "ACTUALIZAR DOLARES"
    Public Function ActualizarDolares()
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

#End Region


#Region "BOTON ACTUALIZAR DOLARES"
    Private Sub BtnActuDolar_Click(sender As Object, e As EventArgs)
        ActualizarDolares()

    End Sub
#End Region


#Region "PINTO DIV POR TIPO DE DOLAR"
    Function PintoTipoDolar()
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


#End Region

End Class
