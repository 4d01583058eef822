Imports MelmeTix

Public Class DolaresTests

    <Fact>
    Sub UnaCotizacionGuardadaEnUnaPantallaEsLaQueMuestraLaOtra()
        BasesNuevas()
        Using dialogos As New Dialogos
            Using remito = Abrir(Of Remitos)()
                remito.txtBlue.Text = "1450,50"
                remito.btnActuDolar.PerformClick()
            End Using
            Using factura = Abrir(Of Facturas)()
                Assert.Equal({"0,00", "1450,50", "0,00"}, {factura.txtOficial.Text, factura.txtBlue.Text, factura.txtOtro.Text})
                factura.txtOficial.Text = "1200"
                factura.btnActuDolar.PerformClick()
            End Using
            Using remito = Abrir(Of Remitos)()
                Assert.Equal({"1200,00", "1450,50", "0,00"}, {remito.txtOficial.Text, remito.txtBlue.Text, remito.txtOtro.Text})
            End Using
            Assert.Equal({"LOS PRECIOS DE LOS DOLARES SE ACTUALIZARON", "LOS PRECIOS DE LOS DOLARES SE ACTUALIZARON"}, dialogos.Mensajes)
        End Using
    End Sub

    <Fact>
    Sub UnClicEnUnaCotizacionLaEligeYLaResaltaSola()
        BasesNuevas()
        Using remito = Abrir(Of Remitos)(), factura = Abrir(Of Facturas)()
            Clic(remito.txtBlue)
            Clic(factura.txtOtro)
            Assert.Equal({"BLUE", "OTRO"}, {remito.txtTipoDolar.Text, factura.txtTipoDolar.Text})
            Assert.Equal({Color.LightGoldenrodYellow, Color.Goldenrod, Color.LightGoldenrodYellow}, {remito.txtOficial.BackColor, remito.txtBlue.BackColor, remito.txtOtro.BackColor})
            Assert.Equal({Color.LightGoldenrodYellow, Color.LightGoldenrodYellow, Color.Goldenrod}, {factura.txtOficial.BackColor, factura.txtBlue.BackColor, factura.txtOtro.BackColor})
        End Using
    End Sub

    <Fact>
    Sub CotizacionesPideAlSistemaAbrirLaPagina()
        BasesNuevas()
        Dim carpeta = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim abierto = Path.Combine(carpeta, "abierto")
        File.WriteAllText(Path.Combine(carpeta, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & abierto & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(carpeta, "xdg-open")).WaitForExit()
        Dim ruta = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", carpeta & ":" & ruta)
        Try
            Using remito = Abrir(Of Remitos)()
                remito.btnWWW.PerformClick()
            End Using
            For intento = 1 To 50
                If File.Exists(abierto) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("https://dolarhoy.com", File.ReadAllText(abierto).Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", ruta)
        End Try
    End Sub

End Class
