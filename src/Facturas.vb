Imports System.Data.OleDb

Partial Public Class Facturas
    Inherits System.Windows.Forms.Form

#Region "CONEXION CON BASE DE DATOS"
    Public Sub New()
        InitializeComponent()
        ' Created here but not opened; ActualizarDolares passes this connection on to Dolares
        ' together with the three rate boxes.
        conexopc = New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Opcion.mdb;Jet OLEDB:Database Password=<password>")
    End Sub

#End Region


#Region "ACTUALIZAR DOLARES"
    Public Function ActualizarDolares()
        ' Returns whatever Dolares.ActualizarDolares gives back; the button handler ignores that
        ' value.
        Return Dolares.ActualizarDolares(conexopc, txtOficial, txtBlue, txtOtro)
    End Function

#End Region


#Region "BOTON ACTUALIZAR DOLARES"
    Private Sub BtnActuDolar_Click(sender As Object, e As EventArgs) Handles btnActuDolar.Click
        ActualizarDolares()

    End Sub
#End Region


#Region "ELIJO TIPO DE DOLAR"
    ' Each rate box carries its type in Tag.
    Private Sub txtDolar_Click(sender As Object, e As EventArgs) Handles txtOficial.Click, txtBlue.Click, txtOtro.Click
        ' The sender is an Object, so Tag is read late-bound. Setting this text raises
        ' txtTipoDolar.TextChanged, which runs PintoTipoDolar.
        txtTipoDolar.Text = sender.Tag
    End Sub

    ' The current rates, so that changing one keeps the others.
    Private Sub Facturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the first row is read. Its columns 0, 1 and 2 fill the boxes for official, blue and
        ' other, in that order. With no rows, Rows(0) throws.
        Dim tasas = CargarDolares("").Rows(0)
        ' "0.00" gives two decimals, so 1234.5 shows as "1234.50".
        txtOficial.Text = Format(tasas(0), "0.00")
        txtBlue.Text = Format(tasas(1), "0.00")
        txtOtro.Text = Format(tasas(2), "0.00")
    End Sub
#End Region


#Region "PINTO DIV POR TIPO DE DOLAR"
    ''' <summary>
    ''' Runs on every change to txtTipoDolar, including the changes made by clicking a rate box.
    ''' </summary>
    Function PintoTipoDolar() Handles txtTipoDolar.TextChanged
        Return Dolares.PintoTipoDolar(txtTipoDolar, txtOficial, txtBlue, txtOtro)
    End Function


#End Region

End Class
