' Part of the Remitos form that declares one OleDb connection for each of six Jet databases on a
' shared network folder, runs the designer setup when the form is built, and frees designer
' components when it is disposed.
Imports System.Data.OleDb

Partial Public Class Remitos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim conexart As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Articulos.mdb;Jet OLEDB:Database Password=<password>")
    ''' <summary>
    ''' Each connection is created with the form instance and stays closed until Open is called on
    ''' it.
    ''' </summary>
    Dim conexrem As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Remitos.mdb;Jet OLEDB:Database Password=<password>;")
    Dim conexhis As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Historial.mdb;Jet OLEDB:Database Password=<password>")
    Dim conexcaj As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\CajaDiaria.mdb;Jet OLEDB:Database Password=<password>")
    Dim conexcli As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Clientes.mdb;Jet OLEDB:Database Password=<password>")
    Dim conexopc As New OleDbConnection("Provider=Microsoft.JET.OLEDB.4.0;Data Source=\\Servidor\Ralnenex.Net\Bases\Opcion.mdb;Jet OLEDB:Database Password=<password>")

    ''' <summary>
    ''' InitializeComponent builds the designer's controls, so it must run before any control is
    ''' used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no container-owned components, so
            ' the check avoids a null dereference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base Form still releases its resources if disposing
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
