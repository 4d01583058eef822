Imports MelmeTix

Public Class ReportesTests

    ' One cash note (A1) and one account note (B2 to client C1), saved as Remitos saves them.
    Private Sub RemitosDePrueba()
        BasesNuevas()
        ArticulosDePrueba()
        Using remito = Abrir(Of Remitos)(), dialogos As New Dialogos
            Linea(remito, "A1", "2")
            TextoImpreso(Sub() remito.btnImprimir.PerformClick())
            remito.RadioCtaCte.Checked = True
            remito.TextBox10.Text = "C1"
            remito.TextBox11.Text = "FERRETERIA SUR"
            Linea(remito, "B2", "3")
            TextoImpreso(Sub() remito.btnImprimir.PerformClick())
        End Using
    End Sub

    <Fact>
    Sub ElListadoDeRemitosMuestraLaCuentaCorrienteSolaYLaExportaEImprime()
        RemitosDePrueba()
        Dim pdf = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
        Using listado = Abrir(Of formListaCtaCteRem)(), dialogos As New Dialogos With {.Archivo = pdf}
            Dim remito = listado.dataCtasCtes.CtasCtesRemitos.Single()
            Assert.Equal({"00000002", "RemitoCC", "C1", 165.75, Date.Today}, {remito("nroletra"), remito("tipocomp"), remito("codcli"), remito("total"), remito("fecha")})
            listado.btnPdf.PerformClick()
            Assert.NotNull(TextoImpreso(Sub() listado.btnImprimir.PerformClick()))
        End Using
        Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", "-layout " & pdf & " -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim texto = pdftotext.StandardOutput.ReadToEnd()
        Assert.Matches("nroletra +fecha +codcli +razonsoc +total", texto)
        Assert.Matches("00000002 +" & Date.Today.ToString("dd/MM/yyyy") & " +C1 +FERRETERIA SUR +165,75", texto)
        Assert.DoesNotContain("00000001", texto)
    End Sub

    <Fact>
    Sub ElListadoDeDetallesMuestraLasLineasDeLaCuentaCorriente()
        RemitosDePrueba()
        Using listado = Abrir(Of formListaCtaCteDet)()
            Dim linea = listado.dataCtasCtes.CtasCtesDetalles.Single()
            Assert.Equal({"00000002", "B2", "TUERCA", 3.0, 55.25, 165.75, 1}, {linea("NroLetra"), linea("Codigo"), linea("Descripcion"), linea("Cantidad"), linea("Unitario"), linea("Total"), linea("Renglon")})
        End Using
    End Sub

End Class
