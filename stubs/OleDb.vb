' Stand-in for System.Data.OleDb and the Access engine, which Mono does not have: it hands the
' SQL that the forms send on to SQLite through Mono.Data.Sqlite, running it as Access would.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public ConnectionString As String
        Friend Sqlite As New SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(ValFunction))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Opens the file of Data Source; a Windows path such as C:\tkt19\chung\chung.mdb is
        ''' tkt19/chung/chung.mdb under the working directory. A missing file is refused.
        ''' </summary>
        Public Sub Open()
            Dim file As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Sqlite.ConnectionString = "Data Source=" & Regex.Replace(file, "^[A-Za-z]:\\?", "").Replace("\", "/") & ";FailIfMissing=True"
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Friend Sqlite As New SqliteCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Sqlite.CommandText = sql
            Sqlite.Connection = connection.Sqlite
        End Sub

        Public ReadOnly Parameters As New OleDbParameterCollection With {.Sqlite = Sqlite.Parameters}

        ''' <summary>
        ''' ALTER COLUMN rebuilds the table; INSERT INTO t SELECT a,b with no field list fills the
        ''' fields of t named a and b.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            Dim m As Match = Regex.Match(Sqlite.CommandText, "^\s*alter table (\S+) alter column (\S+) (.+?)\s*$", RegexOptions.IgnoreCase)
            If m.Success Then Return AlterColumn(m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value)
            Sqlite.CommandText = Regex.Replace(Sqlite.CommandText, "^(\s*insert into \S+) (select (.+?) from )", "$1($3) $2", RegexOptions.IgnoreCase)
            Return Sqlite.ExecuteNonQuery()
        End Function

        ''' <summary>
        ''' SQLite has no ALTER COLUMN: the table is made again with the column's declared type
        ''' changed, in the same column order, and its rows copied over, which converts them. A
        ''' column that the table lacks raises an error, as in Access.
        ''' </summary>
        Private Function AlterColumn(ByVal table As String, ByVal column As String, ByVal type As String) As Integer
            Dim columns As New List(Of String)
            Dim found As Boolean = False
            Using info As New SqliteCommand("PRAGMA table_info(" & table & ")", Sqlite.Connection)
                Using r As SqliteDataReader = info.ExecuteReader()
                    While r.Read()
                        If String.Compare(r("name"), column, True) = 0 Then
                            found = True
                            columns.Add("[" & r("name") & "] " & type)
                        Else
                            columns.Add("[" & r("name") & "] " & r("type"))
                        End If
                    End While
                End Using
            End Using
            If Not found Then Throw New InvalidOperationException("Field '" & column & "' not found in table '" & table & "'.")
            Sqlite.CommandText = "create table " & table & "_alter (" & String.Join(",", columns) & ");" &
                "insert into " & table & "_alter select * from " & table & ";drop table " & table & ";" &
                "alter table " & table & "_alter rename to " & table
            Return Sqlite.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader With {.Sqlite = Sqlite.ExecuteReader()}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Sqlite As SqliteParameterCollection

        ''' <summary>
        ''' Each ? takes the parameters in the order they were added; their names play no part.
        ''' </summary>
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Sqlite.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Friend Sqlite As SqliteDataReader

        Public Function Read() As Boolean
            Return Sqlite.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Sqlite(name)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Friend Sqlite As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Sqlite = New SqliteDataAdapter(sql, connection.Sqlite)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Fill(dataSet, srcTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Access's Val: the number at the start of the text, or 0.
    ''' </summary>
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class ValFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return Val(args(0).ToString())
        End Function
    End Class

End Namespace
