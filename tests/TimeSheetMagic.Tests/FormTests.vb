Imports TimeSheetMagic

''' <summary>
''' The forms that were missing, driven as a user drives them.
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' Fills in the client, employee, job, employee-work and expense forms the way a user would and
    ''' clicks their buttons, then reads back from clsGetData what was saved. Each form is shown
    ''' before PerformClick, which raises Click only when the button can take focus. The employee
    ''' form stays open while its input is rejected. The job test swaps the thread culture and
    ''' restores it in Finally, so later tests keep the original culture.
    ''' </summary>
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub ClientIsAddedThenEdited()
        ' Passing Nothing opens the form for a new client; passing a client opens that client for
        ' editing.
        Dim add As New frmClients(Nothing)
        add.txtCompanyName.Text = "Globex"
        add.txtCity.Text = "Springfield"
        add.Show()
        add.cmdApplyChanges.PerformClick()
        Dim client As clsClients = New clsGetData().Clients()(1)
        Assert.Equal("Springfield", client.City)

        Dim edit As New frmClients(client)
        Assert.Equal("Globex", edit.txtCompanyName.Text)
        edit.txtCity.Text = "Shelbyville"
        edit.chkActive.Checked = False
        edit.Show()
        edit.cmdApplyChanges.PerformClick()
        Dim saved As clsClients = New clsGetData().getClient(client.ClientID)
        Assert.Equal("Shelbyville", saved.City)
        Assert.Equal("False", saved.Active)
        ' Clients() lists only active clients, so the deactivated client no longer appears; Active
        ' is stored as the text "False".
        Assert.Equal(0, New clsGetData().Clients().Count)
    End Sub

    <Fact>
    Public Sub EmployeeFormStaysOpenUntilTheEmployeeIsSaved()
        Dim form As New frmEmployee(Nothing)
        form.txtFirstname.Text = "Ann"
        ' "forty" is not a number, so the first click saves nothing and the form is not disposed.
        form.txtBillingRate.Text = "forty"
        form.Show()
        Dismissing(Sub() form.cmdApplyChanges.PerformClick())
        Assert.False(form.IsDisposed)
        Assert.Equal(0, New clsGetData().Employees().Count)
        form.txtBillingRate.Text = "40"
        Dismissing(Sub() form.cmdApplyChanges.PerformClick())
        Assert.True(form.IsDisposed)
        Assert.Equal(40D, New clsGetData().Employees()(1).BillingRate)
    End Sub

    <Fact>
    Public Sub JobFormSavesAnAfternoonJobWhereTheCultureWritesNoAmOrPm()
        Dim project As clsProject = AddProject(AddClient("Acme"), "Roof")
        AddEmployee("Ann", 40D)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("tn-ZA")
        Try
            Dim form As New frmJob(project)
            form.Show()
            form.txtsTime.Text = "13:00"
            form.txtftime.Text = "15:30"
            form.cmdApplyChanges.PerformClick()
            Assert.True(form.ApplyClicked)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Dim job As clsJob = New clsGetData().FindJobProjects(project).Cast(Of clsJob).Single()
        Assert.Equal(New TimeSpan(13, 0, 0), job.startTime.TimeOfDay)
        Assert.Equal(New TimeSpan(15, 30, 0), job.FinishTime.TimeOfDay)
        ' From 13:00 to 15:30 is 2.5 hours at 40, a job value of 100.
        Assert.Equal(100D, project.getValueOfJobs)
    End Sub

    <Fact>
    Public Sub EmployeeWorkReportListsJobsIn24HourTime()
        ' The job starts at 13:00 today and lasts 2.5 hours, so the list must show a finish of
        ' 15:30.
        AddJob(AddProject(AddClient("Acme"), "Roof"), AddEmployee("Ann", 40D), Today.AddHours(13), 2.5, 40D)
        Dim form As New frmEmployeeWork
        form.Show()
        form.cmdGetData.PerformClick()
        With form.lstvwJobs.Items(0).SubItems
            Assert.Equal({"13:00:00", "15:30:00", "2.5"}, {.Item(7).Text, .Item(8).Text, .Item(9).Text})
        End With
        form.Close()
    End Sub

    <Fact>
    Public Sub ExpenseFormReturnsANewExpense()
        Dim form As New frmExpenses
        ' The list holds four expense codes; index 1 is Travel, whose ExpId is "2".
        Assert.Equal(4, form.lstExp.Items.Count)
        form.lstExp.SelectedIndex = 1
        form.txtExpDescription.Text = "Bus"
        form.txtAmount.Text = "7.25"
        form.Show()
        form.cmdOk.PerformClick()
        With form.RetunExpJob
            Assert.Equal("2", .ExpId)
            Assert.Equal("Travel", .ExpenseCode)
            Assert.Equal("Bus", .Descripion)
            Assert.Equal(7.25D, .Amount)
            ' The returned expense belongs to no job yet, so ExpJobId is empty.
            Assert.Equal("", .ExpJobId)
        End With
        ' A form whose OK button was never clicked returns Nothing.
        Assert.Null(New frmExpenses().RetunExpJob)
    End Sub
End Class
