Imports TimeSheetMagic
Imports TimeSheetMagic.ApplicationConfigSettings

''' <summary>
''' Project totals (clsCalculations) and the Xero export with its kept settings.
''' </summary>
Public Class CalculationTests
    ''' <summary>
    ''' Checks project totals, tax handling and the Xero export against one client project whose two
    ''' jobs come to 120 in charges and 12.5 in expenses. The constructor builds that project and
    ''' the tests read it back through clsGetData. clsCalculations totals the jobs; its Tax setter
    ''' changes the grand total and writes the tax row. clsXeroData turns the project into CSV, and
    ''' clsLoadSaveExtendedSettings keeps the export settings between runs.
    ''' </summary>
    Private mProject As clsProject

    Public Sub New()
        Fresh()
        Dim client As clsClients = AddClient("Acme, Inc")
        Dim ann As clsEmployees = AddEmployee("Ann", 40D)
        mProject = AddProject(client, "Roof", #1/2/2026#)
        ' 1.5 hours at 40 is a charge of 60, and this job also carries an expense of 12.5.
        AddJob(mProject, ann, #1/5/2026 9:00:00 AM#, 1.5, 40D, 12.5D)
        ' 2 hours at 30 is another 60, with no expense.
        AddJob(mProject, ann, #1/6/2026 9:00:00 AM#, 2, 30D)
    End Sub

    <Fact>
    Public Sub ProjectTotalsWithTaxOffPercentageAndFixed()
        Dim calc As New clsCalculations(New clsGetData().FindJobProjects(mProject))
        Assert.Equal(120D, calc.totalJobCharges)
        Assert.Equal(3.5D, calc.TotalJobHours)
        ' Until AddUpJobExpenses is called, totalCharges holds the job charges only, so the next
        ' line both returns 12.5 and raises this total to 132.5.
        Assert.Equal(120D, calc.totalCharges)
        Assert.Equal(12.5D, calc.AddUpJobExpenses(mProject.AccountId))
        Assert.Equal(132.5D, calc.totalCharges)
        ' While the tax is not enabled, GST is 0 and the total with tax equals totalCharges.
        Assert.Equal(0D, calc.GST)
        Assert.Equal(132.5D, calc.TotalincGst)

        ' The tax is taken out, changed and then assigned back through the property before the
        ' totals are read again.
        Dim tax As clsTax = calc.Tax
        tax.TaxName = "GST"
        tax.TaxValue = 10D
        tax.TaxEnabled = True
        calc.Tax = tax
        Assert.Equal("GST", calc.TaxName)
        ' 10 percent of 132.5 is 13.25, and 132.5 + 13.25 = 145.75.
        Assert.Equal(13.25D, calc.GST)
        Assert.Equal(145.75D, calc.TotalincGst)

        tax = calc.Tax
        tax.TaxType = "Fixed"
        tax.TaxValue = 5D
        calc.Tax = tax
        ' A fixed tax of 5 is added as an amount, not as a rate: 132.5 + 5 = 137.5.
        Assert.Equal(137.5D, calc.TotalincGst)
        ' The tax was assigned twice, yet tblTax holds a single row.
        Assert.Equal(1, App.DataLink.Datalayer.fillDataTable("SELECT * FROM tblTax").Rows.Count)
        ' 60 over 3 hours gives 20; with 0 hours the rate is 0 and nothing is divided by zero.
        Assert.Equal(20D, calc.getAverageRate(60D, 3D))
        Assert.Equal(0D, calc.getAverageRate(60D, 0D))
    End Sub

    <Fact>
    Public Sub XeroExportHasAJobLineAndAnExpenseLine()
        Dim projects As New Collection
        projects.Add(New clsGetData().getAllProjects("1")(1))
        Dim csv As String = New clsXeroData("200", "GST/VAT on sales", True, "7 days from invoice").importSelectedProjects(projects)
        Dim lines() As String = csv.Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries)

        Assert.StartsWith("ContactName,EmailAddress", lines(0))
        ' The four lines are the header, the first job, its expense and the second job.
        Assert.Equal(4, lines.Length)
        ' The job line holds the job's own charge, not its expense; commas are dropped.
        Assert.StartsWith("Acme Inc,,1 Main St,Level 2,,,Town,", lines(1))
        ' 60.0 is the first job's 1.5 hours at 40; its 12.5 expense is given its own line.
        Assert.Contains(",2026-01-02 00:00:00 ,2026-01-09 00:00:00 ,,,,Work,1,60.0,200,OUTPUT,", lines(1))
        Assert.Contains(",Parts,1,12.5,200,OUTPUT,", lines(2))
        Assert.Contains(",Work,1,60,200,OUTPUT,", lines(3))

        ' An address of more lines than Xero's four keeps the later columns in place.
        Dim client As clsClients = New clsGetData().getClient(mProject.CompanyId)
        client.Address = "1 Main St" & vbCrLf & "Level 2" & vbCrLf & "Block B" & vbCrLf & "Wing C" & vbCrLf & "Door 4"
        Run(New DataAware.SqlGenerator(client).AsUpdateSQL(client))
        csv = New clsXeroData("200", "GST/VAT on sales", True, "7 days from invoice").importSelectedProjects(projects)
        ' The five address lines go into four columns: the first three keep their own column and
        ' the last two share one, joined by a space.
        Assert.StartsWith("Acme Inc,,1 Main St,Level 2,Block B,Wing C Door 4,Town,", csv.Split({vbNewLine}, StringSplitOptions.None)(1))

        ' A file that can't be written is reported, not taken as saved.
        Dim saveError As String = ""
        ' The folder does not exist, so the save returns False and puts a message in saveError.
        Assert.False(New frmXeroExport(projects).SaveTextToFile(csv, IO.Path.Combine(IO.Path.GetTempPath(), "tsm-missing", "export.csv"), saveError))
        Assert.NotEqual("", saveError)
    End Sub

    <Fact>
    Public Sub XeroSettingsSurviveSaveAndNewRead()
        Dim store As New clsLoadSaveExtendedSettings("Time Sheet Magic", "obsaTia")
        Dim settings As New clsXeroObject With {.TaxCode = "310", .TaxType = 4, .InvoicePaymentDue = 1, .UseProjectDate = True}
        store.SAVE_ME(settings, True)

        ' A fresh clsXeroObject is filled from the file that SAVE_ME wrote, so each value below
        ' comes from storage, not from memory.
        Dim read As clsXeroObject = store.READ_FILE(New clsXeroObject, True)
        Assert.Equal("310", read.TaxCode)
        Assert.Equal(4, read.TaxType)
        Assert.Equal(1, read.InvoicePaymentDue)
        Assert.True(read.UseProjectDate)
    End Sub
End Class
