Imports System.Data.OleDb
Imports System.Xml
''' <summary>
''' Jet OLE DB access to the local database. One connection is reused. Most methods report failure
''' through strError and return False or Nothing instead of throwing.
''' </summary>
Public Class Access
    Private mCn As OleDbConnection

    Private mPassword As String = "DB_PASSWORD_PLACEHOLDER"
    Private musername As String = "Administrator"
    Private mDbLocation As String = ""
    Private adpt As OleDbDataAdapter
    Private strError As String = ""

    Public Sub closeConnection()
        If mCn Is Nothing Then Exit Sub
        If mCn.State = ConnectionState.Open Then mCn.Close()
    End Sub

    ''' <summary>
    ''' An empty location is ignored. A new location drops the connection so that SQLCN rebuilds it
    ''' with the new path.
    ''' </summary>
    Public Sub SetDBLocation(ByVal newlocation As String)
        If newlocation <> "" Then
            mDbLocation = newlocation
            closeConnection()
            mCn = Nothing
        End If
    End Sub

    Public Function connectionSettings(ByVal settings As String) As String
        strError = ""
        Try
            Dim res As XmlDocument = New XmlDocument
            ' With no resolver, external DTDs and entities are not fetched while loading.
            res.XmlResolver = Nothing
            res.LoadXml(settings)
            loadElement(res.DocumentElement)
        Catch ex As Exception
            strError = ex.Message
        End Try
        Return strError
    End Function

    Public Function ErrorResponse() As String
        Return strError
    End Function

    '******************************************************************************

    ''' Method: SQLCN
    '''   Creates and opens an OleDbConnection, and returns a reference to it.
    Private Function SQLCN() As OleDbConnection
        ' The connection string is built only when mCn is Nothing. Path or password changes take
        ' effect only after SetDBLocation clears it.
        If mCn Is Nothing Then
            mCn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                      "Data Source=" & mDbLocation & ";" & _
                                      "Persist Security Info=True;" & _
                                      "Jet OLEDB:Database Password=" & mPassword)
        End If
        Return mCn
    End Function
    Public Function CheckTableExists(ByVal tablename As String) As Boolean
        Try
            Dim cn As OleDbConnection = SQLCN()

            strError = ""

            If cn.State = ConnectionState.Closed Then cn.Open()
            ' The restriction array is catalog, schema and table name, so rows come back only for
            ' that table.
            Dim schemaTable As DataTable = cn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, _
            New Object() {Nothing, Nothing, tablename})
            If SQLCN.State = ConnectionState.Open Then SQLCN.Close()

            If schemaTable.Rows.Count <> 0 Then Return True
            Return False
        Catch ex As Exception
            strError = ex.Message
            Return False
        End Try
    End Function

    Public Function ItemExists(ByVal Table As String, ByVal column As String, ByVal ID As Object) As Boolean
        Try
            Dim formatter As clsSQLFormatter = My.Application.SqlFormatter
            ' Table and column go into the text as given; only ID passes through objFormat.
            Dim sql As String = "SELECT * FROM " & Table & " WHERE " & column & " = " & formatter.objFormat(ID)
            Dim dtItem As DataTable = fillDataTable(sql)

            ' Any row means True. Errors also give False, the same as not found.
            For Each dr As DataRow In dtItem.Rows
                Return True
            Next
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function fillDataTable(ByVal sql As String) As DataTable
        Try
            ' The adapter opens a closed connection for Fill and closes it again. Nothing is
            ' returned on error, so callers must check for it.
            adpt = New OleDbDataAdapter(sql, SQLCN)
            Dim dt As New DataTable

            adpt.Fill(dt)

            Return dt

        Catch ex As Exception
            strError = ex.Message

            Return Nothing
        End Try
    End Function
    Public Function FillDataTableStructure(ByVal sql As String) As DataTable


        Try


            adpt = New OleDbDataAdapter(sql, SQLCN)
            Dim dt As New DataTable

            ' Fills columns and keys only, with no rows.
            adpt.FillSchema(dt, SchemaType.Mapped)

            Return dt
        Catch ex As Exception
            strError = ex.Message
            Return Nothing
        End Try
    End Function

    Public Function Information() As String
        Return "ACCESS DLL, connection using OLEDB driver"
    End Function

    Public Function pluginName() As String
        Return "ACCESS"
    End Function
    Public Function testDbConnection() As Boolean
        Try
            ' SQLCN returns the same instance each time, so this opens and closes the shared
            ' connection.
            SQLCN.Open()
            If SQLCN.State = ConnectionState.Open Then
                SQLCN.Close()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function toString1() As String
        Return "Access"
    End Function
    '''   This function is different from the SQL version.  OLEDB doesn't have stored
    '''   procedures.  The parameter "sql" must be an INSERT or UPDATE statement 
    '''   using the proper format specifiers ('and#, etc).
    Public Function updatedt(ByVal sql As String) As String
        ' Returns "" on success and error text otherwise. Opening and BeginTransaction sit outside
        ' the Try, so their failures propagate to the caller.
        Dim cn As OleDbConnection = SQLCN()

        strError = ""
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim command As OleDbCommand = cn.CreateCommand()
        Dim transaction As OleDbTransaction = _
                           cn.BeginTransaction(IsolationLevel.ReadCommitted)

        ' Must assign both transaction object and connection 
        ' to Command object for a pending local transaction
        command.Transaction = transaction

        Try
            command.CommandText = sql
            command.ExecuteNonQuery()

            ' Attempt to commit the transaction.
            transaction.Commit()


        Catch ex As Exception
            ' Attempt to roll back the transaction. 

            strError = ex.Message & vbNewLine
            Try
                ' If the rollback fails while the connection is still attached, the rollback
                ' message is returned early. Finally still closes the connection.
                transaction.Rollback()
            Catch ex2 As OleDbException
                ' This catch block will handle any errors that may have occurred 
                ' on the server that would cause the rollback to fail, such as 
                ' a closed connection.
                If Not transaction.Connection Is Nothing Then
                    strError += "An exception of type " & _
                            ex2.GetType.ToString() & " was encountered while attempting to roll back the transaction." & vbNewLine & _
                             ex2.Message

                    Return strError
                End If
            End Try
            strError &= "An exception of type " & _
                                       ex.GetType.ToString() & "was encountered while inserting the data."
            Console.WriteLine("Neither record was written to database.")
            Return strError
        Finally
            ' close the db
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try

        Return strError
    End Function

    '******************************************************************************
    '  PRIVATE HELPER FUNCTIONS 
    '******************************************************************************

    Private Sub loadElement(ByVal e As XmlElement)
        ' Any missing element leaves its field as "".
        mDbLocation = GetValue(e, "AccessPath")
        mPassword = GetValue(e, "AccessPassword")
        musername = GetValue(e, "AccessUserName")
    End Sub

    '****************************************************************************** 

    Private Function GetValue(ByVal e As XmlElement, ByVal name As String) As String
        '   This private utility method finds the specified child element  
        '   of an XmlElement, and returns the InnerXml of that element.     
        '   This assumes there is only one element with the name 
        '   needed... only the first will be read, if mulitple 
        '   elements are present with the same name. 
        ' 

        Try 'this case may not be sensitive
            ' Tries an exact tag match first. If that fails (no element or no text child), it
            ' falls back to a case-insensitive match on direct children and returns InnerXml, so
            ' <accesspath> also matches.
            Return e.GetElementsByTagName(name)(0).FirstChild.Value
        Catch ex As Exception
            For Each y As XmlNode In e.ChildNodes
                If LCase(y.Name) = LCase(name) Then Return y.InnerXml
            Next
        End Try
        Return ""
    End Function
End Class
