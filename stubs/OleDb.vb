' Stand-in for System.Data.OleDb, which Mono does not implement: it hands the Jet .mdb files on to
' SQLite (Mono.Data.Sqlite). Each .mdb of a connection string is a SQLite file of the same name in
' the folder of My.Settings.Bases, created from its schema (Bases\*.sql) on first use. It keeps the
' Jet rules that the program relies on: parameters bind by position whatever their names, a
' statement with more placeholders than values fails, and text given for a numeric column is read
' in the current culture.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly archivo As String
        Friend conexion As DbConnection

        Public Sub New(connectionString As String)
            Dim origen = Regex.Match(connectionString, "Data Source=([^;]+)", RegexOptions.IgnoreCase).Groups(1).Value
            archivo = origen.Substring(origen.LastIndexOfAny({"\"c, "/"c}) + 1)
        End Sub

        Public Sub Open()
            If conexion IsNot Nothing Then Throw New InvalidOperationException("La conexión ya está abierta.")
            Dim carpeta = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Global.MelmeTix.My.Settings.Bases)
            Dim ruta = Path.Combine(carpeta, archivo)
            Dim nueva = Not File.Exists(ruta)
            Directory.CreateDirectory(carpeta)
            conexion = DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
            conexion.ConnectionString = "Data Source=" & ruta
            conexion.Open()
            If nueva Then
                Using esquema As New StreamReader(GetType(OleDbConnection).Assembly.GetManifestResourceStream(Path.ChangeExtension(archivo, "sql"))), cmd = conexion.CreateCommand()
                    cmd.CommandText = esquema.ReadToEnd()
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If conexion IsNot Nothing Then conexion.Close()
            conexion = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Valores As New List(Of Object)

        Public Sub AddWithValue(parameterName As String, value As Object)
            Valores.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Private ReadOnly conexion As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            sql = cmdText
            conexion = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Preparar().ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Preparar().ExecuteReader())
        End Function

        ' Jet binds @names by position: each becomes a ?, and its value is the one added in that place.
        Friend Function Preparar() As DbCommand
            If conexion.conexion Is Nothing Then Throw New InvalidOperationException("La conexión no está abierta.")
            Dim marcas = Regex.Matches(sql, "@\w+")
            If marcas.Count > Parameters.Valores.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim cmd = conexion.conexion.CreateCommand()
            cmd.CommandText = Regex.Replace(sql, "@\w+", "?")
            Dim numericas = ColumnasNumericas(Regex.Match(sql, "(?:INTO|UPDATE|FROM)\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value)
            Dim insercion = Regex.Match(sql, "INSERT\s+INTO\s+\w+\s*\(([^)]*)\)", RegexOptions.IgnoreCase)
            For i = 0 To marcas.Count - 1
                Dim valor = Parameters.Valores(i)
                Dim columna = If(insercion.Success, insercion.Groups(1).Value.Split(","c)(i).Trim(),
                    Regex.Match(sql.Substring(0, marcas(i).Index), "(\w+)\s*(?:[-+=<>]+|\s+LIKE)\s*$", RegexOptions.IgnoreCase).Groups(1).Value)
                If TypeOf valor Is String AndAlso numericas.Contains(columna.ToLower()) Then valor = Double.Parse(valor, CultureInfo.CurrentCulture)
                Dim p = cmd.CreateParameter()
                p.Value = If(valor, DBNull.Value)
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Private Function ColumnasNumericas(tabla As String) As HashSet(Of String)
            Dim columnas As New HashSet(Of String)
            Using cmd = conexion.conexion.CreateCommand()
                cmd.CommandText = "PRAGMA table_info(" & tabla & ")"
                Using lector = cmd.ExecuteReader()
                    While lector.Read()
                        If Regex.IsMatch(lector("type").ToString(), "INT|DOUBLE", RegexOptions.IgnoreCase) Then columnas.Add(lector("name").ToString().ToLower())
                    End While
                End Using
            End Using
            Return columnas
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly lector As DbDataReader

        Friend Sub New(lector As DbDataReader)
            Me.lector = lector
        End Sub

        Public Function Read() As Boolean
            Return lector.Read()
        End Function

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return lector(ordinal)
            End Get
        End Property

        Public Sub Close()
            lector.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly comando As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, selectConnection))
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            comando = selectCommand
        End Sub

        ''' <summary>
        ''' Unlike ADO.NET, whose Fill opens a closed connection and closes it afterwards, this stub
        ''' throws when the connection is not already open. It also returns every row the table now
        ''' holds, not only the rows just added.
        ''' </summary>
        Public Function Fill(dataTable As DataTable) As Integer
            Using lector = comando.Preparar().ExecuteReader()
                dataTable.Load(lector)
            End Using
            Return dataTable.Rows.Count
        End Function
    End Class

End Namespace
