Imports TimeSheetMagic

''' <summary>
''' The data layer through the program's own classes, on the Jet stand-in over SQLite.
''' </summary>
Public Class DataLayerTests
    ''' <summary>
    ''' Drives the data layer through clsGetData, clsUpdateData, clsDatalink and
    ''' clsVersionCompatibility on a fresh database that each test builds up itself. The tests
    ''' cover: quoted names; inactive rows; per-client project numbers; joins with repeated column
    ''' names; NULL columns; cascading deletes; date and substring filters; saved settings; schema
    ''' upgrades of an older database; and errors, which are returned rather than thrown.
    ''' </summary>
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub ClientEmployeeProjectAndJobRoundTrip()
        ' The apostrophe in the name has to survive the generated SQL, which the read-back below
        ' confirms.
        Dim client As clsClients = AddClient("O'Brien Ltd")
        Dim employee As clsEmployees = AddEmployee("Ann", 40D)
        ' This employee is inactive, so Employees() leaves it out and only Ann is listed.
        AddEmployee("Gone", 10D, False)
        Dim project As clsProject = AddProject(client, "Roof")
        Dim second As clsProject = AddProject(client, "Gutter")
        AddJob(project, employee, #1/5/2026 9:00:00 AM#, 1.5, 40D, 12.5D)
        Dim data As New clsGetData

        Assert.Equal("O'Brien Ltd", data.getClient(client.ClientID).Companyname)
        Assert.Equal({"Ann"}, data.Employees().Cast(Of clsEmployees).Select(Function(e) e.firstname))
        ' Project references are counted per client, so the client's second project gets 2.
        Assert.Equal(1, data.GetProjectReference(project.AccountId))
        Assert.Equal(2, data.GetProjectReference(second.AccountId))
        Dim job As clsJob = data.FindJobProjects(project).Cast(Of clsJob).Single()
        Assert.Equal(project.AccountId, job.accountid)
        Assert.Equal("Ann Smith", job.EmployeeName)
        ' The finish time is the start plus the job's hours: 9:00 + 1.5 h = 10:30.
        Assert.Equal(#1/5/2026 10:30:00 AM#, job.FinishTime)
        ' Jet names the second JobID of this join tblExpJob.JobID, and clsExpJob reads it so.
        Dim expense As clsExpJob = data.getExpenseJobs(job.jobid).Cast(Of clsExpJob).Single()
        Assert.Equal(job.jobid.ToString, expense.JobID)
        Assert.Equal(12.5D, expense.Amount)
        Assert.Equal("Materials", expense.ExpenseCode)
        ' The project's job value is 1.5 × 40 = 60; the 12.5 expense is not part of it.
        Assert.Equal(60D, project.getValueOfJobs)
        ' A generator writes the same insert however often it is asked.
        Dim generator As New DataAware.SqlGenerator(employee)
        Assert.Equal(generator.AsInsertSQL(employee), generator.AsInsertSQL(employee))
    End Sub

    <Fact>
    Public Sub RowsWithEmptyColumnsStillLoad()
        Dim project As clsProject = AddProject(AddClient("Acme"), "Roof")
        AddJob(project, AddEmployee("Ann", 40D), #1/5/2026 9:00:00 AM#, 1, 40D, 12.5D)
        Run("UPDATE tblEmployees SET Active = NULL, BillingRate = NULL")
        Run("UPDATE tblProjects SET ClosedDate = NULL")
        Run("UPDATE tblJobs SET Rate = NULL")
        Run("UPDATE tblExpJob SET Description = NULL")
        Dim data As New clsGetData
        ' Employees(True) still returns the employee whose Active is NULL, and a NULL billing rate
        ' reads as 0.
        Assert.Equal(0D, data.Employees(True)(1).BillingRate)
        Assert.Equal("Roof", data.getAllProjects("1")(1).ProjectName)
        Dim job As clsJob = data.FindJobProjects(project).Cast(Of clsJob).Single()
        Assert.Equal(0D, job.Rate)
        ' A NULL description reads as an empty string.
        Assert.Equal("", data.getExpenseJobs(job.jobid)(1).Descripion)
    End Sub

    <Fact>
    Public Sub DeletingAJobOrAProjectDeletesWhatBelongsToIt()
        Dim project As clsProject = AddProject(AddClient("Acme"), "Roof")
        Dim ann As clsEmployees = AddEmployee("Ann", 40D)
        Dim update As New clsUpdateData
        update.RemoveJob(AddJob(project, ann, #1/5/2026 9:00:00 AM#, 1, 40D, 12.5D))
        ' The next job takes the deleted job's number, and none of its expenses.
        Assert.Equal(0, New clsGetData().getExpenseJobs(AddJob(project, ann, #1/6/2026 9:00:00 AM#, 1, 40D).jobid).Count)

        AddJob(project, ann, #1/7/2026 9:00:00 AM#, 1, 40D, 5D)
        ' Removing the project removes its jobs and, with them, every one of their expenses,
        ' leaving both tables empty.
        update.RemoveProject(project)
        Assert.Equal(0, App.DataLink.Datalayer.fillDataTable("SELECT * FROM tblJobs").Rows.Count)
        Assert.Equal(0, App.DataLink.Datalayer.fillDataTable("SELECT * FROM tblExpJob").Rows.Count)
    End Sub

    <Fact>
    Public Sub JobQueriesFilterByDateAndSubstring()
        Dim client As clsClients = AddClient("Acme")
        Dim other As clsClients = AddClient("Other")
        Dim ann As clsEmployees = AddEmployee("Ann", 40D)
        Dim project As clsProject = AddProject(client, "Roof")
        AddJob(project, ann, #1/5/2026 9:00:00 AM#, 1, 40D)
        AddJob(project, ann, #2/5/2026 9:00:00 AM#, 1, 40D)
        AddJob(AddProject(other, "Shed"), ann, #1/6/2026 9:00:00 AM#, 1, 40D)
        Dim data As New clsGetData

        ' The whole of the last day counts; the client filter is a substring match.
        Assert.Equal(2, data.GetEmployeeJobs("", #1/1/2026#, #1/31/2026#, "", "").Count)
        Dim jobs As Collection = data.GetEmployeeJobs(ann.EmployeeId, #1/1/2026#, #1/5/2026#, client.ClientID, "")
        Assert.Equal("Roof", jobs(1).ProjectName)
        ' ReferenceName is the reference set up with the job.
        Assert.Equal("Labour", jobs(1).ReferenceName)
        Assert.Equal(2, data.GetJobData(#1/1/2026#, #1/31/2026#, "", "").Count)
        Assert.Equal(1, data.findProject(1).Count)
        Assert.Equal(2, data.getAllProjects("1").Count)
        Assert.Equal(1, data.findProject(client.ClientID, "1").Count)
    End Sub

    <Fact>
    Public Sub SettingsSurviveSaveAndNewRead()
        Dim link As clsDatalink = App.DataLink
        link.ReportSettings_Header = "Invoice"
        link.DontCheckForUpdate = True
        link.setupdate = #3/4/2026#
        Assert.True(link.SaveME())

        Dim read As New clsLoadSettings
        Assert.True(read.LoadXMlSuccess)
        Assert.Equal("Invoice", read.ReportSettings_Header)
        Assert.True(read.DontCheckForUpdate)
        Assert.Equal(#3/4/2026#, read.setupdate)
        Assert.Equal(link.DB_FullPath, read.DB_FullPath)
        ' DB_FullPath appends tsdb.dat to DB_Location as given, keeping its trailing backslash.
        read.DB_Location = "\\server\share\"
        Assert.Equal("\\server\share\tsdb.dat", read.DB_FullPath)
    End Sub

    <Fact>
    Public Sub VersionCheckUpgradesAnOlderDatabase()
        AddProject(AddClient("Acme"), "Roof")
        Run("DROP TABLE tblTax")
        Run("DROP TABLE tblFieldData")
        Run("ALTER TABLE tblProjects DROP COLUMN PrintedorSent")
        Assert.False(App.DataLink.Datalayer.CheckTableExists("tblTax"))

        ' The check recreates the two dropped tables and the dropped column.
        Call New clsVersionCompatibility().CheckBackwardsCompatibility()

        Assert.True(App.DataLink.Datalayer.CheckTableExists("tblTax"))
        Assert.True(App.DataLink.Datalayer.CheckTableExists("tblFieldData"))
        ' The project saved before the upgrade reads the restored column as "False".
        Assert.Equal("False", New clsGetData().getProjects()(1).PrintedorSent)
    End Sub

    <Fact>
    Public Sub FailedUpdateIsReportedAndAMissingDatabaseRefused()
        ' Status 1 already exists, so the insert breaks a constraint; updatedt returns the error
        ' text instead of throwing.
        Dim result As String = App.DataLink.Datalayer.updatedt("INSERT INTO tblStatus VALUES (1, 'Again')")
        Assert.Contains("constraint", result.ToLower)
        ' The failed insert leaves the existing row untouched.
        Assert.Equal("Open", New clsGetData().Status()(1).status)
        ' A query on a table that does not exist gives Nothing, not an empty table.
        Assert.Null(App.DataLink.Datalayer.fillDataTable("SELECT * FROM tblMissing"))
        ' A database that isn't there fails the start's connection test, as with Jet.
        App.DataLink.RefreshDatabase(IO.Path.Combine(IO.Path.GetTempPath(), "tsm-missing"))
        Assert.False(App.DataLink.Datalayer.testDbConnection)
        ' The failed connection test creates no file at the missing path.
        Assert.False(IO.File.Exists(App.DataLink.DB_FullPath))
    End Sub
End Class
