Imports TimeSheetMagic

''' <summary>
''' The remaining jobs through the classes their screens call.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts on its own fresh copy of the
    ''' shipped database.
    ''' </summary>
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub SetupWizardKeyActivatesTheFreeEditionAndAWrongKeyIsRefused()
        ' The wizard shows the key in four boxes and joins them without hyphens.
        Dim key As String = New clsKeyBuilder().buildFreeEditionKey().Replace("-", "")
        ' The free-edition key passes ValidateKeyCode but is not a pro key, while a malformed key
        ' is refused by ValidateKeyCode and makes isProEdition throw rather than return False.
        Dim check As New clsKeyCode
        Assert.True(check.ValidateKeyCode(key, True))
        Assert.False(App.isProEdition(key))
        Assert.False(check.ValidateKeyCode("ABCDEFGHIJKLMNOP", False))
        Assert.Throws(Of Exception)(Function() App.isProEdition("ABCDEFGHIJKLMNOP"))
    End Sub

    <Fact>
    Public Sub TrialEndsThirtyDaysAfterSetup()
        ' The flag is cleared first so that a finished trial left by another test cannot satisfy
        ' the assertions below.
        App.DataLink.TrialTimeFinised = False
        App.DataLink.setupdate = Now.AddDays(-29)
        Assert.False(New clsFreeEdition().TrialFinished())
        ' At 31 days the trial has finished, and the settings read back from disk also report it,
        ' so TrialFinished saves the flag.
        App.DataLink.setupdate = Now.AddDays(-31)
        Assert.True(New clsFreeEdition().TrialFinished())
        Assert.True(New clsLoadSettings().TrialTimeFinised)
        ' The flag is cleared and saved again so the machine's setupfile.xml is not left with a
        ' finished trial.
        App.DataLink.TrialTimeFinised = False
        App.DataLink.SaveME()
    End Sub

    <Fact>
    Public Sub JobCategoriesCallOutStaysAndAUsedOneTurnsInactive()
        Dim update As New clsUpdateData
        Dim data As New clsGetData
        ' Removing reference "1" is refused with an exception.
        Assert.Throws(Of Exception)(Sub() update.tryandremoveReference(data.GetReference("1")))
        update.Add_A_New_Reference(New clsReference With {.Ref = "Survey"})
        ' The reference is found by name because the database assigns its RefId.
        Dim survey As clsReference = data.GetReferences().Cast(Of clsReference).Single(Function(r) r.Ref = "Survey")
        ' The reference is unused, so it is deleted outright and GetReference then returns
        ' Nothing.
        update.tryandremoveReference(survey)
        Assert.Null(data.GetReference(survey.RefId))

        ' AddJob always sets jobref "2", so this job puts reference "2" in use.
        AddJob(AddProject(AddClient("Acme"), "Roof"), AddEmployee("Ann", 40D), #1/5/2026 9:00:00 AM#, 1, 40D)
        ' A reference that is in use is kept but marked inactive, and Active holds the string
        ' "False".
        update.tryandremoveReference(data.GetReference("2"))
        Assert.Equal("False", data.GetReference("2").Active)
        ' GetReferences(True) returns only active references: Survey is gone and "2" is inactive,
        ' which leaves CallOut.
        Assert.Equal({"CallOut"}, data.GetReferences(True).Cast(Of clsReference).Select(Function(r) r.Ref))
    End Sub

    <Fact>
    Public Sub StatusesAreNumberedAndAUsedOneStays()
        Dim update As New clsUpdateData
        Dim status As New clsStatus("Quoted")
        update.addStatus(status)
        ' The new status is numbered "4", which follows the three statuses in the shipped
        ' database; the count of 3 below confirms them.
        Assert.Equal("4", status.statusID)
        Dim project As clsProject = AddProject(AddClient("Acme"), "Roof")
        project.status = status.statusID
        update.UpdateProject(project)
        ' A status that a project uses cannot be removed.
        Assert.Throws(Of Exception)(Sub() update.removeStatus(status))
        project.status = "1"
        update.UpdateProject(project)
        update.removeStatus(status)
        Assert.Equal(3, New clsGetData().Status().Count)
    End Sub

    <Fact>
    Public Sub ExistingProjectsMoveToAnotherClientAndWarnOfOldOpenOnes()
        Dim acme As clsClients = AddClient("Acme")
        Dim globex As clsClients = AddClient("Globex")
        Dim project As clsProject = AddProject(acme, "Roof", #1/2/2026#)
        Dim data As New clsGetData
        ' The project opened on Jan 2, which is before Feb 1 but not before Jan 1.
        Assert.True(data.ProjectsOutSideOfDate(#2/1/2026#))
        Assert.False(data.ProjectsOutSideOfDate(#1/1/2026#))
        ' An opening date equal to the range's end date is counted, and a range that starts after
        ' it finds nothing.
        Assert.Equal(1, data.getAllProjects("1", #1/1/2026#, #1/2/2026#).Count)
        Assert.Equal(0, data.getAllProjects("1", #1/3/2026#, #1/9/2026#).Count)

        ' Moving the project leaves Acme with no projects, and the project's first entry under
        ' Globex carries the new client name.
        Call New clsUpdateData().ChangeProjectToDifferentCustomer(project, globex)
        Assert.Equal(0, data.findProject(acme.ClientID).Count)
        Assert.Equal("Globex", data.findProject(globex.ClientID)(1).ClientName)
    End Sub

    <Fact>
    Public Sub ExportsWriteTheChosenClientAndJobFields()
        ' The comma in "Acme, Inc" comes out as a period, so the name stays one CSV field.
        AddJob(AddProject(AddClient("Acme, Inc"), "Roof"), AddEmployee("Ann", 40D), #1/5/2026 9:00:00 AM#, 1, 40D)
        Dim data As New clsGetData
        Dim fields As New Collection
        fields.Add("CompanyName")
        fields.Add("Address")
        fields.Add("City")
        ' The address's lone LF (Mono's TextBox) becomes a space, so the record stays on one line.
        Assert.Equal("CompanyName, Address, City" & vbCrLf & "Acme. Inc, 1 Main St Level 2, Town" & vbCrLf, data.ExportData_CSV(fields, "tblClients"))

        ' Only three of the job fields that JobItems offers are exported, in JobItems' order.
        Dim jobFields As New Collection
        For Each item As String In data.JobItems
            If item = "FirstName" Or item = "Description" Or item = "Rate" Then jobFields.Add(item)
        Next
        ' An empty table name is passed along with a FROM and WHERE clause for January, which
        ' covers the Jan 5 job; Rate 40 is written as "40".
        Dim csv As String = data.ExportData_CSV(jobFields, "", data.JobDataSQLFromClause & data.JobDataSQLWhereClause(#1/1/2026#, #1/31/2026#, "", ""))
        Assert.Equal("FirstName, Description, Rate" & vbCrLf & "Ann, Work, 40" & vbCrLf, csv)
    End Sub
End Class
