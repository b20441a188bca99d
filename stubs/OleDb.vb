' Stand-in for the Access engine behind System.Data.OleDb (Microsoft.ACE.OLEDB.12.0), a Windows
' DLL that can't be had here; Mono's own System.Data.OleDb throws on Open. These classes hold only
' the members that ClsCommand calls and hand each call on to SQLite through Mono.Data.Sqlite: the
' file opened is the one that the connection string's "data source=" names.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Enum OleDbType
        Binary = 128
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim file As String = ""
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().ToLowerInvariant() = "data source" Then file = pair(1).Trim().Replace("\", "/")
            Next
            Inner = New SqliteConnection("Data Source=" & file & ";Version=3")
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
            ' Several connections are open at once, often a reader on one while another commits: the
            ' schema puts the file in WAL mode, and a writer waits here for another to finish.
            Using pragma As New SqliteCommand("PRAGMA busy_timeout=5000;", Inner)
                pragma.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction())
        End Function
    End Class

    Public Class OleDbTransaction
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal inner As SqliteTransaction)
            Me.Inner = inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        ' OLE DB binds by position, so the name is not passed on and each ? takes the next value.
        Public Function Add(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer) As OleDbParameter
            Dim p As New OleDbParameter
            Items.Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As OleDbParameter = Add(name, OleDbType.Binary, 0)
            p.Value = value
            Return p
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Connection As OleDbConnection
        Public CommandText As String
        Public Transaction As OleDbTransaction
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, Connection.Inner)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Inner
            For Each p As OleDbParameter In Parameters.Items
                cmd.Parameters.Add(New SqliteParameter() With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return ToSqlite().ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            Me.inner = inner
        End Sub

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return inner.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return inner(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand

        Public Function Fill(ByVal ds As DataSet, ByVal tableName As String) As Integer
            Return New SqliteDataAdapter(SelectCommand.ToSqlite()).Fill(ds, tableName)
        End Function
    End Class
End Namespace
