Imports System.Data.Common
Imports System.Reflection
Imports MelmeTix

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a new set of databases, the user's keys and clicks, and the dialogs.
''' </summary>
Module Ayudas

    ' Points the program at a new folder of databases, created from their schemas on first use,
    ' and logs in as the seeded administrator would.
    Sub BasesNuevas()
        MelmeTix.My.MySettings.Default.Bases = Path.Combine(Path.GetTempPath(), "melmetix-" & Guid.NewGuid().ToString("N"))
        classVariables.Usuario = "admin"
        classVariables.Jornada = "1"
    End Sub

    ' Reads one of the databases with SQLite itself.
    Function Consulta(base As String, sql As String) As DataTable
        Using conexion = DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
            conexion.ConnectionString = "Data Source=" & Path.Combine(MelmeTix.My.MySettings.Default.Bases, base & ".mdb")
            conexion.Open()
            Dim cmd = conexion.CreateCommand()
            cmd.CommandText = sql
            Dim dt As New DataTable()
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function

    ' Two articles, each price with its IVA: A1 at 121 (21%), B2 at 55,25 (10,5%).
    Sub ArticulosDePrueba()
        CargoArticulos("")
        Consulta("Articulos", "INSERT INTO articulos VALUES ('A1', 'TORNILLO', 100, 0, 100, 21, 121, 0, 121, 50), ('B2', 'TUERCA', 40, 25, 50, 10.5, 55.25, 0, 55.25, 20)")
    End Sub

    ' An article typed by its code, with its quantity, and added as a line.
    Sub Linea(remito As Remitos, codigo As String, cantidad As String)
        remito.TextBox2.Text = codigo
        Enter(remito.TextBox2)
        remito.TextBox4.Text = cantidad
        Enter(remito.TextBox4)
        remito.btnArticulo.PerformClick()
    End Sub

    ' Runs what prints, and gives the text of the PDF that cups-pdf writes (or writes over) for it
    ' in ~/PDF.
    Function TextoImpreso(imprime As Action) As String
        Dim carpeta = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(carpeta)
        Dim inicio = Date.Now.AddSeconds(-1)
        imprime()
        For intento = 1 To 150
            Threading.Thread.Sleep(200)
            Dim nuevo = Directory.GetFiles(carpeta).FirstOrDefault(Function(f) File.GetLastWriteTime(f) > inicio)
            If nuevo IsNot Nothing Then
                Threading.Thread.Sleep(1000)
                Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & nuevo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Return pdftotext.StandardOutput.ReadToEnd()
            End If
        Next
        Return Nothing
    End Function

    ' Enter pressed on a control.
    Sub Enter(control As Control)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' A click on a control that is not a button.
    Sub Clic(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Shows a form as the menu does, with its Load run.
    Function Abrir(Of T As {Form, New})() As T
        Dim form As New T()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

End Module

''' <summary>
''' Answers the dialogs that open while it lives, and keeps the text of each message box: Yes, else
''' OK, on a message box; Aceptar on the payment split, or closes it when CerrarCaja; Save on a file
''' dialog, with the name in Archivo.
''' </summary>
Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    Public CerrarCaja As Boolean
    Public Archivo As String
    Private WithEvents reloj As New Timer With {.Interval = 100, .Enabled = True}

    Private Sub reloj_Tick(sender As Object, e As EventArgs) Handles reloj.Tick
        For Each form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
            Dim botones = Todos(form).OfType(Of Button).ToList()
            Select Case form.GetType().Name
                Case "MessageBoxForm"
                    Mensajes.Add(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
                    Call If(botones.FirstOrDefault(Function(b) b.Text = "Yes"), botones.First(Function(b) b.Text = "OK")).PerformClick()
                Case "CajaDiaria"
                    If CerrarCaja Then form.Close() Else botones.First(Function(b) b.Text = "Aceptar").PerformClick()
                Case "DialogForm"
                    Todos(form).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType() Is GetType(ComboBox)).Text = Archivo
                    botones.First(Function(b) b.Text = "Save").PerformClick()
            End Select
        Next
    End Sub

    Private Shared Function Todos(control As Control) As IEnumerable(Of Control)
        Return control.Controls.Cast(Of Control).SelectMany(Function(c) Todos(c).Prepend(c))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        reloj.Dispose()
    End Sub
End Class
