Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Prints a report on the default printer, as its page is rendered for printing.
''' </summary>
Public Module Impresion

    Public Sub Imprimir(report As LocalReport)
        Using pagina = Image.FromStream(New MemoryStream(report.Render("Image", "<DeviceInfo><OutputFormat>PNG</OutputFormat></DeviceInfo>", Nothing, Nothing, Nothing, Nothing, Nothing))), documento As New PrintDocument()
            AddHandler documento.PrintPage, Sub(sender, e) e.Graphics.DrawImage(pagina, e.PageBounds)
            documento.Print()
        End Using
    End Sub

End Module
