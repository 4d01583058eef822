' Shows current-account detail rows in an embedded report viewer, and lets the user export that
' report as a PDF file or pass it to Impresion.Imprimir. The load handler fills the
' CtasCtesDetalles table first, because the viewer's report reads its rows from that table. Both
' buttons then use the same LocalReport that the viewer displays.
Imports Microsoft.Reporting.WinForms

Public Class formListaCtaCteDet

    Private Sub FormListaCtaCteDet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CtasCtesDetallesTableAdapter.Fill(Me.dataCtasCtes.CtasCtesDetalles)
        Me.ReportViewer1.RefreshReport()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.Percent
        Me.ReportViewer1.ZoomPercent = 100
        Me.ReportViewer1.RefreshReport()
        ' Centres the form horizontally over Principal and places it at the top; for example,
        ' Principal 1200 wide and this form 800 wide gives x = (1200 - 800) / 2 = 200.
        Me.Location = New System.Drawing.Point((Principal.Width - MyBase.Width) / 2, 0)
    End Sub

    Private Sub BtnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Dim Dialog As New System.Windows.Forms.SaveFileDialog
        Dialog.Title = "Exportar Reporte"
        Dialog.Filter = "Adobe Acrobat (*.pdf)|*.pdf"
        Dialog.FilterIndex = 1
        Dialog.FileName = "Cuota Pdf"
        If Dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim bytes As Byte()
            Dim mimeType As String
            Dim encoding As String
            Dim filenameExtension As String
            Dim streamids As String()
            Dim warnings As Warning()
            bytes = Me.ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, filenameExtension, streamids, warnings)
            ' FileMode.Create replaces any existing file at the chosen path.
            Dim fs As New System.IO.FileStream(Dialog.FileName, System.IO.FileMode.Create)
            fs.Write(bytes, 0, bytes.Length)
            fs.Close()
        End If
    End Sub

    Private Sub BtnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Impresion.Imprimir(ReportViewer1.LocalReport)
    End Sub

End Class
