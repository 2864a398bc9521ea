''' <summary>
''' Exports job data to a CSV file. The user narrows jobs by a date range, a client and a project,
''' and moves job items from lstTags to lstUserSelect to choose what is exported. Picking a client
''' refills the project combo. Any change of client, project or date reruns getJobs, which fills the
''' preview list and rebuilds the SQL text in mSql. The save handler sends the chosen items and that
''' stored SQL to the data layer, so the export uses whatever filters getJobs last saw. Both combos
''' start with a placeholder whose empty ID means "all".
''' </summary>
Public Class frmExportSales
    ''' <summary>
    ''' Shared source for job items, clients, projects, job rows and the CSV text.
    ''' </summary>
    Private mData As New clsGetData
    Private mProjectCollection As Collection
    ''' <summary>
    ''' Set only by getJobs and read only by the save handler. Load fills it indirectly, because
    ''' setting the from date and the company index both fire handlers that call getJobs.
    ''' </summary>
    Private mSql As String

    Private Sub frmExportSales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The from-date assignment below fires getJobs before any client exists, with empty
            ' IDs. addClients then selects the first client, which runs it again.
            fillListBOX(Me.lstTags)


            'default dates for the data pickers
            Me.dtpickerfrom.Value = Now.AddMonths(-1)

            'load all companies that we can bill for
            Me.addClients()
            Me.Banner.Width = Me.Width
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDeSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeSelectAll.Click
        'transfers all items back
        Try
            'put everything back into the LEFT side
            Me.lstTags.Items.Clear()
            ' Refilling from mData.JobItems, rather than moving rows one by one, restores every
            ' item in its source order.
            Me.fillListBOX(Me.lstTags)
            'remove everything from the right
            Me.lstUserSelect.Items.Clear()
            Me.listbox_Changed()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The save button is enabled only while the right list holds at least one item.
    ''' </summary>
    Private Sub listbox_Changed()
        'enable or disable the save button
        If Me.lstUserSelect.Items.Count = 0 Then
            Me.cmdSaveCSV.Enabled = False
        Else
            Me.cmdSaveCSV.Enabled = True
        End If
    End Sub
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Try
            'get the item from the LEFT box to the RIGHT box
            'selected item
            If Me.lstTags.SelectedIndex < 0 Then Exit Sub
            If Me.lstTags.SelectedItem Is Nothing Then Exit Sub
            Me.lstUserSelect.Items.Add(Me.lstTags.SelectedItem)
            ' The item is added before RemoveAt, while SelectedIndex still points at it. Items are
            ' appended, so the right list, and the collection exported from it, follows the order
            ' in which items were picked.
            Me.lstTags.Items.RemoveAt(Me.lstTags.SelectedIndex)
            Me.listbox_Changed()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDeSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeSelect.Click
        Try
            'goes from the RIGHT to the LEFT
            If Me.lstUserSelect.SelectedIndex < 0 Then Exit Sub
            If Me.lstUserSelect.SelectedItem Is Nothing Then Exit Sub
            ' The returned item goes to the end of the left list, not back to its first position.
            Me.lstTags.Items.Add(Me.lstUserSelect.SelectedItem)
            Me.lstUserSelect.Items.RemoveAt(Me.lstUserSelect.SelectedIndex)
            Me.listbox_Changed()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectAll.Click
        'transfers everything over
        Try
            'place everything onto the right
            Me.lstUserSelect.Items.Clear()
            Me.fillListBOX(Me.lstUserSelect)
            'remove everything from the left
            Me.lstTags.Items.Clear()
            Me.listbox_Changed()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Appends without clearing, so every caller clears the box first.
    ''' </summary>
    Private Sub fillListBOX(ByVal listbox As ListBox)

        Dim item As String


        For Each item In mData.JobItems
            listbox.Items.Add(item)
        Next
    End Sub

    Private Sub addClients()

        'adds the list of clients to the drop down box
        Try
            ' The empty ClientID marks this entry as all customers. getClientProject branches on
            ' it, and getJobs passes it on as the client filter.
            Dim first As New clsClients
            With first
                .ClientID = ""
                .Companyname = "All Customers"
            End With
            Me.cmbCompanies.Items.Add(first)

            Dim client As clsClients
            For Each client In mData.Clients(False)
                Me.cmbCompanies.Items.Add(client)
            Next

            ' Setting the index fires cmbCompanies_SelectedIndexChanged, which loads projects and
            ' jobs.
            If Me.cmbCompanies.Items.Count > 0 Then Me.cmbCompanies.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Used for the all-customers entry: the placeholder first, then every project from
    ''' mData.getProjects.
    ''' </summary>
    Private Sub getAll()
        Me.cmbProjects.Items.Clear()
        Me.getAllProjects()

        Dim proj As clsProject
        For Each proj In mData.getProjects
            Me.cmbProjects.Items.Add(proj)
        Next
    End Sub

    Private Sub dtpickerfrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpickerfrom.ValueChanged
        Me.getJobs()
    End Sub

    Private Sub dtpickerto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpickerto.ValueChanged
        Me.getJobs()
    End Sub

    Private Sub getJobs()


        'gets the current NAME of  the selected project
        Dim client As clsClients = Me.cmbCompanies.SelectedItem
        Dim project As clsProject = Me.cmbProjects.SelectedItem

        ' With no selection, empty IDs go to both the SQL builder and GetJobData.
        Dim id1 As String = ""
        Dim id2 As String = ""
        If Not client Is Nothing Then id1 = client.ClientID
        If Not project Is Nothing Then id2 = project.AccountId

        ' mSql is rebuilt from the same dates and IDs that GetJobData gets below, so the preview
        ' and the later export match.
        Me.lstJobs.Items.Clear()


        'I want to create the SQL for the CSV export real quick 
        Me.mSql = Me.mData.JobDataSQLFromClause & vbNewLine & Me.mData.JobDataSQLWhereClause(Me.dtpickerfrom.Value, Me.dtpickerto.Value, id1, id2)

        Dim job As clsJob

        For Each job In mData.GetJobData(Me.dtpickerfrom.Value, Me.dtpickerto.Value, id1, id2)
            ' Every description is cut to 50 characters and "..." is always appended. A
            ' 20-character description shows all 20 characters followed by "...".
            Me.lstJobs.Items.Add(Strings.Left(job.Description, 50) & "...")
        Next

    End Sub
    Private Sub getAllProjects()

        Dim all As New clsProject
        With all
            .AccountId = ""
            .ProjectName = "All Projects"
        End With
        Me.cmbProjects.Items.Add(all)

    End Sub
    ''' <summary>
    ''' An empty ClientID lists all projects. Any other client gets the projects returned by
    ''' findProject for its ID and the current dates, and that result is kept in mProjectCollection.
    ''' </summary>
    Private Sub getClientProject(ByVal useStatus As Boolean)

        'gets a project based on the client supplied
        Try
            With Me.mData
                Dim client As clsClients = Me.cmbCompanies.SelectedItem
                If client Is Nothing Then Exit Sub

                If client.ClientID = "" Then
                    Me.getAll()
                Else

                    Me.cmbProjects.Items.Clear()

                    Me.mProjectCollection = mData.findProject(client.ClientID, "", Me.dtpickerfrom.Value, Me.dtpickerto.Value)

                    Me.getAllProjects()

                    Dim project As clsProject
                    For Each project In Me.mProjectCollection
                        Me.cmbProjects.Items.Add(project)
                    Next

                End If


                ' After Clear the index is -1, so setting 0 always fires
                ' cmbProjects_SelectedIndexChanged and with it getJobs.
                If Me.cmbProjects.Items.Count > 0 Then Me.cmbProjects.SelectedIndex = 0
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmdSaveCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveCSV.Click
        Try
            'selects all rows to be exported
            Dim selected As New Collection

            Dim item As String
            ' Items are taken in list order, which is the order passed to the export.
            For Each item In Me.lstUserSelect.Items
                selected.Add(item)
            Next


            'my data
            Dim filedata As String = mData.ExportData_CSV(selected, "tbljobs", Me.mSql)

            ' The CSV text is built before the dialog opens, so cancelling throws it away.
            Dim savedialog As New SaveFileDialog()
            With savedialog
                .Filter = "CSV (*.CSV)|*.csv"
                .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                Dim rtnvalue As DialogResult = .ShowDialog
                If rtnvalue = Windows.Forms.DialogResult.Cancel Then Exit Sub
                ' An empty file name saves nothing and shows no message.
                If Not .FileName = "" Then
                    Dim save As New clsSaveData
                    save.SaveToFileSales(.FileName, filedata)
                    MsgBox("file saved!", vbInformation, "Output Saved")
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub



    Private Sub cmbCompanies_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompanies.SelectedIndexChanged
        'company has been selected - get all projects for this company
        Me.getClientProject(True)
        ' Runs the job query again after the project selection inside getClientProject has already
        ' triggered it.
        Me.getJobs()
    End Sub

    Private Sub cmbProjects_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProjects.SelectedIndexChanged
        'project has been selected, get jobs
        Me.getJobs()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            Me.cmdSaveCSV.Visible = True
            ' Shows the save button and moves the tab control on by one page.
            Me.tbMain.SelectedIndex = Me.tbMain.SelectedIndex + 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub lstUserSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUserSelect.SelectedIndexChanged
        ' Applies the same rule as listbox_Changed, read through the late-bound sender.
        If sender.items.count > 0 Then
            Me.cmdSaveCSV.Enabled = True
        Else
            Me.cmdSaveCSV.Enabled = False
        End If
    End Sub
End Class
