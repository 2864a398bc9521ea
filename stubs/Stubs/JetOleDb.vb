' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which only Windows has. Access.vb binds
' to these types ahead of its System.Data.OleDb import, because they stand in the program's own
' namespace; the work is handed to SQLite through Mono.Data.Sqlite. Only the members Access.vb
' calls are here.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace TimeSheetMagic
    Public Class OleDbConnection
        Friend Cn As SqliteConnection

        ''' <summary>
        ''' Data Source is the database file; its backslashes become '/'. The Jet password has no
        ''' SQLite counterpart and is ignored. A missing file fails to open, as with Jet.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Cn = New SqliteConnection("Data Source=" & CStr(b("Data Source")).Replace("\", "/") & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Cn.State
            End Get
        End Property

        Public Sub Open()
            Cn.Open()
        End Sub

        Public Sub Close()
            Cn.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Cn.CreateCommand())
        End Function

        Public Function BeginTransaction(ByVal level As IsolationLevel) As OleDbTransaction
            Return New OleDbTransaction(Me, Cn.BeginTransaction(level))
        End Function

        ''' <summary>
        ''' Only OleDbSchemaGuid.Tables with the table name as third restriction: a row for that
        ''' table when it exists.
        ''' </summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions() As Object) As DataTable
            Dim cmd As SqliteCommand = Cn.CreateCommand()
            cmd.CommandText = "SELECT name AS TABLE_NAME FROM sqlite_master WHERE type = 'table' AND name = @name COLLATE NOCASE"
            cmd.Parameters.AddWithValue("@name", restrictions(2))
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Function
    End Class

    Public Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbCommand
        Private mCmd As SqliteCommand
        Private mTransaction As OleDbTransaction

        Friend Sub New(ByVal cmd As SqliteCommand)
            mCmd = cmd
        End Sub

        Public Property Transaction() As OleDbTransaction
            Get
                Return mTransaction
            End Get
            Set(ByVal value As OleDbTransaction)
                mTransaction = value
                mCmd.Transaction = value.Tx
            End Set
        End Property

        Public Property CommandText() As String
            Get
                Return mCmd.CommandText
            End Get
            Set(ByVal value As String)
                mCmd.CommandText = value
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return mCmd.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbTransaction
        Friend Tx As SqliteTransaction
        Private mConnection As OleDbConnection

        Friend Sub New(ByVal connection As OleDbConnection, ByVal tx As SqliteTransaction)
            mConnection = connection
            Me.Tx = tx
        End Sub

        ''' <summary>
        ''' Nothing once the transaction has been committed or rolled back.
        ''' </summary>
        Public ReadOnly Property Connection() As OleDbConnection
            Get
                If Tx.Connection Is Nothing Then Return Nothing
                Return mConnection
            End Get
        End Property

        Public Sub Commit()
            Tx.Commit()
        End Sub

        Public Sub Rollback()
            Try
                Tx.Rollback()
            Catch ex As Exception
                Throw New OleDbException(ex.Message)
            End Try
        End Sub
    End Class

    Public Class OleDbException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private mSql As String
        Private mConnection As OleDbConnection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            mSql = sql
            mConnection = connection
        End Sub

        Public Function Fill(ByVal dt As DataTable) As Integer
            Return Read(dt, True)
        End Function

        Public Function FillSchema(ByVal dt As DataTable, ByVal type As SchemaType) As DataTable
            Read(dt, False)
            Return dt
        End Function

        ''' <summary>
        ''' Names the columns as Jet does: a name that appears once keeps it; where a name repeats,
        ''' the first keeps the plain name and each later one is table.column of its origin.
        ''' Opens a closed connection and closes it again, as the OLE DB adapter does.
        ''' </summary>
        Private Function Read(ByVal dt As DataTable, ByVal withRows As Boolean) As Integer
            Dim cn As SqliteConnection = mConnection.Cn
            Dim opened As Boolean = cn.State = ConnectionState.Closed
            If opened Then cn.Open()
            Try
                Dim cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = mSql
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    Dim schema As DataTable = r.GetSchemaTable()
                    For i As Integer = 0 To r.FieldCount - 1
                        Dim name As String = r.GetName(i).Split(":"c)(0)
                        If dt.Columns.Contains(name) Then name = schema.Rows(i)("BaseTableName") & "." & schema.Rows(i)("BaseColumnName")
                        dt.Columns.Add(name, r.GetFieldType(i))
                    Next
                    If Not withRows Then Return 0
                    Dim values(r.FieldCount - 1) As Object
                    While r.Read()
                        r.GetValues(values)
                        dt.Rows.Add(values)
                    End While
                End Using
                Return dt.Rows.Count
            Finally
                If opened Then cn.Close()
            End Try
        End Function
    End Class
End Namespace
