' Stand-in for System.Data.OleDb with the Jet provider, which Mono doesn't have (an OleDbConnection
' throws there), with only the members the program calls. The work goes to Mono.Data.Sqlite: the
' Jet connection string's Data Source is opened as a SQLite file, and the adapter and command
' builder are SQLite's. Declared in the root namespace so that they win over Imports System.Data.OleDb.

Public Class OleDbConnection
    Friend Sqlite As New Mono.Data.Sqlite.SqliteConnection

    ''' <summary>
    ''' Only the Data Source of the Jet string is kept. Its folders are separated with "\". As
    ''' with Jet, a missing file is not made.
    ''' </summary>
    Public WriteOnly Property ConnectionString() As String
        Set(ByVal Value As String)
            Dim Jet As New System.Data.Common.DbConnectionStringBuilder
            Dim Lite As New Mono.Data.Sqlite.SqliteConnectionStringBuilder
            Jet.ConnectionString = Value
            Lite.DataSource = Replace(Jet("Data Source"), "\", IO.Path.DirectorySeparatorChar)
            Lite.FailIfMissing = True
            Sqlite.ConnectionString = Lite.ConnectionString
        End Set
    End Property

    Public Sub Open()
        Sqlite.Open()
    End Sub

    Public Sub Close()
        Sqlite.Close()
    End Sub
End Class

Public Class OleDbDataAdapter
    Friend Sqlite As Mono.Data.Sqlite.SqliteDataAdapter

    Public Sub New(ByVal SelectCommandText As String, ByVal SelectConnection As OleDbConnection)
        Sqlite = New Mono.Data.Sqlite.SqliteDataAdapter(SelectCommandText, SelectConnection.Sqlite)
    End Sub

    Public Function Fill(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
        Return Sqlite.Fill(DataSet, SrcTable)
    End Function

    Public Function Update(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
        Return Sqlite.Update(DataSet, SrcTable)
    End Function
End Class

''' <summary>
''' Made on an adapter, it gives the adapter the insert, update and delete commands for Update.
''' </summary>
Public Class OleDbCommandBuilder
    Private Sqlite As Mono.Data.Sqlite.SqliteCommandBuilder

    Public Sub New(ByVal Adapter As OleDbDataAdapter)
        Sqlite = New Mono.Data.Sqlite.SqliteCommandBuilder(Adapter.Sqlite)
    End Sub
End Class
