Imports MelmeTix

Public Class RemitosTests

    Private Function Celdas(remito As Remitos, fila As Integer) As Object()
        Return remito.DataGridView2.Rows(fila).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray()
    End Function

    <Fact>
    Sub AbreConSusListasLaFechaYElNumero()
        BasesNuevas()
        ArticulosDePrueba()
        Using remito = Abrir(Of Remitos)()
            Assert.Equal(2, remito.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("razonsoc", remito.DataGridView3.Columns(1).Name)
            Assert.Equal("0,00", remito.txtOficial.Text)
            Assert.Equal(Date.Today.ToString("dd/MM/yyyy"), remito.txtFecha.Text)
            Assert.Equal("00000001", remito.txtRemito.Text)
            Assert.Equal(15, remito.DataGridView2.Rows.Count)
            Assert.False(remito.GroupBox2.Visible)
            remito.RadioCtaCte.Checked = True
            Assert.True(remito.GroupBox2.Visible)
        End Using
    End Sub

    <Fact>
    Sub DosArticulosPorCodigoSonDosLineasQueSumanElTotal()
        BasesNuevas()
        ArticulosDePrueba()
        Using remito = Abrir(Of Remitos)()
            remito.TextBox2.Text = "A1"
            Enter(remito.TextBox2)
            Assert.Equal({"TORNILLO", "121,00", "21"}, {remito.TextBox3.Text, remito.TextBox5.Text, remito.TextBox9.Text})
            remito.TextBox4.Text = "2"
            Enter(remito.TextBox4)
            Assert.Equal("242,00", remito.TextBox6.Text)
            remito.btnArticulo.PerformClick()
            Assert.Equal("", remito.TextBox2.Text)
            Linea(remito, "B2", "3")
            Assert.Equal({"A1", "TORNILLO", 2.0, 121.0, 242.0, 42.0, 100.0, 21.0, 200.0, 0.0, 0.0, "", ""}, Celdas(remito, 0))
            Assert.Equal({"B2", "TUERCA", 3.0, 55.25, 165.75, 15.75, 50.0, 10.5, 150.0, 0.0, 0.0, "", ""}, Celdas(remito, 1))
            Assert.Equal("407,75", remito.lblTotal.Text)
        End Using
    End Sub

    <Fact>
    Sub BuscarListaLosArticulosDeEsaDescripcion()
        BasesNuevas()
        ArticulosDePrueba()
        Using remito = Abrir(Of Remitos)()
            remito.TextBox7.Text = "TUER"
            Enter(remito.TextBox7)
            Assert.Equal("B2", remito.DataGridView1.Rows(0).Cells("codigo").Value)
            Assert.Equal(1, remito.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub

    <Fact>
    Sub UnCodigoDesconocidoSeAvisa()
        BasesNuevas()
        ArticulosDePrueba()
        Using remito = Abrir(Of Remitos)(), dialogos As New Dialogos
            remito.TextBox2.Text = "ZZ"
            Enter(remito.TextBox2)
            Assert.Equal({"EL ARTICULO ZZ NO EXISTE"}, dialogos.Mensajes)
            Assert.Equal("", remito.TextBox3.Text)
        End Using
    End Sub

    <Fact>
    Sub ElGrupoDePreciosRecalculaYGuardaElPrecio()
        BasesNuevas()
        ArticulosDePrueba()
        Using remito = Abrir(Of Remitos)()
            remito.TextBox2.Text = "B2"
            Enter(remito.TextBox2)
            remito.btnPrecio.PerformClick()
            Assert.True(remito.GroupBox4.Visible)
            Assert.Equal("40", remito.txtCosto.Text)
            remito.txtCosto.Text = "80"
            Enter(remito.txtCosto)
            Assert.Equal({"100,00", "110,50", "110,50"}, {remito.txtNeto.Text, remito.txtLista1.Text, remito.txtContado.Text})
            remito.txtDescuento.Text = "10"
            Enter(remito.txtDescuento)
            Assert.Equal("99,45", remito.txtContado.Text)
            remito.Button5.PerformClick()
            Assert.False(remito.GroupBox4.Visible)
            Assert.Equal("99,45", remito.TextBox5.Text)
        End Using
        Assert.Equal({80.0, 100.0, 110.5, 10.0, 99.45}, Consulta("Articulos", "SELECT costo, neto, lista1, descuento, contado FROM articulos WHERE codigo = 'B2'").Rows(0).ItemArray)
    End Sub

    <Fact>
    Sub CancelarVaciaElRemito()
        BasesNuevas()
        ArticulosDePrueba()
        Using remito = Abrir(Of Remitos)()
            Linea(remito, "A1", "2")
            remito.TextBox2.Text = "B2"
            remito.btnCancelar.PerformClick()
            Assert.Equal(15, remito.DataGridView2.Rows.Count)
            Assert.Null(remito.DataGridView2.Rows(0).Cells(0).Value)
            Assert.Equal({"0,00", ""}, {remito.lblTotal.Text, remito.TextBox2.Text})
            Linea(remito, "B2", "1")
            Assert.Equal("55,25", remito.lblTotal.Text)
        End Using
    End Sub

End Class
