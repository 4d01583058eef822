' Stand-in for Microsoft.Reporting.WinForms (ReportViewer), which NuGet does not serve here. A report
' is the table of the fields that its definition's data set names, filled from the data source of
' that name: the viewer shows it in a grid, and Render gives it as a PDF or, for "Image", as a PNG.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Xml

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class Warning
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean

        ' The header and the rows of the report, as text.
        Friend Function Filas() As List(Of String())
            Dim definicion As New XmlDocument()
            definicion.Load(GetType(LocalReport).Assembly.GetManifestResourceStream(ReportEmbeddedResource))
            Dim conjunto = CType(definicion.SelectSingleNode("//*[local-name()='DataSet']"), XmlElement)
            Dim campos = conjunto.SelectNodes("*[local-name()='Fields']/*").Cast(Of XmlElement).ToList()
            Dim tabla As New List(Of String()) From {campos.Select(Function(c) c.GetAttribute("Name")).ToArray()}
            Dim origen = DataSources.First(Function(d) d.Name = conjunto.GetAttribute("Name")).Value
            For Each fila In CType(origen, IEnumerable)
                tabla.Add(campos.Select(Function(c) Texto(TypeDescriptor.GetProperties(fila)(c.InnerText.Trim()).GetValue(fila))).ToArray())
            Next
            Return tabla
        End Function

        Private Shared Function Texto(valor As Object) As String
            If TypeOf valor Is Date Then Return CDate(valor).ToShortDateString()
            Return Convert.ToString(valor)
        End Function

        ' The rows as lines, each column as wide as its widest text.
        Private Function Lineas() As List(Of String)
            Dim filas = Me.Filas()
            Dim anchos = Enumerable.Range(0, filas(0).Length).Select(Function(i) filas.Max(Function(f) f(i).Length)).ToArray()
            Return filas.Select(Function(f) String.Join("  ", f.Select(Function(t, i) t.PadRight(anchos(i))))).ToList()
        End Function

        ''' <summary>
        ''' This stub ignores deviceInfo and renders any format other than "PDF" as a PNG. It also
        ''' leaves mimeType, encoding, fileNameExtension and streams unset, whereas ReportViewer's
        ''' Render fills them in.
        ''' </summary>
        Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            warnings = {}
            If format = "PDF" Then Return Pdf(Lineas())
            Using imagen As New Bitmap(827, 1169), g = Graphics.FromImage(imagen), fuente As New Font(FontFamily.GenericMonospace, 9), salida As New MemoryStream()
                g.Clear(Color.White)
                Dim y = 40
                For Each linea In Lineas()
                    g.DrawString(linea, fuente, Brushes.Black, 40, y)
                    y += 16
                Next
                imagen.Save(salida, Imaging.ImageFormat.Png)
                Return salida.ToArray()
            End Using
        End Function

        ' A PDF of A4 pages of 60 lines in Courier.
        Private Shared Function Pdf(lineas As List(Of String)) As Byte()
            Dim objetos As New List(Of String) From {"<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"}
            Dim paginas As New List(Of String)
            For inicio = 0 To lineas.Count - 1 Step 60
                Dim texto As New StringBuilder("BT /F1 9 Tf 11 TL 30 812 Td")
                For Each linea In lineas.Skip(inicio).Take(60)
                    texto.Append(" (" & linea.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")
                Next
                texto.Append(" ET")
                objetos.Add("<< /Length " & texto.Length & " >>" & vbLf & "stream" & vbLf & texto.ToString() & vbLf & "endstream")
                objetos.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & objetos.Count & " 0 R >>")
                paginas.Add(objetos.Count & " 0 R")
            Next
            objetos(1) = "<< /Type /Pages /Kids [" & String.Join(" ", paginas) & "] /Count " & paginas.Count & " >>"
            Dim documento As New StringBuilder("%PDF-1.4" & vbLf)
            Dim posiciones As New List(Of Integer)
            For i = 0 To objetos.Count - 1
                posiciones.Add(documento.Length)
                documento.Append(i + 1 & " 0 obj" & vbLf & objetos(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref = documento.Length
            documento.Append("xref" & vbLf & "0 " & objetos.Count + 1 & vbLf & "0000000000 65535 f " & vbLf)
            For Each posicion In posiciones
                documento.Append(posicion.ToString("D10") & " 00000 n " & vbLf)
            Next
            documento.Append("trailer" & vbLf & "<< /Size " & objetos.Count + 1 & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return Text.Encoding.GetEncoding(28591).GetBytes(documento.ToString())
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly grilla As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        ''' <summary>
        ''' The grid never reads ZoomMode or ZoomPercent, so setting them changes nothing in this
        ''' stub, unlike ReportViewer, which zooms the report.
        ''' </summary>
        Public Property ZoomMode As ZoomMode
        Public Property ZoomPercent As Integer

        Public Sub New()
            Controls.Add(grilla)
        End Sub

        ''' <summary>
        ''' This stub's empty body does nothing, whereas ReportViewer switches between the normal
        ''' and the print-layout view.
        ''' </summary>
        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Dim filas = LocalReport.Filas()
            grilla.Columns.Clear()
            For Each titulo In filas(0)
                grilla.Columns.Add(titulo, titulo)
            Next
            For Each fila In filas.Skip(1)
                grilla.Rows.Add(fila)
            Next
        End Sub
    End Class

End Namespace
