' Builds SQL text for the timesheet tables (jobs, projects, clients, employees, expenses,
' references, status), runs it through the shared data layer, and turns each returned DataRow into
' a domain object, or each column into a name, gathered in a VB Collection. The data link and SQL
' formatter come from My.Application in the constructor, so every method shares one data layer and
' one formatter for values, dates and nulls. The job query is split into select, from and where
' pieces that are joined in that order. Single-record lookups return the first row or Nothing, and
' ExportData_CSV turns a list of column names into comma-separated text.
Imports System.Data.OleDb


Public Class clsGetData

    ''' <summary>
    ''' Shared data link; every query in the class goes through mDb.Datalayer.fillDataTable, whose
    ''' result is read for its Columns or its Rows.
    ''' </summary>
    Dim mDb As clsDatalink
    ''' <summary>
    ''' Shared formatter; methods reach it through With blocks or a local sqlf alias, and clearing
    ''' that alias leaves this field untouched.
    ''' </summary>
    Dim msqlf As clsSQLFormatter


    ''' <summary>
    ''' My.Application's DataLink and SqlFormatter must already be set when an instance is created,
    ''' because later methods use mDb and msqlf directly.
    ''' </summary>
    Public Sub New()
        mDb = My.Application.DataLink
        msqlf = My.Application.SqlFormatter
    End Sub

    ''' <summary>
    ''' The result begins with " WHERE" and closes every parenthesis it opens, so it has to be
    ''' appended after the select and from clauses. Client and account ids are wrapped in %
    ''' wildcards, so an empty id matches every row and "12" also matches "112" or "120"; the
    ''' employee test with '%%' accepts any id.
    ''' </summary>
    Public Function JobDataSQLWhereClause(ByVal sDate As Date, ByVal eDate As Date, ByVal clientId As String, ByVal AccountId As String) As String
        ' sql starts as Nothing, and VB's &= treats Nothing as an empty string, so the text begins
        ' with " WHERE".
        Dim sql As String
        With msqlf
            sql &= " WHERE (((tblEmployees.EmployeeID) like '%%')" & vbCrLf
            ' A job is kept only if it starts at or after the sDate bound and finishes at or
            ' before the eDate bound, so a job that crosses either end is left out.
            sql &= " AND ((tblJobs.StartTime)>=" & .dateMinShort(sDate) & ")" & vbCrLf
            sql &= " AND ((tblJobs.FinishTime)<=" & .dateMaxShort(eDate) & ")" & vbCrLf
            sql &= " AND ((tblClients.ClientID) Like " & .objFormat("%" & clientId & "%") & ")" & vbCrLf
            sql &= " AND ((tblProjects.AccountID) Like " & .objFormat("%" & AccountId & "%") & "))" & vbCrLf
        End With
        Return sql
    End Function

    ''' <summary>
    ''' The column list ends with a space so the FROM clause can follow directly. With no declared
    ''' return type, the string is returned as Object.
    ''' </summary>
    Public Function JobDataSqlSelectClause()
        Dim sql As String = "SELECT tbljobs.JobDate, tbljobs.Jobid, tblEmployees.FirstName, tblEmployees.LastName, tblReference.Ref, tblJobs.Description, tblJobs.StartTime, tblJobs.FinishTime, tblJobs.Rate "

        Return sql
    End Function

    ''' <summary>
    ''' Client joins project on CompanyID, project joins job on AccountID, and job joins employee
    ''' and reference; since every join is INNER, a job missing any of these links is not returned.
    ''' </summary>
    Public Function JobDataSQLFromClause()
        Dim sql As String = " FROM (tblClients INNER JOIN tblProjects ON tblClients.ClientID = tblProjects.CompanyID) INNER JOIN " & _
                            "(tblEmployees INNER JOIN (tblReference INNER JOIN tblJobs ON tblReference.RefId = tblJobs.JobRef) ON tblEmployees.EmployeeID = tblJobs.EmployeeId) " & _
                            "ON tblProjects.AccountID = tblJobs.AccountID"
        Return sql
    End Function

    ''' <summary>
    ''' Runs the unfiltered select and from clauses only to read the result's column names, so the
    ''' collection holds one name per selected column, in select-list order.
    ''' </summary>
    Public Function JobItems() As Collection
        JobItems = New Collection
        Dim sql As String = JobDataSqlSelectClause() & JobDataSQLFromClause()

        For Each dc As DataColumn In mDb.Datalayer.fillDataTable(sql).Columns
            JobItems.Add(dc.ColumnName)
        Next

    End Function

    ''' <summary>
    ''' Joins the three clauses in select, from, where order and builds one clsJob per returned row,
    ''' copying only Description from each row.
    ''' </summary>
    Public Function GetJobData(ByVal sDate As Date, ByVal eDate As Date, ByVal clientId As String, ByVal AccountId As String) As Collection
        GetJobData = New Collection
        Dim sql As String = JobDataSqlSelectClause() & JobDataSQLFromClause() & JobDataSQLWhereClause(sDate, eDate, clientId, AccountId)


        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim thisJob As New clsJob
            With thisJob
                .Description = dr("Description")

            End With
            GetJobData.Add(thisJob)
        Next

    End Function

    ''' <summary>
    ''' Returns the column names of a fixed client query in select-list order; a collection of names
    ''' is also the shape ExportData_CSV takes as its data argument.
    ''' </summary>
    Public Function ClientItems() As Collection
        Dim sql As String = "SELECT tblClients.CompanyName, tblClients.Address"
        sql &= ", tblClients.City, tblClients.StateOrProvince, tblClients.PostalCode, tblClients.Country, tblClients.ContactFirstName, tblClients.ContactLastName, tblClients.ContactTitle, tblClients.PhoneNumber, tblClients.EmailAddress, tblClients.FaxNumber, tblClients.WebSite, tblClients.Notes, tblClients.Active"
        sql &= " FROM tblClients"
        ClientItems = New Collection
        For Each dc As DataColumn In mDb.Datalayer.fillDataTable(sql).Columns
            ClientItems.Add(dc.ColumnName)
        Next

    End Function

    ''' <summary>
    ''' Joins the strings with ", " and no trailing separator: {"A","B","C"} gives "A, B, C", and an
    ''' empty collection gives "". While the result is still empty, the next item is taken as is, so
    ''' an empty first item means the second starts the list with no separator.
    ''' </summary>
    Private Function BuildSQLString(sqlData As Collection) As String
        BuildSQLString = ""
        For Each s As String In sqlData
            If BuildSQLString = "" Then
                BuildSQLString = s
            Else
                BuildSQLString &= ", " & s
            End If

        Next
    End Function

    ''' <summary>
    ''' Turns every comma in a field into a period so a value cannot add a column to a CSV line; for
    ''' example "1,250" becomes "1.250".
    ''' </summary>
    Private Function CheckCSV(ByVal tag As String)
        Dim badchar As Char = ","
        Dim replacementchar As Char = "."
        Dim s As String = tag
        s = s.Replace(badchar, replacementchar)
        Return s


    End Function

    ''' <summary>
    ''' The query is "SELECT " plus the joined names in data, then either " FROM table" or
    ''' overrideSQL, which must therefore bring its own leading space and FROM clause. The output is
    ''' a header line of the result's column names, then one line per row with the values of the
    ''' names in data, in that order. The query runs twice, once for the header and once for the
    ''' rows.
    ''' </summary>
    Function ExportData_CSV(data As Collection, table As String, Optional overrideSQL As String = "") As String
        ExportData_CSV = ""
        Dim sql As String = "SELECT " & BuildSQLString(data)
        If overrideSQL <> "" Then
            sql &= overrideSQL
        Else
            sql &= " FROM " & table
        End If

        With msqlf

            ' The header comes from the result columns, which follow the select list built from
            ' data, so header positions line up with the value positions written below.
            For Each dc As DataColumn In mDb.Datalayer.fillDataTable(sql).Columns
                If ExportData_CSV = "" Then
                    ExportData_CSV = dc.ColumnName
                Else
                    ExportData_CSV &= ", " & dc.ColumnName
                End If
            Next

            ' CRLF ends the header, so the row loop starts on a new line.
            ExportData_CSV &= vbCrLf

            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                ' i records whether a value has already been written on this row, so ", " goes
                ' before every value except the first.
                Dim i As Boolean = False
                For Each x As String In data
                    If ExportData_CSV = "" Then
                        ' Order matters here. Null becomes text first, then commas become periods,
                        ' then line breaks become spaces. This keeps each record on one line with a
                        ' stable column count.
                        ExportData_CSV = stripNewLine(CheckCSV(.sCheckNull((dr(x)))))
                    ElseIf i = False Then
                        ExportData_CSV &= stripNewLine(CheckCSV(.sCheckNull((dr(x)))))
                    Else
                        ExportData_CSV &= ", " & stripNewLine(CheckCSV(.sCheckNull((dr(x)))))
                    End If
                    i = True
                Next
                ' A row gets its closing CRLF only after at least one value was written for it.
                If i = True Then
                    ExportData_CSV &= vbCrLf
                End If
            Next
        End With


    End Function

    ''' <summary>
    ''' A CR LF pair, and a lone CR or LF, each become one space.
    ''' </summary>
    Private Function stripNewLine(s As String) As String
        stripNewLine = s.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function


    ''' <summary>
    ''' One clsExp per expense code row; no ORDER BY is given, so the order is whatever the database
    ''' returns.
    ''' </summary>
    Public Function GetExpenses() As Collection
        Dim sql As String = "SELECT * from tblExpenseCodes"
        GetExpenses = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim mexp As New clsExp(dr)
            GetExpenses.Add(mexp)
        Next
    End Function

    ''' <summary>
    ''' Builds a clsMyCompany from the first row of tblMyCompany and ignores any further rows; an
    ''' empty table gives Nothing.
    ''' </summary>
    Public Function getMYCompany() As clsMyCompany
        Dim sql As String = "SELECT * from tblMyCompany"
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Return New clsMyCompany(dr)
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Uses the same filter shape as JobDataSQLWhereClause, but the employee id is also wrapped in
    ''' % wildcards, so an empty employee id matches all employees. The select list names the
    ''' filtered columns and then *, so each row also carries every joined column read below, such
    ''' as CompanyName and ProjectName.
    ''' </summary>
    Public Function GetEmployeeJobs(ByVal employeeid As String, ByVal sDate As Date, ByVal eDate As Date, ByVal clientId As String, ByVal AccountId As String) As Collection
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String = "SELECT tblProjects.AccountID, tblEmployees.EmployeeID, tblJobs.StartTime, tblJobs.FinishTime, tblClients.ClientID, *"
        sql &= " FROM tblClients INNER JOIN (tblEmployees INNER JOIN (tblProjects INNER JOIN tblJobs ON tblProjects.AccountID = tblJobs.AccountID)"
        sql &= " ON tblEmployees.EmployeeID = tblJobs.EmployeeId) ON tblClients.ClientID = tblProjects.CompanyID"
        sql &= " WHERE (((tblEmployees.EmployeeID) Like " & sqlf.objFormat("%" & employeeid & "%") & ")"
        sql &= " AND ((tblJobs.StartTime)>=" & sqlf.dateMinShort(sDate) & ")"
        sql &= " AND ((tblJobs.FinishTime)<=" & sqlf.dateMaxShort(eDate) & ")"
        sql &= " AND ((tblClients.ClientID) Like " & sqlf.objFormat("%" & clientId & "%") & ")"
        sql &= " AND ((tblProjects.AccountID) Like " & sqlf.objFormat("%" & AccountId & "%") & "))"

        GetEmployeeJobs = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim hold As New clsJob(dr)
            Dim ahold As String

            With hold
                .CompanyName = dr("CompanyName")
                .ProjectName = dr("ProjectName")
                ' GetReference reloads the whole reference list each time it is called, so this
                ' runs one reference query for each job row.
                .mReferenceName = GetReference(hold.jobref).Ref
                ' sCheckNull keeps a null first or last name out of the concatenation; the result
                ' is the first name, one space, then the last name.
                ahold = sqlf.sCheckNull(dr("FirstName")) & " " & sqlf.sCheckNull(dr("Lastname"))
                .EmployeeName = ahold
            End With
            GetEmployeeJobs.Add(hold)
        Next

    End Function

    ''' <summary>
    ''' One clsProject per tblProjects row, with no filter or ordering.
    ''' </summary>
    Public Function getProjects() As Collection
        Dim sql As String = "SELECT * from tblProjects"
        getProjects = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim mProject As New clsProject(dr)
            getProjects.Add(mProject)
        Next

    End Function

    ''' <summary>
    ''' A COUNT query returns a single row, so the first row's first value is the result; any
    ''' exception gives 0.
    ''' </summary>
    Public Function ProjectCount() As Integer
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT count(AccountID) from tblProjects"
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Return dr(0)
            Next
            sqlf = Nothing
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' On error the message is shown in a message box and the function ends without a Return, so an
    ''' Integer function gives its default of 0.
    ''' </summary>
    Public Function EmployeeCount() As Integer
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT count(EmployeeId) from tblEmployees"
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Return dr(0)
            Next
            sqlf = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a clsJob built from the first row whose Jobid matches, or Nothing when none does.
    ''' </summary>
    Public Function getJob(ByVal jobId As Integer) As clsJob
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String = "SELECT * from tbljobs where Jobid = " & sqlf.objFormat(jobId)
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Return New clsJob(dr)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' An empty clientId reads every job; otherwise jobs are reached through project AccountID to
    ''' the client and matched with =, not with the Like wildcards used by the filtered job queries.
    ''' </summary>
    Public Function getJobs(Optional ByVal clientId As String = "") As Collection
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String
        If clientId = "" Then
            sql = "SELECT * from tbljobs"
        Else
            sql = "SELECT tblJobs.*, tblClients.ClientID"
            sql &= " FROM (tblClients INNER JOIN tblProjects ON tblClients.ClientID = tblProjects.CompanyID) INNER JOIN tblJobs ON tblProjects.AccountID = tblJobs.AccountID"
            sql &= " WHERE (((tblClients.ClientID)= " & sqlf.objFormat(clientId) & "))"
        End If
        getJobs = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim mjob As New clsJob(dr)
            getJobs.Add(mjob)
        Next


    End Function

    ''' <summary>
    ''' Returns a clsClients for the first matching ClientId row, or Nothing when no client matches.
    ''' </summary>
    Public Function getClient(ByVal ClientId As String) As clsClients
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String = "SELECT * from tblClients where Clientid = " & sqlf.objFormat(ClientId)
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Return New clsClients(dr)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Joins each expense line of the job to its code so the code text, along with the amount, can
    ''' be set on the clsExpJob built from the row.
    ''' </summary>
    Public Function getExpenseJobs(ByVal JobId As Integer) As Collection
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String = "SELECT tblExpJob.*, tblExpenseCodes.ExpenseCode, tblExpJob.JobID"
        sql &= " FROM tblExpenseCodes INNER JOIN tblExpJob ON tblExpenseCodes.ExpenseCodeID = tblExpJob.ExpID"
        sql &= " WHERE (((tblExpJob.JobID)=" & sqlf.objFormat(JobId) & "))"
        getExpenseJobs = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim mexpjob As New clsExpJob(dr)
            With mexpjob
                .ExpenseCode = dr("expensecode")
                .Amount = dr("amount")
            End With
            getExpenseJobs.Add(mexpjob)
        Next
    End Function

    ''' <summary>
    ''' Returns one more than the current maximum of unqID in table, e.g. a maximum of 41 gives 42.
    ''' An aggregate with no GROUP BY yields exactly one row, so the loop always returns, and
    ''' iCheckNull handles the null maximum of an empty table. The table and column names go into
    ''' the SQL text as given.
    ''' </summary>
    Public Function NewNumber(ByVal table As String, ByVal unqID As String) As Integer
        Dim sql As String = "SELECT MAX(" & unqID & ") FROM " & table
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim holdmax As Integer = clsSQLFormatter.iCheckNull(dr(0))
            Return (holdmax + 1)
        Next
    End Function
    Private Function checknumberisunq(ByVal number As String) As Boolean
        Dim sql As String = "SELECT * from"
    End Function

    ''' <summary>
    ''' activeonly compares the active column with the text 'True'; both branches sort by ref.
    ''' </summary>
    Public Function GetReferences(Optional ByVal activeonly As Boolean = False) As Collection
        Dim sql As String

        If activeonly = True Then
            sql = "SELECT * from tblReference where active = 'True' order by ref"
        Else
            sql = "SELECT * from tblReference order by ref"
        End If

        GetReferences = New Collection

        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim mReference As New clsReference(dr)

            GetReferences.Add(mReference)
        Next

    End Function

    ''' <summary>
    ''' Returns ProjectReference for the project whose AccountId matches, after iCheckNull, or 0
    ''' when none matches. Errors are rethrown as a new Exception holding only the message, so the
    ''' original exception type and stack trace are not passed on.
    ''' </summary>
    Public Function GetProjectReference(ByVal projectId As String) As Integer
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT ProjectReference from tblProjects where AccountId = " & sqlf.objFormat(projectId)
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Return clsSQLFormatter.iCheckNull(dr("ProjectReference"))
            Next

            GetProjectReference = 0

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Scans the full reference list, active and inactive, and returns the first entry whose RefId
    ''' equals refid, or Nothing.
    ''' </summary>
    Public Function GetReference(ByVal refid As String) As clsReference
        For Each ref As clsReference In GetReferences()
            If ref.RefId = refid Then
                Return ref
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' By default only employees whose active column equals the formatted "true" are returned;
    ''' showUnActive = True drops the filter. Both queries sort by last name.
    ''' </summary>
    Public Function Employees(Optional ByVal showUnActive As Boolean = False) As Collection
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String
        If showUnActive = True Then
            sql = "SELECT * FROM tblEmployees order by lastname"
        Else
            sql = "SELECT * from tblEmployees where active = " & sqlf.objFormat("true") & " order by lastname"
        End If

        Employees = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim myEmp As New clsEmployees(dr)
            Employees.Add(myEmp)
        Next
    End Function

    ''' <summary>
    ''' Returns a clsEmployees for the first row whose Employeeid matches, or Nothing when none
    ''' does.
    ''' </summary>
    Public Function Return_Employee(ByVal EmployeeId As String) As clsEmployees
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String = "SELECT  * from tblEmployees where Employeeid = " & sqlf.objFormat(EmployeeId)
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Return New clsEmployees(dr)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' By default only clients whose active column equals the formatted "True" are returned;
    ''' showUnActive = True returns all. Both sort by company name.
    ''' </summary>
    Public Function Clients(Optional ByVal showUnActive As Boolean = False) As Collection
        Dim sqlf As clsSQLFormatter = msqlf
        Dim sql As String

        If showUnActive = True Then
            sql = "SELECT * FROM tblclients order by companyname"
        Else
            sql = "SELECT * FROM tblclients where active = " & sqlf.objFormat("True") & " order by companyname"
        End If
        sqlf = Nothing
        Clients = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim myclient As New clsClients(dr)
            Clients.Add(myclient)
        Next
    End Function

    ''' <summary>
    ''' Status rows ordered by statusID, one clsStatus each.
    ''' </summary>
    Public Function Status() As Collection
        Dim sql As String = "SELECT * FROM tblStatus order by statusID"
        Status = New Collection
        For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
            Dim mstatus As New clsStatus(dr)
            Status.Add(mstatus)
        Next
    End Function

    ''' <summary>
    ''' Projects with the given status, each tagged with its client's CompanyName. An omitted
    ''' openDate keeps Date's default, the minimum date, which is not later than the fixed cutoff,
    ''' so the date range is added only when an openDate is passed; closeDate then gives the upper
    ''' bound.
    ''' </summary>
    Public Function getAllProjects(ByVal statusID As String, Optional ByVal openDate As Date = Nothing, Optional ByVal closeDate As Date = Nothing) As Collection
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT tblProjects.*, tblClients.CompanyName"
            sql &= " FROM tblClients INNER JOIN tblProjects ON tblClients.ClientID = tblProjects.CompanyID "
            sql &= " WHERE (((tblProjects.ProjectStatus)=" & sqlf.objFormat(statusID) & "))"
            ' With Option Strict off, the string literal is converted to a Date for this
            ' comparison.
            If openDate > "23-OCT-1983" Then
                sql &= " AND Opendate >=" & sqlf.dateMinShort(openDate) & " AND OpenDate <=" & sqlf.dateMaxShort(closeDate)
            End If

            Dim mcol As New Collection
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Dim mproject As New clsProject(dr)
                mproject.ClientName = clsSQLFormatter.sCheckNull(dr("CompanyName"))

                mcol.Add(mproject)
            Next
            Return mcol
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The same query with no status condition, so the date range, when it applies, has to open the
    ''' WHERE clause itself.
    ''' </summary>
    Public Function getAllProjects(Optional ByVal openDate As Date = Nothing, Optional ByVal closeDate As Date = Nothing) As Collection
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT tblProjects.*, tblClients.CompanyName"
            sql &= " FROM tblClients INNER JOIN tblProjects ON tblClients.ClientID = tblProjects.CompanyID "

            If openDate > "23-OCT-1983" Then
                sql &= " WHERE Opendate >=" & sqlf.dateMinShort(openDate) & " AND OpenDate <=" & sqlf.dateMaxShort(closeDate)
            End If

            Dim mcol As New Collection
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Dim mproject As New clsProject(dr)
                mproject.ClientName = clsSQLFormatter.sCheckNull(dr("CompanyName"))

                mcol.Add(mproject)
            Next
            Return mcol
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The reference number is matched as text inside % wildcards, so 12 also matches 112 or 1203.
    ''' With no declared return type, the Collection is returned as Object.
    ''' </summary>
    Public Function findProject(ByVal referencenumber As Integer)
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT tblProjects.*, tblClients.CompanyName "
            sql &= "FROM tblClients INNER JOIN tblProjects ON tblClients.ClientID = tblProjects.CompanyID "
            sql &= "WHERE (((tblProjects.ProjectReference) Like " & sqlf.objFormat("%" & referencenumber & "%") & "))"
            Dim mcol As New Collection
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Dim mproject As New clsProject(dr)

                mproject.ClientName = clsSQLFormatter.sCheckNull(dr("CompanyName"))

                mcol.Add(mproject)
            Next
            Return mcol
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True as soon as the query gives any row, that is any project with status "1" whose
    ''' OpenDate is earlier than Fromdate; no rows, or any error, gives False. Fromdate goes through
    ''' objFormat rather than the date-bound helpers used elsewhere here.
    ''' </summary>
    Public Function ProjectsOutSideOfDate(ByVal Fromdate As Date)
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT tblProjects.AccountID, tblProjects.OpenDate"
            sql &= " FROM tblProjects"
            sql &= " WHERE (((tblProjects.OpenDate)<" & sqlf.objFormat(Fromdate) & "))"
            sql &= " AND ProjectStatus = " & sqlf.objFormat("1")

            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Return True
            Next
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Matches CompanyID exactly; statusID is added only when not empty, and the date range only
    ''' under the same cutoff rule as getAllProjects.
    ''' </summary>
    Public Function findProject(ByVal clientId As String, Optional ByVal statusID As String = "", Optional ByVal openDate As Date = Nothing, Optional ByVal closeDate As Date = Nothing) As Collection
        Try
            Dim sqlf As clsSQLFormatter = msqlf
            Dim sql As String = "SELECT tblProjects.*, tblClients.CompanyName "
            sql &= "FROM tblClients INNER JOIN tblProjects ON tblClients.ClientID = tblProjects.CompanyID "
            sql &= "WHERE (((tblProjects.CompanyID)=" & sqlf.objFormat(clientId) & "))"

            If statusID <> "" Then
                sql &= " AND projectstatus = " & sqlf.objFormat(statusID)
            End If


            If openDate > "23-OCT-1983" Then
                sql &= " AND Opendate >=" & sqlf.dateMinShort(openDate) & " AND OpenDate <=" & sqlf.dateMaxShort(closeDate)
            End If

            Dim mcol As New Collection
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Dim mproject As New clsProject(dr)

                mproject.ClientName = clsSQLFormatter.sCheckNull(dr("CompanyName"))

                mcol.Add(mproject)
            Next
            Return mcol
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Jobs for the project's AccountId, oldest StartTime first, each carrying its reference text
    ''' as ItemName and the employee's full name. The INNER joins leave out any job with no matching
    ''' employee or reference row.
    ''' </summary>
    Public Function FindJobProjects(ByVal project As clsProject) As Collection
        Try
            Dim sqlf As clsSQLFormatter = msqlf

            Dim sql As String = "SELECT tblJobs.*, tblEmployees.FirstName, tblEmployees.LastName, tblReference.Ref, tblJobs.AccountID as 'AccountID'"
            sql &= " FROM tblReference INNER JOIN (tblEmployees INNER JOIN tblJobs ON tblEmployees.EmployeeID = tblJobs.EmployeeId) ON tblReference.RefId = tblJobs.JobRef"
            sql &= " WHERE (((tblJobs.AccountID)=" & sqlf.objFormat(project.AccountId) & ")) order by tblJobs.StartTime ASC"


            Dim mcol As New Collection
            For Each dr As DataRow In mDb.Datalayer.fillDataTable(sql).Rows
                Dim mJob As New clsJob(dr)
                With mJob
                    .ItemName = clsSQLFormatter.sCheckNull(dr("ref"))
                    Dim ahold As String = clsSQLFormatter.sCheckNull(dr("Firstname")) & " " & clsSQLFormatter.sCheckNull(dr("lastname"))
                    .EmployeeName = ahold
                End With
                mcol.Add(mJob)
            Next
            Return mcol


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
