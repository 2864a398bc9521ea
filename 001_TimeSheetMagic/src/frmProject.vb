' Shows one project's jobs and expenses in a form, and lets the user add, open, delete and
' customise jobs, print the project, and open the client's website. The constructor loads the
' client and own company, fills the header labels and notes, then calls getJobs. getJobs rebuilds
' both list views and both collections from the data layer, and fills the totals and tax labels.
' It also copies those totals into printInfo. Every dialog that reports a change calls getJobs
' again. Closing the form writes the notes back through clsUpdateData.
Imports System.IO

Friend Class frmProject
    ''' <summary>
    ''' The project being shown; it supplies the company, account and notes, and is saved again on
    ''' close and after printing.
    ''' </summary>
    Private mProject As clsProject
    Private mData As New clsGetData
    ''' <summary>
    ''' Holds the jobs from the last getJobs run, with rounded totals and hours, and is the source
    ''' cmdCustomize copies from.
    ''' </summary>
    Private mJobCollection As Collection
    Private mExpCollection As Collection
    Private mMyCompany As clsMyCompany
    Private mCompany As clsClients
    ''' <summary>
    ''' Summary values for the printed report, built in the constructor and filled in by getJobs on
    ''' every reload.
    ''' </summary>
    Private printInfo As clsTimeSheetObjects
    Private mCalc As clsCalculations
    Private WithEvents frmPrintPreview As frmTimesheetReport
    
    Public Sub New(ByVal project As clsProject)
        
        MyBase.New()
        InitializeComponent()
        mProject = project
        ' Must run before the next line, because lblCompany reads mCompany, which this call sets.
        Me.getClientsCompany()
        Me.lblCompany.Text = "Company Name: " & mCompany.Companyname
        Me.lblProjectName.Text = "Project Name: " & project.ProjectName
        Me.lblReferenceNumber.Text = "Project Reference Number: " & mData.GetProjectReference(project.AccountId)
        chkPrintCompanyLogo.Checked = My.Application.DataLink.ReportSettings_PrintLogo
        chkProjectComment.Checked = My.Application.DataLink.ReportSettings_PrintComment
        ' An empty project note falls back to the report comment from the application settings, so
        ' a new project still prints a comment.
        If project.ProjectNotes = "" Then
            'User has not filled out project Notes so default to company options settings
            txtNotes.Text = My.Application.DataLink.ReportSettings_Comment
        Else
            txtNotes.Text = project.ProjectNotes
        End If
        Me.mMyCompany = mData.getMYCompany
        ' printInfo has to exist before getJobs, because getJobs writes the totals and tax into
        ' it.
        Me.printInfo = New clsTimeSheetObjects(Me.mCompany, Me.mMyCompany)
        getJobs()
    End Sub

    Private Sub getClientsCompany()

        mCompany = mData.getClient(mProject.CompanyId)

    End Sub
    Private Sub addproductsToListView(ByVal item As clsJob)
        Try
           
            Dim li As ListViewItem = Me.returnListItem(item)
            lstvwJobs.Items.Add(li)
        Catch ex As Exception
            ' An error building or adding a row is shown to the user, and the loop in getJobs
            ' moves on to the next job.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub addItemTolistJobExp(ByVal item As clsExpJob)
        Try
            Dim li As ListViewItem = Me.returnListItemExpJob(item)
            lstViewJobCosts.Items.Add(li)
        Catch ex As Exception
            ' Unlike the job row helper, this one passes the error up, so a failed expense row
            ' ends the whole getJobs run.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds everything from the data layer on each call, so callers never patch single rows.
    ''' Both list views and both collections are cleared before refilling, so nothing is listed
    ''' twice.
    ''' </summary>
    Private Sub getJobs()
        Dim tJobs As Collection
        Try
            Cursor.Current = Cursors.WaitCursor
            tJobs = mData.FindJobProjects(mProject)
            mCalc = New clsCalculations(tJobs)
            lstvwJobs.Items.Clear()
            lstViewJobCosts.Items.Clear()
            mExpCollection = New Collection
            With mData
                mJobCollection = New Collection
                Dim item As clsJob

                For Each item In tJobs
                    With item
                        ' Hours are worked out twice, once inside the total and once for
                        ' numberofhours. The total therefore uses unrounded hours, and both
                        ' results are then rounded to 2 places with banker's rounding, so 2.345
                        ' becomes 2.34.
                        .Total = mCalc.Total(mCalc.calcHours(item.startTime, item.FinishTime), item.Rate)
                        .Total = Decimal.Round(.Total, 2)
                        .numberofhours = mCalc.calcHours(item.startTime, item.FinishTime)
                        .numberofhours = Decimal.Round(.numberofhours, 2)

                    End With

                    mJobCollection.Add(item)
                    addproductsToListView(item)

                    ' Expenses are fetched per job and added in job order, so each expense row's
                    ' JobID matches a row in lstvwJobs. The highlight in
                    ' lstvwJobs_SelectedIndexChanged relies on that match.
                    For Each c As clsExpJob In mData.getExpenseJobs(item.jobid)
                        Me.addItemTolistJobExp(c)
                        mExpCollection.Add(c)
                    Next

                Next

            End With

            With printInfo
                Dim totalItemCharges, totalExpenses As Decimal
                ' Formatting as currency and converting back with CDec rounds each total to the
                ' regional currency digits. This relies on CDec reading the formatted text in the
                ' current culture.
                totalItemCharges = CDec(FormatCurrency(mCalc.totalJobCharges))
                ' The expense total comes from an account-wide sum on the project's AccountId, not
                ' from adding up mExpCollection.
                totalExpenses = CDec(FormatCurrency(mCalc.AddUpJobExpenses(mProject.AccountId)))
                Me.lblGrossCharge.Text = FormatCurrency(totalItemCharges)
                .jobtotal = totalItemCharges
                Dim hours As Decimal
                hours = mCalc.TotalJobHours
                .TotalHours = hours
                lblTotalHours.Text = Decimal.Round(hours, 2)
                Me.lblJobExpenses.Text = FormatCurrency(totalExpenses)
                .JobExpenses = totalExpenses

                
                'find out tax inc totals
                If mCalc.Tax.TaxEnabled Then
                    Dim taxIncTotal As Decimal = mCalc.TotalincGst
                    Me.lblTaxValue.Text = FormatCurrency(mCalc.GST)
                    Me.lblTotalPlusTaxName.Text = "Total inc " & mCalc.TaxName
                    Me.lblTotal.Text = "Subtotal ex " & mCalc.TaxName
                    Me.lblTax.Text = mCalc.TaxName
                    Me.lblTotalplusTax.Text = FormatCurrency(taxIncTotal)
                    .Total = CDec(FormatCurrency(taxIncTotal))
                    Me.lblHourExp.Text = FormatCurrency(mCalc.totalCharges)
                Else
                    Me.lblTaxValue.Text = ""
                    Me.lblTotal.Text = ""
                    Me.lblHourExp.Text = ""
                    Me.lblTax.Visible = False
                    Me.lblTotalPlusTaxName.Text = "Total"
                    Me.lblTotalplusTax.Text = FormatCurrency(mCalc.totalCharges)
                    .Total = mCalc.totalCharges
                End If

                .Tax = mCalc.Tax

                'update tax summary for printing report
                With mCalc.Tax
                    ' Two lines, tax name then "Total ex" name, matching the two values in
                    ' TaxValueInformation below, so the printed summary lines up row for row.
                    .TaxNameInformation = mCalc.TaxName & vbNewLine & "Total ex " & mCalc.TaxName
                    Dim rs As New clsRegionalSettings
                    .TaxValueInformation = rs.format_Currency(mCalc.GST) & vbNewLine & rs.format_Currency(mCalc.totalCharges)
                End With
            End With

        Catch ex As Exception
            ' The cursor is reset before rethrowing, because the reset at the end of the method is
            ' skipped on this path. Only the message is kept in the new exception.
            Cursor.Current = Cursors.Default
            Throw New Exception(ex.Message)
        End Try

        Cursor.Current = Cursors.Default
    End Sub
    Private Function returnListItemExpJob(ByVal item As clsExpJob) As ListViewItem
        ' The first column holds JobID, and Tag holds the clsExpJob itself, which SelLstItemJobExp
        ' and the highlight loop read back.
        Dim listItem As New ListViewItem(item.JobID)
        listItem.Tag = item
        With listItem.SubItems
            .Add(item.Descripion)
            .Add(FormatCurrency(item.Amount))
        End With
        listItem.ForeColor = Color.Black
        Return listItem
    End Function

    ''' <summary>
    ''' Returns the job stored in the Tag of the first selected row. With no selection, or a first
    ''' row not marked Selected, it returns Nothing, so callers must check for Nothing.
    ''' </summary>
    Private Function SelLstItemJob() As clsJob

        If (lstvwJobs.SelectedItems.Count > 0) Then
            If lstvwJobs.SelectedItems.Item(0).Selected = True Then
                Dim li As ListViewItem = lstvwJobs.SelectedItems.Item(0)
                Return CType(li.Tag, clsJob)
            End If
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' The same as SelLstItemJob for the expense list, returning the clsExpJob in the Tag, or
    ''' Nothing.
    ''' </summary>
    Private Function SelLstItemJobExp() As clsExpJob

        If (lstViewJobCosts.SelectedItems.Count > 0) Then
            If lstViewJobCosts.SelectedItems.Item(0).Selected = True Then
                Dim li As ListViewItem = lstViewJobCosts.SelectedItems.Item(0)
                Return CType(li.Tag, clsExpJob)
            End If
        Else
            Return Nothing
        End If

    End Function



    ''' <summary>
    ''' The sub-items are added in the same order as the columns in setupListView. Adding, removing
    ''' or reordering one without the other shifts every later column.
    ''' </summary>
    Private Function returnListItem(ByVal item As clsJob) As ListViewItem
        Dim listItem As New ListViewItem(item.jobid)

        listItem.Tag = item
        With listItem.SubItems
            ' Each row looks up the reference and the employee through the data layer, so a large
            ' project makes two lookups per job.
            .Add(mData.GetReference(item.jobref).Ref)
            .Add(item.jobDateFormat)
            .Add(mData.Return_Employee(item.EmployeeID).ToString) 'returns employee
            .Add(item.Description)
            .Add(item.startTime_Formatted)
            .Add(item.FinishTime_Formatted)
            .Add(Decimal.Round(item.numberofhours, 2))
            .Add(FormatCurrency(item.Rate))
            .Add(FormatCurrency(item.Total))
        End With
        listItem.ForeColor = Color.Black
        Return listItem
    End Function

    ''' <summary>
    ''' Called from Load, after the constructor has already added rows. The columns only make the
    ''' existing sub-items visible in Details view.
    ''' </summary>
    Private Sub setupListView()
        Dim lv As ListView = lstvwJobs
        With lv
            .View = View.Details
            .Columns.Add("Job ID", 65, HorizontalAlignment.Center)
            .Columns.Add("Job Category", 100, HorizontalAlignment.Center)
            .Columns.Add("Job Date", 100, HorizontalAlignment.Center)
            .Columns.Add("Employee", 100, HorizontalAlignment.Center)
            .Columns.Add("Description", 200, HorizontalAlignment.Center)
            .Columns.Add("StartTime", 100, HorizontalAlignment.Center)
            .Columns.Add("FinishTime", 100, HorizontalAlignment.Center)
            .Columns.Add("Number of Hours", 80, HorizontalAlignment.Center)
            .Columns.Add("Rate", 80, HorizontalAlignment.Center)
            .Columns.Add("Total", 100, HorizontalAlignment.Center)

        End With
        lv = Nothing

    End Sub
    Private Sub setupListViewJobCosts()
        Dim lv As ListView = lstViewJobCosts
        With lv
            .View = View.Details
            .Columns.Add("Job ID", 65, HorizontalAlignment.Center)
            .Columns.Add("Description", 200, HorizontalAlignment.Center)
            .Columns.Add("Amount", 200, HorizontalAlignment.Center)
        End With
        lv = Nothing
    End Sub
    
    Private Sub frmProject_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            With mProject
                .ProjectNotes = txtNotes.Text
            End With
            ' This local mData hides the clsGetData field of the same name within this handler.
            Dim mData As New clsUpdateData
            With mData
                .UpdateProject(mProject)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmProject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            setupListView()
            setupListViewJobCosts()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddJob.Click
        Try
            ' Passing Nothing as the job opens frmJob for a new job. The lists reload only if the
            ' user applied changes.
            Dim frm As New frmJob(mProject, Nothing)
            frm.ShowDialog()
            If frm.ApplyClicked Then
                getJobs()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub lstvwJobs_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvwJobs.DoubleClick
        openJob()
    End Sub

    Private Sub openJob()
        Try
            Dim oItem As clsJob
            oItem = SelLstItemJob()

            If oItem Is Nothing Then
                Exit Sub
            End If

            Dim frm As New frmJob(mProject, oItem)
            frm.ShowDialog()
            If frm.ApplyClicked Then
                getJobs()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub lstvwJobs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstvwJobs.SelectedIndexChanged
        Try
            Dim jobItem As clsJob
            jobItem = SelLstItemJob()
            Dim lvi As ListViewItem
            Dim expjob As clsExpJob
            'make sure backcolor's correct
            For Each lvi In lstViewJobCosts.Items
                lvi.BackColor = Color.WhiteSmoke
            Next
            If jobItem Is Nothing Then Exit Sub
            For Each lvi In lstViewJobCosts.Items
                expjob = CType(lvi.Tag, clsExpJob)
                ' Matches on job id, so every expense row belonging to the selected job turns
                ' coral.
                If jobItem.jobid = expjob.JobID Then
                    lvi.BackColor = Color.Coral
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DeleteThisJobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteThisJobToolStripMenuItem.Click
        Try
            Dim oClient As clsJob
            oClient = SelLstItemJob()

            If oClient Is Nothing Then
                Exit Sub
            End If
            Dim msgboxResult As MsgBoxResult
            ' Only OK deletes. Cancel or closing the box leaves the job alone.
            msgboxResult = MsgBox("Are your sure your would like to delete this job?", MsgBoxStyle.OkCancel, "Delete Job")
            If msgboxResult = MsgBoxResult.Ok Then
                Dim mUpdate As New clsUpdateData
                With mUpdate
                    .RemoveJob(oClient)
                    getJobs()
                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintPreview.Click
        Try

            ' The notes are copied into the project before printing, so the report shows the
            ' current text even though it is not saved until the form closes.
            mProject.ProjectNotes = txtNotes.Text
            Dim mReport As New clsPrintProject(mProject)
            mReport.PrintPreview(chkPrintCompanyLogo.Checked, chkProjectComment.Checked)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub lstViewJobCosts_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstViewJobCosts.DoubleClick
        Try
            jobLoad()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub jobLoad()
        ' Opens the job that owns the selected expense, fetched again from the data layer rather
        ' than taken from lstvwJobs.
        Dim tJob As clsJob = mData.getJob(SelLstItemJobExp.JobID)
        If tJob Is Nothing Then Exit Sub
        Dim frm As New frmJob(mProject, tJob)
        frm.ShowDialog()
        If frm.ApplyClicked Then
            getJobs()
        End If
    End Sub

    Private Function returnPrintImagePath(ByVal showClearLogo As Boolean) As String

        Dim ImagePath As String
        ' The clear logo is built from the application path plus a file name. Otherwise the full
        ' logo path is used. Either way, backslashes become forward slashes.
        If showClearLogo = True Then
            ImagePath = My.Application.DataLink.AppPath & "/" & My.Application.DataLink.ClearLogo
        Else
            ImagePath = My.Application.DataLink.fullLogoPath
        End If

        'replace any "\" characters with "/"
        ImagePath = ImagePath.Replace("\", "/")

        Return ImagePath
    End Function

    Private Sub ViewThisJobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewThisJobToolStripMenuItem.Click
        openJob()
    End Sub
    ''' <summary>
    ''' The printed flag is stored as the string "True". The IE event is raised whether or not the
    ''' report was actually sent.
    ''' </summary>
    Private Sub frmPrintPreview_SentToPrinter(ByVal sent As Boolean) Handles frmPrintPreview.SentToPrinter
        
        Try
            With frmPrintPreview
                'when project is printed change PrintedorSent property of project
                If sent = True Then
                    mProject.PrintedorSent = "True"
                    Dim mData As New clsUpdateData
                    mData.UpdateProject(mProject)
                End If
            End With
            My.Application.User_IE.raiseIEevent("senttoprinter")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub lblCompany_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblCompany.LinkClicked
        Try
            ' A right-click on the link does nothing. Only other buttons try to open the website.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Exit Sub
            End If
            If mCompany.WebSite = "" Then
                ' An empty website is reported through the catch below as an information message
                ' rather than an error.
                Throw New Exception("Sorry this client doesn't have a website")
            Else
                launchLink(mCompany.WebSite)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)
        End Try

    End Sub
    Private Sub launchLink(ByVal link As String)
        Try
            ' Hands the address to the shell, which opens it with the default handler for that
            ' link type.
            System.Diagnostics.Process.Start(link)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub EditCompanyInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCompanyInformationToolStripMenuItem.Click
        Try
            Dim frm As New frmClients(mCompany)
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCustomize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomize.Click
        Try
            'create new collection of jobs
            Dim tJobs As New Collection
            Dim item As clsJob
            ' The customise form gets a new collection built from mJobCollection, and any changes
            ' are picked up by reloading from the data layer.
            For Each item In mJobCollection
                Dim nJob As clsJob = item.Clone  'clones the object by copying it not by reference
                tJobs.Add(nJob)
            Next

            Dim frmCustomizeJob As New frmCustomize(tJobs)
            frmCustomizeJob.ShowDialog()
            If frmCustomizeJob.HasChanges Then
                'reload jobs
                getJobs()
            End If
            

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Makes a copy by serialising obj into a memory stream with BinaryFormatter and reading it
    ''' back. obj and everything it references must be serialisable, or Serialize throws.
    ''' </summary>
    Public Function CloneObject(ByVal obj As Object) As Object
        'Open a new stream and attach a BinaryFormatter to it
        'We will serialize the object to memory
        Dim ms As New System.IO.MemoryStream(1000)
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        'We are going to serialize obj
        bf.Serialize(ms, obj)

        'Seek to the beginning of the stream
        ms.Seek(0, IO.SeekOrigin.Begin)

        'Deserialize back into a new object
        Dim obj2 As Object = bf.Deserialize(ms)

        'Close the streams
        ms.Close()

        'Return the cloned object
        Return obj2

    End Function
End Class
