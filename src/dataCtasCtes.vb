Imports System.Data.OleDb

''' <summary>
''' The account notes (tipocomp RemitoCC) of Remitos.mdb: the remitos rows in CtasCtesRemitos, their
''' articulos lines in CtasCtesDetalles.
''' </summary>
Partial Public Class dataCtasCtes
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' The detail table, created once by the constructor and also registered in Tables, so this
    ''' field, the CtasCtesDetalles property and Tables("CtasCtesDetalles") all reach the same
    ''' instance.
    ''' </summary>
    Private tableCtasCtesDetalles As CtasCtesDetallesDataTable

    Private tableCtasCtesRemitos As CtasCtesRemitosDataTable

    ''' <summary>
    ''' Both tables are built here, before any adapter fills them, so a new dataCtasCtes already
    ''' holds its CtasCtesDetalles and CtasCtesRemitos tables, empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.DataSetName = "dataCtasCtes"
        Me.tableCtasCtesDetalles = New CtasCtesDetallesDataTable()
        ' Adding the table to Tables puts it in the DataSet's own collection, where it can be
        ' found by name and travels with the DataSet.
        MyBase.Tables.Add(Me.tableCtasCtesDetalles)
        Me.tableCtasCtesRemitos = New CtasCtesRemitosDataTable()
        MyBase.Tables.Add(Me.tableCtasCtesRemitos)
    End Sub

    Public ReadOnly Property CtasCtesDetalles() As CtasCtesDetallesDataTable
        Get
            Return Me.tableCtasCtesDetalles
        End Get
    End Property

    Public ReadOnly Property CtasCtesRemitos() As CtasCtesRemitosDataTable
        Get
            Return Me.tableCtasCtesRemitos
        End Get
    End Property

    Public Delegate Sub CtasCtesDetallesRowChangeEventHandler(ByVal sender As Object, ByVal e As CtasCtesDetallesRowChangeEvent)

    Partial Public Class CtasCtesDetallesDataTable

        ''' <summary>
        ''' The table name is set before InitClass runs, and BeginInit/EndInit bracket the setup of
        ''' the columns.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "CtasCtesDetalles"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
    End Class

    Partial Public Class CtasCtesPagosDataTable

        ''' <summary>
        ''' Columns are added in the listed order, each typed by CtasCtesRemitosDataTable.TipoDe:
        ''' "kms" becomes Double, "fecha" and "hora" Date, "id" Integer, and "patente" or "factref"
        ''' String. InitVars has to run after this, since it looks up each column by name.
        ''' </summary>
        Private Sub InitClass()
            Dim columnas = {"codcli", "razonsoc", "cuit", "tipoiva", "domicilio", "cuidad", "provincia", "tipocomp", "estado", "factref", "mes", "operacion", "nroletra", "dolar", "fecha", "total", "neto", "iva", "tributos", "id", "patente", "kms", "usuario", "hora", "jornada"}
            ' The 25 names are distinct; adding the same name twice would make Columns.Add throw.
            For Each columna In columnas
                MyBase.Columns.Add(columna, CtasCtesRemitosDataTable.TipoDe(columna))
            Next
            Me.InitVars
        End Sub

        ''' <summary>
        ''' Caches each column by its name; a name missing from the list in InitClass would leave
        ''' its field as Nothing instead of raising an error here.
        ''' </summary>
        Friend Sub InitVars()
            Me.columncodcli = MyBase.Columns("codcli")
            Me.columnrazonsoc = MyBase.Columns("razonsoc")
            Me.columncuit = MyBase.Columns("cuit")
            Me.columntipoiva = MyBase.Columns("tipoiva")
            Me.columndomicilio = MyBase.Columns("domicilio")
            Me.columncuidad = MyBase.Columns("cuidad")
            Me.columnprovincia = MyBase.Columns("provincia")
            Me.columntipocomp = MyBase.Columns("tipocomp")
            Me.columnestado = MyBase.Columns("estado")
            Me.columnfactref = MyBase.Columns("factref")
            Me.columnmes = MyBase.Columns("mes")
            Me.columnoperacion = MyBase.Columns("operacion")
            Me.columnnroletra = MyBase.Columns("nroletra")
            Me.columndolar = MyBase.Columns("dolar")
            Me.columnfecha = MyBase.Columns("fecha")
            Me.columntotal = MyBase.Columns("total")
            Me.columnneto = MyBase.Columns("neto")
            Me.columniva = MyBase.Columns("iva")
            Me.columntributos = MyBase.Columns("tributos")
            Me.columnid = MyBase.Columns("id")
            Me.columnpatente = MyBase.Columns("patente")
            Me.columnkms = MyBase.Columns("kms")
            Me.columnusuario = MyBase.Columns("usuario")
            Me.columnhora = MyBase.Columns("hora")
            Me.columnjornada = MyBase.Columns("jornada")
        End Sub
    End Class

    ''' <summary>
    ''' The remitos rows, with the columns of the remitos table.
    ''' </summary>
    Public Class CtasCtesRemitosDataTable
        Inherits Global.System.Data.TypedTableBase(Of CtasCtesRemitosRow)

        ''' <summary>
        ''' Adds the 22 remitos columns directly, with no BeginInit/EndInit, typed by TipoDe; unlike
        ''' the list in CtasCtesPagosDataTable, this one has no factref, patente or kms, and starts
        ''' with id.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "CtasCtesRemitos"
            For Each columna In {"id", "codcli", "razonsoc", "cuit", "tipoiva", "domicilio", "cuidad", "provincia", "tipocomp", "estado", "mes", "operacion", "nroletra", "dolar", "fecha", "hora", "total", "neto", "iva", "tributos", "usuario", "jornada"}
                MyBase.Columns.Add(columna, TipoDe(columna))
            Next
        End Sub

        ' The type of a column of the remitos tables: dates, amounts and the id; the rest is text.
        Friend Shared Function TipoDe(columna As String) As Global.System.Type
            ' The match is exact and case-sensitive, so "Fecha" or any unlisted name falls through
            ' to String; "kms" gets Double here even though only the pagos table uses it.
            Select Case columna
                Case "fecha", "hora" : Return GetType(Date)
                Case "dolar", "total", "neto", "iva", "tributos", "kms" : Return GetType(Double)
                Case "id" : Return GetType(Integer)
                Case Else : Return GetType(String)
            End Select
        End Function

        ''' <summary>
        ''' Makes NewRow and loaded rows come out as CtasCtesRemitosRow; GetRowType below must name
        ''' the same type.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CtasCtesRemitosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CtasCtesRemitosRow)
        End Function
    End Class

    Partial Public Class CtasCtesDetallesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Only the table creates these rows, through the DataRowBuilder it passes to
        ''' NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class CtasCtesPagosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class CtasCtesRemitosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class CtasCtesDetallesRowChangeEvent
        Inherits Global.System.EventArgs

        Public Sub New(ByVal row As CtasCtesDetallesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
        End Sub
    End Class
End Class

Namespace dataCtasCtesTableAdapters

    ''' <summary>
    ''' Reads the account notes of Remitos.mdb from one of its tables.
    ''' </summary>
    Public MustInherit Class CtasCtesTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Each adapter owns its own connection; Leer opens it and closes it again around every
        ''' read.
        ''' </summary>
        Dim conexrem As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=<password>;")

        ''' <summary>
        ''' False by default, so each Fill adds the rows it reads to the rows the table already
        ''' holds; set it to True to replace them.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean

        ''' <summary>
        ''' Reads every row of the given table whose tipocomp is "RemitoCC"; for example,
        ''' CtasCtesRemitosTableAdapter.Fill runs SELECT * FROM remitos WHERE tipocomp = ? with
        ''' "RemitoCC". The result is the count that the adapter's Fill gives.
        ''' </summary>
        Protected Function Leer(ByVal dataTable As Global.System.Data.DataTable, ByVal tabla As String) As Integer
            If Me.ClearBeforeFill Then dataTable.Clear()
            conexrem.Open()
            ' A table name cannot be passed as a parameter, so it is joined into the text; the
            ' only callers pass the fixed names "articulos" and "remitos".
            Dim cmd As New OleDbCommand("SELECT * FROM " & tabla & " WHERE tipocomp = @tipocomp", conexrem)
            cmd.Parameters.AddWithValue("@tipocomp", "RemitoCC")
            Leer = New OleDbDataAdapter(cmd).Fill(dataTable)
            conexrem.Close()
        End Function
    End Class

    Public Class CtasCtesDetallesTableAdapter
        Inherits CtasCtesTableAdapter

        ''' <summary>
        ''' The detail lines are read from the articulos table of Remitos.mdb.
        ''' </summary>
        Public Function Fill(ByVal dataTable As dataCtasCtes.CtasCtesDetallesDataTable) As Integer
            Return Leer(dataTable, "articulos")
        End Function
    End Class

    Public Class CtasCtesRemitosTableAdapter
        Inherits CtasCtesTableAdapter

        Public Function Fill(ByVal dataTable As dataCtasCtes.CtasCtesRemitosDataTable) As Integer
            Return Leer(dataTable, "remitos")
        End Function
    End Class

End Namespace
