Imports System.Data.OleDb

''' <summary>
''' The lists of the delivery-note screen. Each takes a search text; an empty one lists every row.
''' </summary>
Public Module Remitos_Get

    Dim conexart As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=<password>")
    Dim conexcli As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Clientes.mdb;Jet OLEDB:Database Password=<password>")
    Dim conexopc As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Opcion.mdb;Jet OLEDB:Database Password=<password>")

    ' Articles whose description holds the text.
    Public Function CargoArticulos(ByVal busqueda As String) As DataTable
        Return Cargar(conexart, "SELECT * FROM articulos WHERE descripcion LIKE @busqueda", "%" & busqueda & "%")
    End Function

    ' Clients whose name holds the text.
    Public Function CargoCliente(ByVal busqueda As String) As DataTable
        Return Cargar(conexcli, "SELECT * FROM clientes WHERE razonsoc LIKE @busqueda", "%" & busqueda & "%")
    End Function

    ' The dollar rates: the table has a single row, so the text selects nothing.
    Public Function CargarDolares(ByVal busqueda As String) As DataTable
        Return Cargar(conexopc, "SELECT * FROM dolar", busqueda)
    End Function

    ' The rows that a query selects with its one value.
    Friend Function Cargar(conexion As OleDbConnection, consulta As String, valor As String) As DataTable
        conexion.Open()
        Dim dt As New DataTable()
        Dim cmd As New OleDbCommand(consulta, conexion)
        cmd.Parameters.AddWithValue("@valor", valor)
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(dt)
        conexion.Close()
        Return dt
    End Function

End Module
