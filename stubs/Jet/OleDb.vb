' Stand-in for System.Data.OleDb with the Microsoft Jet OLE DB provider (Access v.mdb), which Mono does not
' implement: OleDbConnection, OleDbCommand and OleDbDataReader with the members vFit calls, over Mono.Data.Sqlite.
' The file that "Data Source=" names is a SQLite database; Open makes a missing one from v.sql beside it.
' The Jet SQL given is run as it is, but for the two Jet forms SQLite lacks: a column list or * between
' DELETE and FROM, and @@IDENTITY (the last ID inserted on this connection: last_insert_rowid()).
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly FilePath As String

        Public Sub New(ByVal connectionString As String)
            FilePath = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim().Replace("\", "/")
            Sqlite = New SqliteConnection("Data Source=" & FilePath)
        End Sub

        Public Sub Open()
            Dim schema As String = Nothing
            If Not File.Exists(FilePath) Then schema = File.ReadAllText(Path.Combine(Path.GetDirectoryName(FilePath), "v.sql"))
            Sqlite.Open()
            If schema IsNot Nothing Then Call New SqliteCommand(schema, Sqlite).ExecuteNonQuery()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Private Function ToSqlite() As SqliteCommand
            Dim sql As String = Regex.Replace(CommandText, "^\s*DELETE\s+(?!FROM\b).*?\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim cmd As New SqliteCommand(sql.Replace("@@IDENTITY", "last_insert_rowid()"), Connection.Sqlite)
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return ToSqlite().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return ToSqlite().ExecuteScalar()
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader(behavior))
        End Function
    End Class

    ''' <summary>
    ''' "?" markers take the values in the order they were added; the names are not used.
    ''' </summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Reader(ordinal)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Reader.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Reader.IsDBNull(ordinal)
        End Function

        Public Function GetOrdinal(ByVal name As String) As Integer
            Return Reader.GetOrdinal(name)
        End Function

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class

End Namespace
