' Runs the entry form for a remito, a numbered delivery note of up to fifteen article lines. On
' load it fills the article, client and exchange-rate grids, builds the fifteen empty lines,
' zeroes the running totals and shows the next free note number. An article is looked up by its
' code and can be repriced in a price panel that writes back to articulos. It is then placed on
' the first free line, with its net and IVA split out of its IVA-inclusive price, while the totals
' accumulate. Printing saves the note as cash or on account, prints it from the grid, then clears
' the lines and totals together and fetches the next number.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports MelmeTix.Remitos_Get

Partial Public Class Remitos
    Inherits System.Windows.Forms.Form


    Private Sub Remitos_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Down and Up arrows move focus forward and back through the tab order, as Tab and
        ' Shift+Tab would.
        Select Case e.KeyCode
            Case Keys.Down
                e.Handled = True
                SendKeys.Send("{TAB}")
            Case Keys.Up
                e.Handled = True
                SendKeys.Send("+{TAB}")


        End Select
    End Sub


    Private Sub Remitos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form across the width of Principal and keeps it near the top.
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
        ' Reads the three rates from the first row of the rates grid, so that source must return
        ' at least one row.
        txtOficial.Text = Format(DataGridView5.Rows(0).Cells(0).Value, "0.00")
        txtBlue.Text = Format(DataGridView5.Rows(0).Cells(1).Value, "0.00")
        txtOtro.Text = Format(DataGridView5.Rows(0).Cells(2).Value, "0.00")

        txtFecha.Text = Date.Now.ToString("dd/MM/yyyy")

        DataGridView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Regular)
        DataGridView2.RowHeadersWidth = 55

        ' The thirteen columns are added in the order that btnArticulo's SetValues fills them, so
        ' adding, removing or moving one shifts every value after it.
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

        ' Only the five visible columns, code through line total, get a fixed width.
        DataGridView2.Columns(0).Width = 83
        DataGridView2.Columns(1).Width = 290
        DataGridView2.Columns(2).Width = 120
        DataGridView2.Columns(3).Width = 120
        DataGridView2.Columns(4).Width = 120
        ' The saves read rows 0 to 14: the note's 15 lines.
        DataGridView2.Rows.Add(15)

        BlanquearArt()
        BlanquearIvas()
        CargoIVA()
        CargoUltimoIDRem()

        TextBox2.Select()
        ' The IVA rate starts at zero until an article lookup fills it.
        TextBox9.Text = 0


    End Sub

    ''' <summary>
    ''' Finds the next note number as one more than the highest stored ID and shows it zero-padded
    ''' to eight digits. For example, a MAX of 41 becomes 42 and shows as 00000042, and on an empty
    ''' table MAX gives NULL, which reads as "", so numbering starts at 00000001.
    ''' </summary>
    Public Function CargoUltimoIDRem()
        Dim UltimoID As String = ""
        Dim StrQueryUltID As String = ""
        StrQueryUltID = "SELECT MAX(ID)FROM remitos"
        ' The connection is opened only for this query and closed after the reader, even when the
        ' query fails.
        conexrem.Open()
        Try
            Dim cmdOtbId As New OleDbCommand(StrQueryUltID, conexrem)
            Dim myReader As OleDbDataReader = Nothing
            myReader = cmdOtbId.ExecuteReader
            If myReader.Read Then
                If myReader.Item(0).ToString <> "" Then
                    ' The reader's text and the 1 are added numerically and the sum is stored back
                    ' as text.
                    UltimoID = myReader.Item(0).ToString + 1
                Else
                    UltimoID = 1
                End If
            End If
            myReader.Close()
        Finally
            conexrem.Close()
        End Try
        txtRemito.Text = UltimoID.PadLeft(8, "0")
    End Function


    ''' <summary>
    ''' Clears the article entry.
    ''' </summary>
    Function BlanquearArt()
        For Each campo In {TextBox2, TextBox3, TextBox4, TextBox5, TextBox6}
            campo.Text = ""
        Next
    End Function

    ''' <summary>
    ''' Sets the note's running totals back to zero.
    ''' </summary>
    Function BlanquearIvas()
        totalconiva = 0
        totalsiniva = 0
        ivatotal = 0
        itc = 0
        itcart = 0
        itctotal = 0
        iva10 = 0
        iva10tot = 0
        neto10 = 0
        iva21 = 0
        iva21tot = 0
        neto21 = 0
        BaseImp105 = 0
        Importe105 = 0
        BaseImp21 = 0
        Importe21 = 0
        lblTotal.Text = Format(totalconiva, "0.00")
    End Function

    ''' <summary>
    ''' The IVA conditions of a client.
    ''' </summary>
    Function CargoIVA()
        ComboBox1.Items.AddRange({"RESPONSABLE INSCRIPTO", "MONOTRIBUTO", "EXENTO", "CONSUMIDOR FINAL"})
    End Function

    ''' <summary>
    ''' The article whose codigo is in TextBox2, or Nothing once told that there is none.
    ''' </summary>
    Function BuscoArticulo() As DataRow
        Dim dt = Cargar(conexart, "SELECT * FROM articulos WHERE codigo = @codigo", TextBox2.Text)
        If dt.Rows.Count = 0 Then
            MsgBox("EL ARTICULO " & TextBox2.Text & " NO EXISTE", vbExclamation, "ARTICULO")
            Return Nothing
        End If
        Return dt.Rows(0)
    End Function

    Private Sub TextBoxArt_Enter(sender As Object, e As EventArgs) Handles TextBox2.Enter, TextBox3.Enter, TextBox4.Enter, TextBox5.Enter, TextBox6.Enter, TextBox7.Enter
        sender.BackColor = Color.PaleGreen
    End Sub

    Private Sub TextBoxArt_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave, TextBox3.Leave, TextBox4.Leave, TextBox5.Leave, TextBox6.Leave, TextBox7.Leave
        sender.BackColor = Color.White
    End Sub

    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        ' Enter looks the code up and fills the description, the contado price and the article's
        ' IVA rate. Focus moves on only when the article exists.
        If e.KeyCode <> Keys.Enter Then Return
        Dim articulo = BuscoArticulo()
        If articulo Is Nothing Then Return
        TextBox3.Text = articulo("descripcion").ToString
        TextBox5.Text = Format(articulo("contado"), "0.00")
        TextBox9.Text = articulo("iva").ToString
        TextBox3.Select()
    End Sub

    Private Sub TextBoxLinea_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox3.KeyDown, TextBox4.KeyDown, TextBox5.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        ' Recomputes the line total whenever Enter is pressed in any of the three boxes, for
        ' example 3 times 12.50 gives 37.50. It is skipped while either box is not numeric.
        If IsNumeric(TextBox4.Text) AndAlso IsNumeric(TextBox5.Text) Then TextBox6.Text = Format(TextBox4.Text * TextBox5.Text, "0.00")
        SelectNextControl(sender, True, True, True, True)
    End Sub

    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyDown
        ' Enter reloads the article grid with TextBox7's text as the filter.
        If e.KeyCode = Keys.Enter Then DataGridView1.DataSource = CargoArticulos(TextBox7.Text)
    End Sub

    ''' <summary>
    ''' The entered article becomes the next free line: the unit price holds the IVA of the
    ''' article's rate (TextBox9), so neto and iva are taken out of it.
    ''' </summary>
    Private Sub btnArticulo_Click(sender As Object, e As EventArgs) Handles btnArticulo.Click
        If Not IsNumeric(TextBox4.Text) OrElse Not IsNumeric(TextBox5.Text) Then Return
        ' Appending "" turns an empty (Nothing) code cell into "", so rows never filled still
        ' count as free.
        Dim fila = DataGridView2.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) r.Cells(0).Value & "" = "")
        If fila Is Nothing Then
            MsgBox("EL REMITO NO ADMITE MAS RENGLONES", vbExclamation, "REMITO")
            Return
        End If
        cantidad = TextBox4.Text
        unitarioconiva = TextBox5.Text
        iva = TextBox9.Text
        ' Worked example: a quantity of 2 at 121.00 with a rate of 21 gives 242.00 in all, a unit
        ' net of 100.00, a line net of 200.00 and an IVA of 42.00. Each figure is rounded on its
        ' own, so the line's IVA is just total minus net.
        precioconiva = Math.Round(cantidad * unitarioconiva, 2)
        unitariosiniva = Math.Round(unitarioconiva / (1 + iva / 100), 2)
        preciosiniva = Math.Round(precioconiva / (1 + iva / 100), 2)
        ' The values follow the grid's column order. The unitario and total columns get the
        ' IVA-inclusive figures, and the neto column gets the net unit price.
        fila.SetValues(TextBox2.Text, TextBox3.Text, cantidad, unitarioconiva, precioconiva, Math.Round(precioconiva - preciosiniva, 2), unitariosiniva, iva, preciosiniva, itctotal, itcart, "", "")
        totalconiva += precioconiva
        totalsiniva += preciosiniva
        ivatotal += precioconiva - preciosiniva
        lblTotal.Text = Format(totalconiva, "0.00")
        BlanquearArt()
        TextBox2.Select()
    End Sub

    ''' <summary>
    ''' The price boxes, each named txt and its column of articulos.
    ''' </summary>
    Private ReadOnly Property Precios As TextBox()
        Get
            Return {txtCosto, txtRecargo, txtNeto, txtIva, txtLista1, txtDescuento, txtContado}
        End Get
    End Property

    Private Sub btnPrecio_Click(sender As Object, e As EventArgs) Handles btnPrecio.Click
        Dim articulo = BuscoArticulo()
        If articulo Is Nothing Then Return
        TextBox3.Text = articulo("descripcion").ToString
        For Each precio In Precios
            ' Dropping the "txt" prefix from each box name gives its articulos column, so a box's
            ' name must match its column exactly.
            precio.Text = articulo(precio.Name.Substring(3)).ToString
        Next
        GroupBox4.Visible = True
        txtCosto.Select()
    End Sub

    ''' <summary>
    ''' Costo plus recargo gives neto; plus the IVA gives lista1; less descuento gives contado.
    ''' </summary>
    Private Sub Precio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCosto.KeyDown, txtRecargo.KeyDown, txtNeto.KeyDown, txtDescuento.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        ' Worked example: a costo of 100 with a recargo of 20 gives a neto of 120.00, an IVA of 21
        ' gives a lista1 of 145.20, and a descuento of 10 gives a contado of 130.68. When Enter is
        ' pressed in txtNeto itself, the typed neto is kept and only the later prices are
        ' recomputed.
        If sender IsNot txtNeto Then txtNeto.Text = Format(txtCosto.Text * (1 + txtRecargo.Text / 100), "0.00")
        txtLista1.Text = Format(txtNeto.Text * (1 + txtIva.Text / 100), "0.00")
        txtContado.Text = Format(txtLista1.Text * (1 - txtDescuento.Text / 100), "0.00")
        SelectNextControl(sender, True, True, True, True)
    End Sub

    ''' <summary>
    ''' Keeps the prices: stored for the article, and its price taken into the entry.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Try
            conexart.Open()
            Dim cmd As New OleDbCommand("UPDATE articulos SET costo = @costo, recargo = @recargo, neto = @neto, iva = @iva, lista1 = @lista1, descuento = @descuento, contado = @contado WHERE codigo = @codigo", conexart)
            ' OleDb binds parameters by position, not by name, so Precios must list its boxes in
            ' the SET order, with @codigo added last.
            For Each precio In Precios
                cmd.Parameters.AddWithValue("@" & precio.Name.Substring(3), precio.Text)
            Next
            cmd.Parameters.AddWithValue("@codigo", TextBox2.Text)
            cmd.ExecuteNonQuery()
            conexart.Close()
        Catch ex As Exception
            ' On failure the connection is closed and the entry keeps its old price and rate.
            conexart.Close()
            MsgBox("NO SE PUDO GUARDAR EL PRECIO DEL ARTICULO")
            Return
        End Try
        ' Once saved, the new contado price and IVA rate become the entry's unit price and rate,
        ' ready for the quantity.
        TextBox5.Text = txtContado.Text
        TextBox9.Text = txtIva.Text
        GroupBox4.Visible = False
        TextBox4.Select()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Hides the price panel without storing anything.
        GroupBox4.Visible = False
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        DataGridView2.Rows.Clear()
        ' Restores the fifteen empty lines that the saves and the print read.
        DataGridView2.Rows.Add(15)
        BlanquearArt()
        BlanquearIvas()
    End Sub

    Private Sub RadioCtaCte_CheckedChanged(sender As Object, e As EventArgs) Handles RadioCtaCte.CheckedChanged
        ' The account group shows only while the note is on account.
        GroupBox2.Visible = RadioCtaCte.Checked
    End Sub

    ''' <summary>
    ''' Saves the note, cash (once its payment split is accepted) or on account, prints it and
    ''' starts the next one.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If RadioContado.Checked Then
            ' A cash note first hands its total to the CajaDiaria dialog. Anything but OK cancels
            ' before any save, so nothing is stored or printed.
            My.Forms.CajaDiaria.lblImporte.Text = lblTotal.Text
            If My.Forms.CajaDiaria.ShowDialog() <> DialogResult.OK Then Return
            GuardarRemitoCdo()
            GuardarRemitoCdoArticulos()
            GuardarHistorialCdo()
            GuardarStockArticuloResta()
            GuardarCajaDiaria()
        Else
            GuardarRemitoCC()
            GuardarRemitoCCArticulos()
            GuardarHistorialCC()
            GuardarStockArticuloResta()
        End If
        ' PrintDocument.Print raises PrintPage before it returns, so the page reads the grid
        ' before the clearing below. The number is read again only after the saves.
        Impreso.Print()
        btnCancelar_Click(sender, e)
        CargoUltimoIDRem()
    End Sub

    Private WithEvents Impreso As New PrintDocument

    ''' <summary>
    ''' The printed note: its number, date, client, lines and total.
    ''' </summary>
    Private Sub Impreso_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Impreso.PrintPage
        ' Lines are built as text first and then drawn one below the other. Fifteen article lines
        ' plus five header and total lines fit one page, so no further page is requested.
        Dim lineas As New List(Of String) From {"REMITO " & txtRemito.Text & "   FECHA " & txtFecha.Text, "CLIENTE " & TextBox10.Text & " " & TextBox11.Text, ""}
        For fila = 0 To 14
            ' Unfilled cells hold Nothing, which compares equal to "", so only filled lines print.
            If DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                With DataGridView2.Rows(fila)
                    ' Fixed-width fields (code 8 and description 28, left-aligned; quantity 6,
                    ' unit price and total 10 with two decimals, right-aligned) line up the
                    ' columns in the monospace font.
                    lineas.Add(String.Format("{0,-8} {1,-28} {2,6} {3,10:0.00} {4,10:0.00}", .Cells(0).Value, .Cells(1).Value, .Cells(2).Value, .Cells(3).Value, .Cells(4).Value))
                End With
            End If
        Next
        lineas.Add("")
        lineas.Add("TOTAL " & lblTotal.Text)
        Dim fuente As New Font(FontFamily.GenericMonospace, 9)
        For i = 0 To lineas.Count - 1
            ' Each line is drawn 18 page units below the previous one, starting at the top-left of
            ' the margin.
            e.Graphics.DrawString(lineas(i), fuente, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top + i * 18)
        Next
    End Sub

    Private Sub btnActuDolar_Click(sender As Object, e As EventArgs) Handles btnActuDolar.Click
        ' Passes the options connection and the three rate boxes so their current values can be
        ' stored.
        ActualizarDolares(conexopc, txtOficial, txtBlue, txtOtro)
    End Sub

    ' Each rate box carries its type in Tag.
    Private Sub txtDolar_Click(sender As Object, e As EventArgs) Handles txtOficial.Click, txtBlue.Click, txtOtro.Click
        ' Choosing a rate box puts its type in txtTipoDolar, whose change event then repaints the
        ' three boxes.
        txtTipoDolar.Text = sender.Tag
    End Sub

    Private Sub txtTipoDolar_TextChanged(sender As Object, e As EventArgs) Handles txtTipoDolar.TextChanged
        PintoTipoDolar(txtTipoDolar, txtOficial, txtBlue, txtOtro)
    End Sub

    Private Sub btnWWW_Click(sender As Object, e As EventArgs) Handles btnWWW.Click
        Try
            ' A web address is opened by the system's default handler, and a Win32Exception from
            ' that leads to the fallback below.
            Process.Start("https://dolarhoy.com")
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono on Linux opens no web address itself: the desktop's opener does.
            Process.Start("xdg-open", "https://dolarhoy.com")
        End Try
    End Sub

End Class
