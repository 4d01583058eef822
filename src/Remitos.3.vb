Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing.PrintDocument
Imports System.Drawing.Printing
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports Microsoft.ReportingServices
Imports System.Data.Odbc
Imports MelmeTix.Conexiones
Imports MelmeTix.Remitos_Get

Partial Public Class Remitos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Down moves focus forward in tab order and Up moves it back; the "+" in SendKeys stands for
    ''' Shift.
    ''' </summary>
    Private Sub Remitos_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Down
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                e.Handled = True
                SendKeys.Send("+{TAB}")


        End Select
    End Sub


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form horizontally on Principal and keeps it 2 pixels from the top. For
        ' example, 1200 and 900 wide give 150.
        Location = New Point((Principal.Width - Me.Width) / 2, 2)
        GroupBox2.Visible = False
        GroupBox4.Visible = False
        TextBox11.CharacterCasing = CharacterCasing.Upper
        TextBox13.CharacterCasing = CharacterCasing.Upper
        TextBox14.CharacterCasing = CharacterCasing.Upper
        TextBox15.CharacterCasing = CharacterCasing.Upper
        TextBox7.CharacterCasing = CharacterCasing.Upper
        DataGridView1.DataSource = CargoArticulos(txtFecha.Text)
        DataGridView3.DataSource = CargoCliente(TextBox10.Text)
        DataGridView5.DataSource = CargarDolares(txtVacio.Text)
        ' Assumes the rates grid has at least one row. Cells 0, 1 and 2 hold the official, blue
        ' and other rate in that order. With format "0.00", 1234.5 is shown as 1234.50, using the
        ' culture's decimal separator.
        txtOficial.Text = Format(DataGridView5.Rows(0).Cells(0).Value, "0.00")
        txtBlue.Text = Format(DataGridView5.Rows(0).Cells(1).Value, "0.00")
        txtOtro.Text = Format(DataGridView5.Rows(0).Cells(2).Value, "0.00")

        ' The fixed day/month/year format does not follow the machine's date settings.
        txtFecha.Text = Date.Now.ToString("dd/MM/yyyy")

        DataGridView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Regular)
        DataGridView2.RowHeadersWidth = 55

        Dim Articulo As New DataGridViewTextBoxColumn()
        Dim Descripcion As New DataGridViewTextBoxColumn()
        Dim Cantidad As New DataGridViewTextBoxColumn()

        Dim PrecioUnitario As New DataGridViewTextBoxColumn()
        Dim imptotal As New DataGridViewTextBoxColumn()
        Dim impiva As New DataGridViewTextBoxColumn()
        Dim importeNeto As New DataGridViewTextBoxColumn()
        Dim tasaiva As New DataGridViewTextBoxColumn()
        Dim totalneto As New DataGridViewTextBoxColumn()
        Dim itctotal As New DataGridViewTextBoxColumn()
        Dim itcart As New DataGridViewTextBoxColumn()
        Dim rubart As New DataGridViewTextBoxColumn()
        Dim codbarr As New DataGridViewTextBoxColumn()

        Articulo.Name = "Articulo"
        DataGridView2.Columns.Add(Articulo)
        Descripcion.Name = "Descripcion"
        DataGridView2.Columns.Add(Descripcion)
        Cantidad.Name = "Cantidad"
        DataGridView2.Columns.Add(Cantidad)
        PrecioUnitario.Name = "Unitario"
        DataGridView2.Columns.Add(PrecioUnitario)
        imptotal.Name = "Total"
        DataGridView2.Columns.Add(imptotal)
        impiva.Name = "iva"
        DataGridView2.Columns.Add(impiva)
        importeNeto.Name = "neto"
        DataGridView2.Columns.Add(importeNeto)
        tasaiva.Name = "tasaiva"
        DataGridView2.Columns.Add(tasaiva)
        totalneto.Name = "totalneto"
        DataGridView2.Columns.Add(totalneto)
        itctotal.Name = "itctotal"
        DataGridView2.Columns.Add(itctotal)
        itcart.Name = "itcart"
        DataGridView2.Columns.Add(itcart)
        rubart.Name = "rubart"
        DataGridView2.Columns.Add(rubart)
        codbarr.Name = "codbarr"
        DataGridView2.Columns.Add(codbarr)

        ' Widths are set by index, so they depend on the order of the Add calls above: 0 Articulo,
        ' 1 Descripcion, 2 Cantidad, 3 Unitario, 4 Total. The remaining columns keep the default
        ' width.
        DataGridView2.Columns(0).Width = 83
        DataGridView2.Columns(1).Width = 290
        DataGridView2.Columns(2).Width = 120
        DataGridView2.Columns(3).Width = 120
        DataGridView2.Columns(4).Width = 120

        BlanquearArt()
        BlanquearIvas()
        CargoIVA()
        CargoUltimoIDRem()

        TextBox2.Select()
        TextBox9.Text = 0


    End Sub

    ''' <summary>
    ''' Returns no value; the proposed number reaches the screen only through txtRemito.
    ''' </summary>
    Public Function CargoUltimoIDRem()
        Dim UltimoID As String = ""
        Dim StrQueryUltID As String = ""
        StrQueryUltID = "SELECT MAX(ID)FROM remitos"
        ' The connection is opened only for this query and closed once the reader is closed.
        conexrem.Open()
        Dim cmdOtbId As New OleDbCommand(StrQueryUltID, conexrem)
        Dim myReader As OleDbDataReader = Nothing
        myReader = cmdOtbId.ExecuteReader
        If myReader.Read Then
            If myReader.Item(0).ToString <> "" Then
                ' MAX returns NULL on an empty table, which reads back as an empty string, so
                ' numbering starts at 1. Otherwise the text and the number are added as numbers,
                ' so 41 becomes 42.
                UltimoID = myReader.Item(0).ToString + 1
            Else
                UltimoID = 1
            End If
        End If
        myReader.Close()
        conexrem.Close()
        ' Pads to eight digits, so 42 is shown as 00000042. Longer numbers are not cut. If no row
        ' were read, UltimoID stays empty and eight zeros are shown.
        txtRemito.Text = UltimoID.PadLeft(8, "0")
    End Function


End Class
