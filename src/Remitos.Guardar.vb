' Saves a remito entered on this form in several independent writes: a header row in remitos, one
' articulos row and one varios row per filled line of DataGridView2, a stock decrement per line,
' and a cash-register row. Header, article and history writes come in "RemitoCdo" and "RemitoCC"
' variants that differ only in the tipocomp tag and message text. Every method reads straight from
' the form's controls and classVariables, and opens and closes its own connection field, so it
' needs that connection closed on entry. No transaction spans the writes, so rows written before a
' failure stay.
Imports System.Data.OleDb
Partial Public Class Remitos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts the header row for a cash remito from the client fields, date and total on the form.
    ''' It catches every exception, closes conexrem and shows a message, so a caller gets no other
    ''' sign of failure. With no As clause and no Return, the Function yields Nothing.
    ''' </summary>
    Function GuardarRemitoCdo()
        Try
            ' Open on an OleDbConnection that is already open throws, which the Catch below turns
            ' into the message, so no other code may leave conexrem open.
            conexrem.Open()
            Dim sqlrem As String
            ' OleDb binds parameters by position, not by name, so the AddWithValue calls below
            ' must follow the order of this VALUES list. A new column needs its parameter added at
            ' the matching spot.
            sqlrem = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,cuidad,provincia,tipocomp,estado,mes,operacion,nroletra,dolar,fecha,hora,total,neto,iva,tributos,usuario,jornada) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@cuidad,@provincia,@tipocomp,@estado,@mes,@operacion,@nroletra,@dolar,@fecha,@hora,@total,@neto,@iva,@tributos,@usuario,@jornada)"
            Dim cmdrem As New OleDbCommand(sqlrem, conexrem)
            cmdrem.Parameters.AddWithValue("@codcli", Me.TextBox10.Text)
            cmdrem.Parameters.AddWithValue("@razonsoc", Me.TextBox11.Text)
            cmdrem.Parameters.AddWithValue("@cuit", Me.TextBox12.Text)
            cmdrem.Parameters.AddWithValue("@tipoiva", Me.ComboBox1.Text)
            cmdrem.Parameters.AddWithValue("@domicilio", Me.TextBox13.Text)
            cmdrem.Parameters.AddWithValue("@cuidad", Me.TextBox14.Text)
            cmdrem.Parameters.AddWithValue("@provincia", Me.TextBox15.Text)
            ' Besides the error text, this literal is the only thing that differs from
            ' GuardarRemitoCC. The articles and history methods write the same tag for this kind.
            cmdrem.Parameters.AddWithValue("@tipocomp", "RemitoCdo")
            cmdrem.Parameters.AddWithValue("@estado", "Emitido")
            ' CDate parses with the current culture. Text that does not parse throws here, before
            ' ExecuteNonQuery, so the Catch runs and no header row is written.
            Dim date1 As Date = CDate(txtFecha.Text)
            ' "MMMM" gives the full month name in the current culture, such as "March" for any day
            ' in March under an English culture. @fecha below still stores the original text
            ' unparsed.
            cmdrem.Parameters.AddWithValue("@mes", Format(date1, "MMMM"))
            cmdrem.Parameters.AddWithValue("@operacion", Me.Label8.Text)
            cmdrem.Parameters.AddWithValue("@nroletra", Me.txtRemito.Text)
            ' dolar, neto, iva and tributos are always written as 0. Only total carries an amount,
            ' taken as the label's text.
            cmdrem.Parameters.AddWithValue("@dolar", 0)
            cmdrem.Parameters.AddWithValue("@fecha", txtFecha.Text)
            ' The time comes from the clock at save time in 24-hour form, such as 14:05:09, not
            ' from the form.
            cmdrem.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmdrem.Parameters.AddWithValue("@total", Me.lblTotal.Text)
            cmdrem.Parameters.AddWithValue("@neto", 0)
            cmdrem.Parameters.AddWithValue("@iva", 0)
            cmdrem.Parameters.AddWithValue("@tributos", 0)
            cmdrem.Parameters.AddWithValue("@usuario", classVariables.Usuario)
            cmdrem.Parameters.AddWithValue("@jornada", classVariables.Jornada)
            cmdrem.ExecuteNonQuery()
            conexrem.Close()
        Catch ex As Exception
            ' Close is needed here because the exception may come after Open succeeded. Closing an
            ' already-closed OleDbConnection does not throw, so this also covers a failed Open.
            conexrem.Close()
            MsgBox("NO SE PUDO GUARDAR LA VENTA DIARIA")
        End Try
    End Function

    ''' <summary>
    ''' Same header insert as GuardarRemitoCdo, tagged "RemitoCC" and with its own error message.
    ''' </summary>
    Function GuardarRemitoCC()
        Try
            conexrem.Open()
            Dim sqlrem As String
            sqlrem = "INSERT INTO remitos (codcli,razonsoc,cuit,tipoiva,domicilio,cuidad,provincia,tipocomp,estado,mes,operacion,nroletra,dolar,fecha,hora,total,neto,iva,tributos,usuario,jornada) VALUES (@codcli,@razonsoc,@cuit,@tipoiva,@domicilio,@cuidad,@provincia,@tipocomp,@estado,@mes,@operacion,@nroletra,@dolar,@fecha,@hora,@total,@neto,@iva,@tributos,@usuario,@jornada)"
            Dim cmdrem As New OleDbCommand(sqlrem, conexrem)
            cmdrem.Parameters.AddWithValue("@codcli", Me.TextBox10.Text)
            cmdrem.Parameters.AddWithValue("@razonsoc", Me.TextBox11.Text)
            cmdrem.Parameters.AddWithValue("@cuit", Me.TextBox12.Text)
            cmdrem.Parameters.AddWithValue("@tipoiva", Me.ComboBox1.Text)
            cmdrem.Parameters.AddWithValue("@domicilio", Me.TextBox13.Text)
            cmdrem.Parameters.AddWithValue("@cuidad", Me.TextBox14.Text)
            cmdrem.Parameters.AddWithValue("@provincia", Me.TextBox15.Text)
            cmdrem.Parameters.AddWithValue("@tipocomp", "RemitoCC")
            cmdrem.Parameters.AddWithValue("@estado", "Emitido")
            Dim date1 As Date = CDate(txtFecha.Text)
            cmdrem.Parameters.AddWithValue("@mes", Format(date1, "MMMM"))
            cmdrem.Parameters.AddWithValue("@operacion", Me.Label8.Text)
            cmdrem.Parameters.AddWithValue("@nroletra", Me.txtRemito.Text)
            cmdrem.Parameters.AddWithValue("@dolar", 0)
            cmdrem.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmdrem.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmdrem.Parameters.AddWithValue("@total", Me.lblTotal.Text)
            cmdrem.Parameters.AddWithValue("@neto", 0)
            cmdrem.Parameters.AddWithValue("@iva", 0)
            cmdrem.Parameters.AddWithValue("@tributos", 0)
            cmdrem.Parameters.AddWithValue("@usuario", classVariables.Usuario)
            cmdrem.Parameters.AddWithValue("@jornada", classVariables.Jornada)
            cmdrem.ExecuteNonQuery()
            conexrem.Close()
        Catch ex As Exception
            conexrem.Close()
            MsgBox("NO SE PUDO GUARDAR LA CUENTA CORRIENTE")
        End Try
    End Function

    ''' <summary>
    ''' Writes one articulos row per filled grid row. Each row is linked to the header by nroletra
    ''' from txtRemito and codcli from TextBox10.
    ''' </summary>
    Function GuardarRemitoCdoArticulos()
        Dim fila As Integer
        ' Rows 0 to 14 are read by index, so DataGridView2 must hold at least 15 rows or
        ' Rows(fila) throws.
        For fila = 0 To 14
            ' Cell 0 is compared as an Object against "". In Visual Basic a Nothing value equals
            ' the empty string here, so a row whose code is unset or empty is skipped.
            If DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                ' The connection is opened and closed once per row. There is no Catch here, so a
                ' failed insert reaches the caller, after Finally has closed the connection.
                conexrem.Open()
                Try
                    Dim sqlrem11 As String
                    sqlrem11 = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tipocomp,estado,usuario,jornada,codcli) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tipocomp,@estado,@usuario,@jornada,@codcli)"
                    Dim cmdrem11 As New OleDbCommand(sqlrem11, conexrem)
                    cmdrem11.Parameters.AddWithValue("@nroletra", Me.txtRemito.Text)
                    cmdrem11.Parameters.AddWithValue("@fecha", txtFecha.Text)
                    ' The time is read again for each row, so lines of one remito can differ by a
                    ' second.
                    cmdrem11.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmdrem11.Parameters.AddWithValue("@dolar", 0)
                    ' renglon keeps the one-based grid position rather than a running count. If
                    ' only grid rows 0 and 2 are filled, the stored lines are 1 and 3.
                    cmdrem11.Parameters.AddWithValue("@renglon", fila + 1)
                    ' Cells 0 through 8 map in order to codigo, descripcion, cantidad, unitario,
                    ' total, iva, neto, tasaiva and totalneto. Reordering the grid columns changes
                    ' what lands in each field.
                    cmdrem11.Parameters.AddWithValue("@codigo", DataGridView2.Rows(fila).Cells(0).Value)
                    cmdrem11.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(fila).Cells(1).Value)
                    cmdrem11.Parameters.AddWithValue("@cantidad", DataGridView2.Rows(fila).Cells(2).Value)
                    cmdrem11.Parameters.AddWithValue("@unitario", DataGridView2.Rows(fila).Cells(3).Value)
                    cmdrem11.Parameters.AddWithValue("@total", DataGridView2.Rows(fila).Cells(4).Value)
                    cmdrem11.Parameters.AddWithValue("@iva", DataGridView2.Rows(fila).Cells(5).Value)
                    cmdrem11.Parameters.AddWithValue("@neto", DataGridView2.Rows(fila).Cells(6).Value)
                    cmdrem11.Parameters.AddWithValue("@tasaiva", DataGridView2.Rows(fila).Cells(7).Value)
                    cmdrem11.Parameters.AddWithValue("@totalneto", DataGridView2.Rows(fila).Cells(8).Value)
                    cmdrem11.Parameters.AddWithValue("@tipocomp", "RemitoCdo")
                    cmdrem11.Parameters.AddWithValue("@estado", "Emitido")
                    cmdrem11.Parameters.AddWithValue("@usuario", classVariables.Usuario)
                    cmdrem11.Parameters.AddWithValue("@jornada", classVariables.Jornada)
                    cmdrem11.Parameters.AddWithValue("@codcli", Me.TextBox10.Text)
                    cmdrem11.ExecuteNonQuery()
                Finally
                    conexrem.Close()
                End Try
            End If
        Next fila
    End Function

    ''' <summary>
    ''' Same per-row insert as GuardarRemitoCdoArticulos, differing only in the "RemitoCC" tag.
    ''' </summary>
    Function GuardarRemitoCCArticulos()
        Dim fila As Integer
        For fila = 0 To 14
            If DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                ' There is no Catch here, so a failed insert reaches the caller, after Finally has
                ' closed the connection.
                conexrem.Open()
                Try
                    Dim sqlrem11 As String
                    sqlrem11 = "INSERT INTO articulos (nroletra,fecha,hora,dolar,renglon,codigo,descripcion,cantidad,unitario,total,iva,neto,tasaiva,totalneto,tipocomp,estado,usuario,jornada,codcli) VALUES (@nroletra,@fecha,@hora,@dolar,@renglon,@codigo,@descripcion,@cantidad,@unitario,@total,@iva,@neto,@tasaiva,@totalneto,@tipocomp,@estado,@usuario,@jornada,@codcli)"
                    Dim cmdrem11 As New OleDbCommand(sqlrem11, conexrem)
                    cmdrem11.Parameters.AddWithValue("@nroletra", Me.txtRemito.Text)
                    cmdrem11.Parameters.AddWithValue("@fecha", txtFecha.Text)
                    cmdrem11.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmdrem11.Parameters.AddWithValue("@dolar", 0)
                    cmdrem11.Parameters.AddWithValue("@renglon", fila + 1)
                    cmdrem11.Parameters.AddWithValue("@codigo", DataGridView2.Rows(fila).Cells(0).Value)
                    cmdrem11.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(fila).Cells(1).Value)
                    cmdrem11.Parameters.AddWithValue("@cantidad", DataGridView2.Rows(fila).Cells(2).Value)
                    cmdrem11.Parameters.AddWithValue("@unitario", DataGridView2.Rows(fila).Cells(3).Value)
                    cmdrem11.Parameters.AddWithValue("@total", DataGridView2.Rows(fila).Cells(4).Value)
                    cmdrem11.Parameters.AddWithValue("@iva", DataGridView2.Rows(fila).Cells(5).Value)
                    cmdrem11.Parameters.AddWithValue("@neto", DataGridView2.Rows(fila).Cells(6).Value)
                    cmdrem11.Parameters.AddWithValue("@tasaiva", DataGridView2.Rows(fila).Cells(7).Value)
                    cmdrem11.Parameters.AddWithValue("@totalneto", DataGridView2.Rows(fila).Cells(8).Value)
                    cmdrem11.Parameters.AddWithValue("@tipocomp", "RemitoCC")
                    cmdrem11.Parameters.AddWithValue("@estado", "Emitido")
                    cmdrem11.Parameters.AddWithValue("@usuario", classVariables.Usuario)
                    cmdrem11.Parameters.AddWithValue("@jornada", classVariables.Jornada)
                    cmdrem11.Parameters.AddWithValue("@codcli", Me.TextBox10.Text)
                    cmdrem11.ExecuteNonQuery()
                Finally
                    conexrem.Close()
                End Try
            End If
        Next fila
    End Function

    ''' <summary>
    ''' Writes one varios row per filled grid row through conexhis. These rows carry the client code
    ''' and name, but none of the tax columns stored in articulos.
    ''' </summary>
    Function GuardarHistorialCdo()
        Dim fila As Integer
        For fila = 0 To 14
            If DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                ' There is no Catch here, so a failed insert reaches the caller, after Finally has
                ' closed the connection, and rows saved before it stay saved.
                conexhis.Open()
                Try
                    Dim sqlhis As String
                    sqlhis = "INSERT INTO varios (fecha,hora,codcli,descli,articulo,descripcion,cantidad,unitario,total,tipocomp,estado,nroletra,usuario,jornada) VALUES (@fecha,@hora,@codcli,@descli,@articulo,@descripcion,@cantidad,@unitario,@total,@tipocomp,@estado,@nroletra,@usuario,@jornada)"
                    Dim cmdhis As New OleDbCommand(sqlhis, conexhis)
                    cmdhis.Parameters.AddWithValue("@fecha", txtFecha.Text)
                    cmdhis.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmdhis.Parameters.AddWithValue("@codcli", Me.TextBox10.Text)
                    cmdhis.Parameters.AddWithValue("@descli", Me.TextBox11.Text)
                    cmdhis.Parameters.AddWithValue("@articulo", DataGridView2.Rows(fila).Cells(0).Value)
                    cmdhis.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(fila).Cells(1).Value)
                    ' Unary minus on the Object cell is late-bound, so a numeric string is
                    ' converted before negation: a quantity of 3 is stored as -3.
                    cmdhis.Parameters.AddWithValue("@cantidad", -DataGridView2.Rows(fila).Cells(2).Value)
                    cmdhis.Parameters.AddWithValue("@unitario", DataGridView2.Rows(fila).Cells(3).Value)
                    cmdhis.Parameters.AddWithValue("@total", DataGridView2.Rows(fila).Cells(4).Value)
                    cmdhis.Parameters.AddWithValue("@tipocomp", "RemitoCdo")
                    cmdhis.Parameters.AddWithValue("@estado", "Emitido")
                    ' nroletra here comes from classVariables.NumeroComprobante, not from
                    ' txtRemito as in the header and article rows. When it is empty, the string
                    ' "0" is stored instead.
                    If classVariables.NumeroComprobante <> "" Then
                        cmdhis.Parameters.AddWithValue("@nroletra", classVariables.NumeroComprobante)
                    Else
                        cmdhis.Parameters.AddWithValue("@nroletra", "0")
                    End If
                    cmdhis.Parameters.AddWithValue("@usuario", classVariables.Usuario)
                    cmdhis.Parameters.AddWithValue("@jornada", classVariables.Jornada)
                    cmdhis.ExecuteNonQuery()
                Finally
                    conexhis.Close()
                End Try
            End If
        Next fila
    End Function

    ''' <summary>
    ''' Same history insert as GuardarHistorialCdo, tagged "RemitoCC". Like it, it has no Catch, so
    ''' an error reaches the caller after Finally closes conexhis.
    ''' </summary>
    Function GuardarHistorialCC()
        Dim fila As Integer
        For fila = 0 To 14
            If DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                conexhis.Open()
                Try
                    Dim sqlhis As String
                    sqlhis = "INSERT INTO varios (fecha,hora,codcli,descli,articulo,descripcion,cantidad,unitario,total,tipocomp,estado,nroletra,usuario,jornada) VALUES (@fecha,@hora,@codcli,@descli,@articulo,@descripcion,@cantidad,@unitario,@total,@tipocomp,@estado,@nroletra,@usuario,@jornada)"
                    Dim cmdhis As New OleDbCommand(sqlhis, conexhis)
                    cmdhis.Parameters.AddWithValue("@fecha", txtFecha.Text)
                    cmdhis.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
                    cmdhis.Parameters.AddWithValue("@codcli", Me.TextBox10.Text)
                    cmdhis.Parameters.AddWithValue("@descli", Me.TextBox11.Text)
                    cmdhis.Parameters.AddWithValue("@articulo", DataGridView2.Rows(fila).Cells(0).Value)
                    cmdhis.Parameters.AddWithValue("@descripcion", DataGridView2.Rows(fila).Cells(1).Value)
                    cmdhis.Parameters.AddWithValue("@cantidad", -DataGridView2.Rows(fila).Cells(2).Value)
                    cmdhis.Parameters.AddWithValue("@unitario", DataGridView2.Rows(fila).Cells(3).Value)
                    cmdhis.Parameters.AddWithValue("@total", DataGridView2.Rows(fila).Cells(4).Value)
                    cmdhis.Parameters.AddWithValue("@tipocomp", "RemitoCC")
                    cmdhis.Parameters.AddWithValue("@estado", "Emitido")
                    If classVariables.NumeroComprobante <> "" Then
                        cmdhis.Parameters.AddWithValue("@nroletra", classVariables.NumeroComprobante)
                    Else
                        cmdhis.Parameters.AddWithValue("@nroletra", "0")
                    End If
                    cmdhis.Parameters.AddWithValue("@usuario", classVariables.Usuario)
                    cmdhis.Parameters.AddWithValue("@jornada", classVariables.Jornada)
                    cmdhis.ExecuteNonQuery()
                Finally
                    conexhis.Close()
                End Try
            End If
        Next fila
    End Function

    ''' <summary>
    ''' Subtracts each filled grid row's quantity from the stock of the article matched by its code.
    ''' </summary>
    Function GuardarStockArticuloResta()
        Try
            Dim fila As Integer
            For fila = 0 To 14
                ' A single Try wraps the whole loop, so a failure on one row stops the loop.
                ' Updates already made for earlier rows stay, and the Catch closes conexart.
                If DataGridView2.Rows(fila).Cells(0).Value <> "" Then
                    conexart.Open()
                    ' Stock 10 with a quantity of 3 becomes 7. Every article whose codigo matches
                    ' the LIKE pattern is decremented, and a code with no wildcard characters
                    ' matches exactly. A code listed on two grid rows is decremented twice.
                    Dim sqlstock As String = "UPDATE articulos SET stock = stock - @stock WHERE codigo LIKE @codigo "
                    Dim cmdstock As New OleDbCommand(sqlstock, conexart)
                    ' @stock is added before @codigo because OleDb binds by position and SET comes
                    ' before WHERE in the statement.
                    cmdstock.Parameters.AddWithValue("@stock", DataGridView2.Rows(fila).Cells(2).Value)
                    cmdstock.Parameters.AddWithValue("@codigo", DataGridView2.Rows(fila).Cells(0).Value)
                    cmdstock.ExecuteNonQuery()
                    conexart.Close()
                End If
            Next fila
        Catch ex As Exception
            conexart.Close()
            MsgBox("NO SE PUDO GUARDAR EL STOCK DEL ARTICULO")
        End Try
    End Function

    ''' <summary>
    ''' Inserts one cash-register row for the remito. The amount and its breakdown by payment method
    ''' are read from the CajaDiaria form.
    ''' </summary>
    Function GuardarCajaDiaria()
        Try
            conexcaj.Open()
            Dim sqlcaja As String
            ' Uses the same table name as the history insert, but goes through conexcaj with a
            ' different column set.
            sqlcaja = "INSERT INTO varios (fecha,hora,codcli,descli,total,nrocomp,tipocomp,estado,contado,transferencia,debito,credito,cheque,otros,usuario,jornada) VALUES (@fecha,@hora,@codcli,@descli,@total,@nrocomp,@tipocomp,@estado,@contado,@transferencia,@debito,@credito,@cheque,@otros,@usuario,@jornada)"
            Dim cmdcaja As New OleDbCommand(sqlcaja, conexcaj)
            cmdcaja.Parameters.AddWithValue("@fecha", txtFecha.Text)
            cmdcaja.Parameters.AddWithValue("@hora", DateTime.Now.ToString("HH:mm:ss"))
            cmdcaja.Parameters.AddWithValue("@codcli", Me.TextBox10.Text)
            cmdcaja.Parameters.AddWithValue("@descli", Me.TextBox11.Text)
            ' My.Forms.CajaDiaria is the default instance, created on first access if needed. Its
            ' values are read as text, so they must be filled in there before this runs.
            cmdcaja.Parameters.AddWithValue("@total", My.Forms.CajaDiaria.lblImporte.Text)
            ' nrocomp takes the same txtRemito number that the header and article rows store as
            ' nroletra.
            cmdcaja.Parameters.AddWithValue("@nrocomp", Me.txtRemito.Text)
            cmdcaja.Parameters.AddWithValue("@tipocomp", "RemitoCdo")
            cmdcaja.Parameters.AddWithValue("@estado", "Emitido")
            cmdcaja.Parameters.AddWithValue("@contado", My.Forms.CajaDiaria.txtContado.Text)
            cmdcaja.Parameters.AddWithValue("@transferencia", My.Forms.CajaDiaria.txtTransferencia.Text)
            cmdcaja.Parameters.AddWithValue("@debito", My.Forms.CajaDiaria.txtDebito.Text)
            cmdcaja.Parameters.AddWithValue("@credito", My.Forms.CajaDiaria.txtCredito.Text)
            cmdcaja.Parameters.AddWithValue("@cheque", My.Forms.CajaDiaria.txtCheques.Text)
            cmdcaja.Parameters.AddWithValue("@otros", My.Forms.CajaDiaria.txtOtros.Text)
            cmdcaja.Parameters.AddWithValue("@usuario", classVariables.Usuario)
            cmdcaja.Parameters.AddWithValue("@jornada", classVariables.Jornada)
            cmdcaja.ExecuteNonQuery()
            conexcaj.Close()
        Catch ex As Exception
            ' Closing here covers a failure after Open. As in the header methods, the caller sees
            ' only the message.
            conexcaj.Close()
            MsgBox("NO SE PUDO GUARDAR LA CAJA DIARIA EN CONTADO")
        End Try
    End Function

End Class
