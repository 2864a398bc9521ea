''' <summary>
''' Persists domain objects through the shared DataLink and SQL formatter. Most methods wrap an
''' object in a DataAware.SqlGenerator, build insert, update or delete SQL from it and run that SQL
''' with Datalayer.updatedt, treating any non-empty returned text as an error and throwing it as the
''' message. A few first query related tables to choose between deactivating and deleting, or
''' between inserting and updating, or to refuse a delete. Methods with a Catch rethrow a plain
''' Exception built from the message, so callers see neither the original exception type nor its
''' stack trace.
''' </summary>
Public Class clsUpdateData
    Private mDb As clsDatalink = My.Application.DataLink
    Private msqlf As clsSQLFormatter = My.Application.SqlFormatter

    ''' <summary>
    ''' A reference still named by a tblJobs row is kept and marked inactive through an update,
    ''' while an unused one is deleted outright. A reference whose Ref is "CallOut" is refused
    ''' before any query runs.
    ''' </summary>
    Public Sub tryandremoveReference(ByVal ref As clsReference)
        If ref.Ref = "CallOut" Then Throw New Exception("Sorry this reference may not be deleted")
        Dim update As String
        Dim sqlString As String
        Dim ss As DataAware.SqlGenerator
        With msqlf
            sqlString = "SELECT * FROM tblJobs where jobref = " & .objFormat(ref.RefId)
            If mDb.Datalayer.fillDataTable(sqlString).Rows.Count > 0 Then
                ss = New DataAware.SqlGenerator(ref)
                ' Active is cleared before the update SQL is generated from the object.
                ref.Active = False
                sqlString = ss.AsUpdateSQL(ref)
            Else
                sqlString = "DELETE FROM tblreference where refid = " & .objFormat(ref.RefId)
            End If
            ' Whichever statement was chosen runs here, and non-empty text from updatedt becomes
            ' the exception message.
            update = mDb.Datalayer.updatedt(sqlString)
            If update <> "" Then Throw New Exception(update)
        End With
    End Sub
    Public Sub UpdateJob(ByVal job As clsJob)
        Try
            With msqlf
                Dim ss As New DataAware.SqlGenerator(job)
                Dim sqlString As String = ss.AsUpdateSQL(job)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            ' Failures surface as "Failed to add job", then a line break, then the inner message.
            Throw New Exception("Failed to add job " & vbCrLf & ex.Message)
        End Try
    End Sub

    Public Sub AddNewJob(ByVal job As clsJob)
        Try
            With msqlf
                Dim ss As New DataAware.SqlGenerator(job)
                Dim sqlString As String = ss.AsInsertSQL(job)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' CompanyId is changed on the caller's project before the update runs, so the object holds the
    ''' new customer's id even if the update then fails.
    ''' </summary>
    Public Sub ChangeProjectToDifferentCustomer(ByVal project As clsProject, ByVal newcustomer As clsClients)
        Try
            With msqlf
                project.CompanyId = newcustomer.ClientID
                Dim ss As New DataAware.SqlGenerator(project)
                Dim sqlString As String = ss.AsUpdateSQL(project)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub addStatus(ByVal status As clsStatus)
        Try
            ' The id is assigned before the insert SQL is generated so that the new row carries
            ' it.
            status.statusID = NewNumber_FromString("tblStatus", "statusid")
            With msqlf
                Dim ss As New DataAware.SqlGenerator(status)
                Dim sqlString As String = ss.AsInsertSQL(status)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every value in the id column and returns the largest plus one: ids 3, 7 and 5 give 8,
    ''' and an empty table gives 1 because the maximum starts at 0. Table and column names are
    ''' joined into the SQL text as given.
    ''' </summary>
    Public Function NewNumber_FromString(ByVal table As String, ByVal IDcolumnName As String) As Integer
        Dim sqlString As String
        Dim IDmax As Integer = 0
        Dim i As DataRow
        sqlString = " SELECT " & IDcolumnName & " FROM " & table
        For Each i In mDb.Datalayer.fillDataTable(sqlString).Rows
            If CInt(i(0)) >= IDmax Then IDmax = i(0)
        Next
        IDmax = IDmax + 1
        Return IDmax
    End Function

    Public Sub UpdateSatus(ByVal status As clsStatus)
        Try
            With msqlf
                Dim ss As New DataAware.SqlGenerator(status)
                Dim sqlString As String = ss.AsUpdateSQL(status)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub removeStatus(ByVal status As clsStatus)
        Try
            With msqlf
                ' Any tblProjects row whose ProjectStatus equals this status id blocks the delete,
                ' and this check runs before any delete SQL is built.
                If hasDependnts("tblProjects", "ProjectStatus", status.statusID) Then Throw New Exception("I am sorry this status is already used in your project and may not be deleted")
                Dim ss As New DataAware.SqlGenerator(status)
                Dim sqlString As String = ss.AsDeleteSQL(status)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True on the first row the query yields and False for an empty result; the id is
    ''' formatted with objFormat, while table and column names go in as given.
    ''' </summary>
    Private Function hasDependnts(ByVal table As String, ByVal column As String, ByVal IDnumber As Object) As Boolean
        Dim sqlString As String
        Dim dr As DataRow
        With msqlf
            sqlString = "SELECT * FROM " & table
            sqlString &= " WHERE " & column & " = " & .objFormat(IDnumber)
            For Each dr In mDb.Datalayer.fillDataTable(sqlString).Rows
                Return True
            Next
            Return False
        End With

    End Function


    Public Sub RemoveExpenseFromJob(ByVal item As clsExpJob)
        Try
            Dim ss As New DataAware.SqlGenerator(item)
            Dim update As String = mDb.Datalayer.updatedt(ss.AsDeleteSQL(item))
            If update <> "" Then Throw New Exception(update)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub UpdateProject(ByVal Project As clsProject)
        Try
            With msqlf
                Dim ss As New DataAware.SqlGenerator(Project)
                Dim sqlString As String = ss.AsUpdateSQL(Project)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the same object it was given once the insert succeeds.
    ''' </summary>
    Public Function InsertCompany(ByVal mycompany As clsMyCompany) As clsMyCompany
        Try
            With msqlf
                Dim ss As New DataAware.SqlGenerator(mycompany)
                Dim sqlString As String = ss.AsInsertSQL(mycompany)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
                Return mycompany
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Sub UpdateMyCompany(ByVal mycompany As clsMyCompany)
        Try
            With msqlf
                ' The check only asks whether tblMyCompany has any row at all, so the first save
                ' inserts and every later save updates.
                If checkCompanyExists() = False Then
                    InsertCompany(mycompany)
                Else
                    Dim ss As New DataAware.SqlGenerator(mycompany)
                    Dim sqlString As String = ss.AsUpdateSQL(mycompany)
                    Dim update As String = mDb.Datalayer.updatedt(sqlString)
                    If update <> "" Then Throw New Exception(update)
                End If
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private Function checkCompanyExists() As Boolean
        For Each dr_compaines As DataRow In mDb.Datalayer.fillDataTable("Select * from tblMyCompany").Rows
            Return True
        Next
        Return False
    End Function

    Public Sub RemoveProject(ByVal Prj As clsProject)
        Try
            With msqlf
                ' Deletes only the row generated from this project; unlike removeStatus, nothing
                ' here checks for rows that still refer to it.
                Dim ss As New DataAware.SqlGenerator(Prj)
                Dim sqlString As String = ss.AsDeleteSQL(Prj)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub RemoveJob(ByVal job As clsJob)
        Try
            With msqlf
                Dim ss As New DataAware.SqlGenerator(job)
                Dim sqlString As String = ss.AsDeleteSQL(job)
                Dim update As String = mDb.Datalayer.updatedt(sqlString)
                If update <> "" Then Throw New Exception(update)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs without a Try, so generation and database errors reach the caller with their original
    ''' type.
    ''' </summary>
    Public Sub addExpJob(ByVal ExpCodeId As String, ByVal expjob As clsExpJob)
        Dim msg As String
        With msqlf
            Dim ss As New DataAware.SqlGenerator(expjob)
            Dim sqlString As String = ss.AsInsertSQL(expjob)
            msg = mDb.Datalayer.updatedt(sqlString)
            If msg <> "" Then Throw New Exception(msg)
        End With
    End Sub

    ''' <summary>
    ''' Looks up tblreference by the Ref text: a match is reactivated and updated under its stored
    ''' RefId; otherwise a new RefId is taken from mDb.randomNumber and the row is inserted.
    ''' </summary>
    Public Sub Add_A_New_Reference(ByVal ref As clsReference)
        Dim dt As DataTable
        With msqlf
            ' The generator is created before RefId and Active are set, and the SQL is produced
            ' from the object after those changes.
            Dim ss As New DataAware.SqlGenerator(ref)
            Dim sqlstring As String = "SELECT * FROM tblreference where ref = " & .objFormat(ref.Ref)
            dt = mDb.Datalayer.fillDataTable(sqlstring)
            If dt.Rows.Count > 0 Then
                ref.Active = True
                ' If several rows share the same Ref, only the first row's RefId is used.
                ref.RefId = dt.Rows(0).Item("RefId")
                sqlstring = ss.AsUpdateSQL(ref)
            Else
                ref.RefId = mDb.randomNumber
                sqlstring = ss.AsInsertSQL(ref)
            End If
            Dim msg As String = mDb.Datalayer.updatedt(sqlstring)
            If msg <> "" Then Throw New Exception(msg)
        End With
    End Sub
End Class
