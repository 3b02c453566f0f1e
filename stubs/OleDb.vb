' Stand-in for Jet OLE DB (System.Data.OleDb, Microsoft.Jet.OLEDB.4.0), which Mono does not
' implement. Compiled into FenraTia off Windows only. It hands the work to Mono.Data.Sqlite on the
' file that "Data Source=" names; where that file does not exist yet, it is created from the schema
' script Datenbank.sql beside FenraTia.exe. Jet SQL that SQLite refuses (DELETE * FROM) is turned
' into SQLite's form.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly fileName As String

        Public Sub New(ByVal connectionString As String)
            fileName = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Replace("\"c, Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection("Data Source=" & fileName)
        End Sub

        Public Sub Open()
            Dim isNew As Boolean = Not File.Exists(fileName)
            Sqlite.Open()
            If isNew Then
                Dim script As String = Path.Combine(Path.GetDirectoryName(GetType(OleDbConnection).Assembly.Location), "Datenbank.sql")
                Using cmd As New SqliteCommand(File.ReadAllText(script), Sqlite)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            sql = Regex.Replace(cmdText, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Me.connection = connection
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(sql, connection.Sqlite)
            For Each value As Object In Parameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function
    End Class

    ''' <summary>OLE DB parameters are positional (?); only their values and order count.</summary>
    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            command = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New SqliteDataAdapter(command.ToSqlite())
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

End Namespace
