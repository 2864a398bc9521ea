''' <summary>
''' Shows a filterable list of projects and lets the user act on the listed ones: change status,
''' rename, delete, move to another customer, mark as printed or sent, print, total their value, or
''' pass the listed set to an export form. The customer combo, status combo and two date pickers
''' feed getClientProject, which calls getAll for the All Customers entry or findProject for one
''' client. Both paths fill the list view through addproductsToListView, storing each project object
''' in its row's Tag. mStatusCol and mProjectCollection are shared state: the first supplies the
''' combo, the context submenu and the status names, and the second holds whatever was last loaded.
''' The formloaded flag stays False until setup finishes, so control events raised while the load
''' handler fills the combos and pickers run no query. Edits save through clsUpdateData and then
''' reload the list, and an application-wide change event reloads the statuses or the list.
''' </summary>
Public Class frmExistingProject
    ''' <summary>
    ''' Stays False until the load handler has filled the combos and set the dates;
    ''' getClientProject, getAll and listboxchange return at once while it is False.
    ''' </summary>
    Private formloaded As Boolean = False
    Private mgetclients As New clsGetData
    ''' <summary>
    ''' Status objects read by loadStatus; the status combo, the context submenu and the status-name
    ''' lookup in addFromCollection and getAll all read this same collection.
    ''' </summary>
    Private mStatusCol As Collection
    Private mProject As clsProject
    ''' <summary>
    ''' Projects most recently loaded by a filter or a reference search; cmdGetProjectValue totals
    ''' this collection rather than reading the list view.
    ''' </summary>
    Private mProjectCollection As Collection
    ''' <summary>
    ''' Reassigned for each submenu entry built in addStatusToContextMenu; every entry is wired with
    ''' AddHandler, so each one reaches tsi_Click and its Tag carries its status object.
    ''' </summary>
    Private WithEvents tsi As ToolStripMenuItem
    Private mCalc As New clsCalculations
    ''' <summary>
    ''' Application-wide change notifier; while this field refers to it, its IE_Changed event
    ''' reaches UpdateForm_IE_Changed_IE_Changed.
    ''' </summary>
    Private WithEvents UpdateForm_IE_Changed As clsUser_IE_Changed = My.Application.User_IE

    ''' <summary>
    ''' 
    ''' setups the listview and all its columns
    ''' adds all clients to combobox dropdown for selection
    ''' get the status of projects that a user can select
    ''' adds these to the combo drop down box
    ''' selects the start index and status index
    ''' adds the status's to the context menu of the listbox
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmExistingProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        Try
            setupListView()
            addClients()
            loadStatus()
            ' Index 0 is the All Customers entry that addClients inserts first; the
            ' SelectedIndexChanged events raised here do nothing yet because formloaded is still
            ' False.
            If cmbCompanies.Items.Count > 0 Then
                cmbCompanies.SelectedIndex = 0
                cmbStatus.SelectedIndex = 0
            End If
            addStatusToContextMenu()
            ActiveControl = cmbCompanies
            ' The default range runs from one month back to one day ahead, so projects entered
            ' earlier today fall inside it. Setting the from date also runs
            ' dtpickerfrom_ValueChanged, whose list refresh is skipped at this point.
            dtpickerfrom.Value = Now.AddMonths(-1)
            dtpickerto.Value = Now.AddDays(1)
            ' Set only after every control has its value, so the call below is the first query
            ' that fills the list.
            formloaded = True
            getClientProject(True)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub loadStatus()
        ' Clearing the items drops the selection. Setting index 0 afterwards raises
        ' SelectedIndexChanged, which reloads the list once the form has loaded.
        mStatusCol = mgetclients.Status
        cmbStatus.Items.Clear()
        Dim sta As clsStatus

        For Each sta In mStatusCol
            cmbStatus.Items.Add(sta)
        Next

        If cmbStatus.Items.Count > 0 Then
            cmbStatus.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' 
    ''' Adds clients to combo box with a default selection of all customers
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub addClients()
        ''''########## Add clients into combobox
        Dim clients As clsClients
        'add the default all customers selection
        Dim clientall As New clsClients
        With clientall
            ' This ID marks the added entry; getClientProject compares against the same literal to
            ' route to getAll, so both places must change together.
            .ClientID = "01010100100100"
            .Companyname = "All Customers"
        End With
        cmbCompanies.Items.Add(clientall)
        'now add the rest
        For Each clients In mgetclients.Clients(False)
            cmbCompanies.Items.Add(clients)
        Next
        ' Reached from the load handler before formloaded is set, so getAll returns here without
        ' querying.
        getAll()
    End Sub

    ''' <summary>
    ''' adds the collection of status's to the context menu
    ''' so they can be selected if a user wants to edit the 
    ''' project status 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub addStatusToContextMenu()
        Try

            ' Clearing first lets this run again when statuses change without duplicating submenu
            ' entries.
            With ChangeStatusToolStripMenuItem
                If .HasDropDownItems Then
                    .DropDownItems.Clear()
                End If
            End With
            Dim status As clsStatus

            For Each status In mStatusCol
                tsi = New ToolStripMenuItem
                With tsi
                    .Name = status.status
                    .Text = status.status
                    ' The status object in Tag is what tsi_Click reads back from sender.
                    .Tag = status
                End With
                ChangeStatusToolStripMenuItem.DropDownItems.Add(tsi)
                AddHandler tsi.Click, AddressOf tsi_Click
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' this event handle changes the status of a project
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tsi_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim col As New Collection
            ' Gathers the project objects from every selected row, so one menu choice changes
            ' several projects; with no row selected nothing happens.
            For Each item As ListViewItem In lstviewProjects.SelectedItems
                col.Add(item.Tag)
            Next
            If col.Count = 0 Then Exit Sub
            ' sender is the submenu item that was clicked, and its Tag is the clsStatus set in
            ' addStatusToContextMenu.
            Dim status As clsStatus = sender.tag
            If status Is Nothing Then Exit Sub
            Dim answer As MsgBoxResult
            answer = MsgBox("Are you sure you would like to change this project status to " & status.status & "?", MsgBoxStyle.YesNo, "Project Status")
            If answer = MsgBoxResult.Yes Then
                Dim update As New clsUpdateData
                For Each val As clsProject In col
                    With val
                        .status = status.statusID
                        ' The name is lower-cased before comparing, so a status named Closed or
                        ' CLOSED also stamps ClosedDate with the current time; other statuses
                        ' leave ClosedDate untouched.
                        If LCase(status.status) = "closed" Then
                            .ClosedDate = Now
                        End If
                    End With
                    ' Each project is saved separately. An exception part way through leaves the
                    ' earlier ones saved and skips the reload.
                    update.UpdateProject(val)
                Next
                getClientProject(True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 
    ''' takes in the customer ID and the status ID, then
    ''' returns a list of projects in the form of a list view
    ''' this is combined with the date to filter 
    ''' projects entered between the dates.
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getClientProject(ByVal useStatus As Boolean)
        Try
            ' Skips combo and date-picker events raised during the load handler.
            If formloaded = False Then Exit Sub
            With mgetclients
                Dim client As clsClients = cmbCompanies.SelectedItem
                Dim status As clsStatus = cmbStatus.SelectedItem
                If client Is Nothing Then Exit Sub
                If status Is Nothing Then Exit Sub
                ' The All Customers entry loads every client's projects for the selected status
                ' and dates through getAll, which fills the list itself.
                If client.ClientID = "01010100100100" Then
                    getAll()
                Else
                    If useStatus Then
                        ' Limits the result to this client's projects with the selected status
                        ' between the two picker values; when useStatus is False an empty status
                        ' ID is passed instead.
                        mProjectCollection = .findProject(client.ClientID, status.statusID, dtpickerfrom.Value, dtpickerto.Value)
                    Else
                        mProjectCollection = .findProject(client.ClientID, "", dtpickerfrom.Value, dtpickerto.Value)
                    End If

                    addFromCollection()
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub addFromCollection()
        ' Rebuilds the list from mProjectCollection, filling each project's StatusName by matching
        ' its status against mStatusCol. A project whose status has no match keeps whatever
        ' StatusName it already had.
        lstviewProjects.Items.Clear()
        For Each item As clsProject In mProjectCollection
            For Each status As clsStatus In mStatusCol
                If status.statusID = item.status Then
                    item.StatusName = status.status
                    Exit For
                End If
            Next
            addproductsToListView(item)
        Next

    End Sub

    ''' <summary>
    ''' gets all projects from the database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getAll()
        If formloaded = False Then Exit Sub
        ' The list is cleared before the status check, so with no status selected the list stays
        ' empty while mProjectCollection keeps its previous contents.
        lstviewProjects.Items.Clear()
        Dim status As clsStatus = cmbStatus.SelectedItem
        If status Is Nothing Then Exit Sub
        ' Filters by status and date range only; no client is passed.
        mProjectCollection = mgetclients.getAllProjects(status.statusID, dtpickerfrom.Value, dtpickerto.Value)
        For Each item As clsProject In mProjectCollection
            For Each st As clsStatus In mStatusCol
                If st.statusID = item.status Then
                    item.StatusName = st.status
                    Exit For
                End If
            Next
            addproductsToListView(item)
        Next

    End Sub

    ''' <summary>
    ''' 
    ''' add timesheet setting for listview and columns
    ''' adds it all to the form ready to fill
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setupListView()
        With lstviewProjects
            ' Six columns, whose order matches the text and five subitems built in returnListItem.
            .View = View.Details
            .Columns.Add("Project Name", 250, HorizontalAlignment.Center)
            .Columns.Add("Customer", 250, HorizontalAlignment.Center)
            .Columns.Add("Date opened", 152, HorizontalAlignment.Center)
            .Columns.Add("Project Status", 152, HorizontalAlignment.Center)
            .Columns.Add("Project Reference No", 150, HorizontalAlignment.Center)
            .Columns.Add("Printed or Sent", 150, HorizontalAlignment.Center)
        End With
    End Sub

    ''' <summary>
    ''' Returns the selected Item from the list of items
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SelLstItem() As clsProject


        ' Only the first selected row is returned, so single-project actions ignore any further
        ' selected rows. With nothing selected the result is Nothing and callers exit.
        If lstviewProjects.SelectedItems.Count > 0 Then
            If lstviewProjects.SelectedItems(0).Selected Then
                Dim itm As ListViewItem = lstviewProjects.SelectedItems(0)
                Return CType(itm.Tag, clsProject)
            End If
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' attarched tag containing all data
    ''' to the listview.
    ''' </summary>
    ''' <param name="item"></param>
    ''' <remarks></remarks>
    Private Sub addproductsToListView(ByVal item As clsProject)
        Try
            Dim itm As ListViewItem = returnListItem(item)

            lstviewProjects.Items.Add(itm)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function returnListItem(ByVal item As clsProject) As ListViewItem
        ' The project name becomes the first column, and the object itself goes into Tag, which
        ' the handlers read back instead of querying again.
        Dim listitem As New ListViewItem(item.ProjectName)
        listitem.Tag = item
        With listitem.SubItems
            .Add(item.ClientName)
            .Add(item.Formatted_OpenDate)
            .Add(item.StatusName)
            .Add(item.ProjectReferenceNumber)
            ' setProjectPrinted stores this value as the text True or False, which is what appears
            ' here.
            .Add(item.PrintedorSent.ToString)
        End With
        listitem.ForeColor = Color.Black
        Return listitem
    End Function


    ''' <summary>
    ''' A change in either combo reloads the list with the status filter applied.
    ''' </summary>
    Private Sub listboxchange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompanies.SelectedIndexChanged, cmbStatus.SelectedIndexChanged
        If formloaded = False Then Exit Sub
        lstviewProjects.Items.Clear()
        getClientProject(True)
    End Sub

    Private Sub cmdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            getAll()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub lstviewProjects_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstviewProjects.DoubleClick, cmdGetJobs.Click
        Try
            getprojectjobs()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected project's form as a child of the same MDI parent, without waiting for it
    ''' to close.
    ''' </summary>
    Private Sub getprojectjobs()
        Dim sproject As clsProject = SelLstItem()
        If sproject Is Nothing Then Exit Sub
        Dim frm As New frmProject(sproject)
        frm.MdiParent = Me.MdiParent
        frm.Show()
    End Sub

    Private Sub RenameProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameProjectToolStripMenuItem.Click
        Try
            Dim sproject As clsProject = SelLstItem()
            If sproject Is Nothing Then Exit Sub
            ' The current name is offered as the default. Cancel and an empty entry both give an
            ' empty string and leave the project unchanged.
            Dim newname As String = InputBox("Please enter a new project name", "Project name", sproject.ProjectName)
            If newname = "" Then Exit Sub
            sproject.ProjectName = newname
            Dim save As New clsUpdateData
            save.UpdateProject(sproject)
            getClientProject(True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DeleteThisProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteThisProjectToolStripMenuItem.Click
        Try
            Dim sProject As clsProject = SelLstItem()
            If sProject Is Nothing Then
                Exit Sub
            End If

            ' A project with status value 3 is refused by throwing, and the Catch below shows the
            ' message.
            If sProject.status = 3 Then
                Throw New Exception("Sorry closed projects cannot be deleted")
            End If
            Dim result As MsgBoxResult = MsgBox("Are you sure you would like to remove this project?", MsgBoxStyle.OkCancel, "Remove Project")

            If result = MsgBoxResult.Ok Then
                Dim save As New clsUpdateData
                save.RemoveProject(sProject)
            End If
            ' The list is reloaded even when the user cancels.
            getClientProject(True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dtpickerfrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpickerfrom.ValueChanged
        ' The list reloads before the warning check. The warning shows only while the selected
        ' status ID is "1" and ProjectsOutSideOfDate returns True for the new from date; any
        ' failure in the check just clears the warning.
        getClientProject(True)
        Try
            Dim status As clsStatus = cmbStatus.SelectedItem
            If status Is Nothing Then Exit Sub
            If status.statusID = "1" Then
                If mgetclients.ProjectsOutSideOfDate(dtpickerfrom.Value) Then
                    ErrorProvider.SetError(lblFilterError, "Please Note: Some 'open' projects might be outside your filtered date-range" & vbCrLf & _
                    "and will not be shown below")
                Else
                    ErrorProvider.SetError(lblFilterError, "")
                End If

            Else
                ErrorProvider.SetError(lblFilterError, "")
            End If
        Catch ex As Exception
            ErrorProvider.SetError(lblFilterError, "")
        End Try
    End Sub

    Private Sub dtpickerto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpickerto.ValueChanged
        getClientProject(True)
    End Sub

    Private Sub lstviewProjects_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstviewProjects.SelectedIndexChanged

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub cmdSearchbyReference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchbyReference.Click
        Try
            With mgetclients
                ' IsNumeric accepts decimal text such as 12.5, which CInt rounds to the nearest
                ' even whole number, 12. Text too large for Integer overflows, and the Catch shows
                ' the message. This search ignores the combos and dates.
                If IsNumeric(txtReference.Text) = False Then
                    Throw New Exception("Please enter numbers only as a reference")
                End If
                Dim projNumber As Integer = CInt(txtReference.Text)
                mProjectCollection = .findProject(projNumber)
                addFromCollection()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdGetProjectValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetProjectValue.Click
        Try
            ' Totals mProjectCollection, the set last loaded, through clsCalculations and shows
            ' the result as currency.
            lblTotalProjectValue.Text = FormatCurrency(mCalc.ProjectGroupValue(mProjectCollection))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ViewProjectJobsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewProjectJobsToolStripMenuItem.Click
        Try
            getprojectjobs()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmExistingProject_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' A closed form no longer listens to the shared IE event.
        UpdateForm_IE_Changed = Nothing
    End Sub

    Private Sub UpdateForm_IE_Changed_IE_Changed(ByVal keyID As String) Handles UpdateForm_IE_Changed.IE_Changed
        Try
            ' Key "status" rebuilds the status combo and context submenu, and "senttoprinter"
            ' reloads the list; any other key is ignored.
            Select Case keyID
                Case "status"
                    loadStatus()
                    addStatusToContextMenu()
                Case "senttoprinter"
                    getClientProject(True)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AssignThisProjectToADifferentCustomerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssignThisProjectToADifferentCustomerToolStripMenuItem.Click
        Try
            Dim sProject As clsProject = SelLstItem()
            If sProject Is Nothing Then Exit Sub
            Dim frm As New frmSelectClient
            frm.ShowDialog()
            ' RETURNclient is read before Dispose; Nothing means no client was chosen.
            Dim selClient As clsClients = frm.RETURNclient
            frm.Dispose()
            If selClient Is Nothing Then Exit Sub

            Dim answer As MsgBoxResult = MsgBox("Are you sure you would like to assign this project to " & selClient.Companyname & " ?", MsgBoxStyle.OkCancel, "Are you sure?")

            If answer = MsgBoxResult.Ok Then
                Dim saveProjects As New clsUpdateData
                saveProjects.ChangeProjectToDifferentCustomer(sProject, selClient)
                ' Reloads through getAll, so the list then shows every client's projects for the
                ' selected status and dates, whichever customer the combo holds.
                getAll()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TrueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrueToolStripMenuItem.Click
        setProjectPrinted(True)
    End Sub

    Private Sub setProjectPrinted(ByVal printed As Boolean)
        Try
            Dim col As New Collection
            For Each item As ListViewItem In lstviewProjects.SelectedItems
                col.Add(item.Tag)
            Next
            If col.Count = 0 Then Exit Sub
            Dim update As New clsUpdateData
            For Each val As clsProject In col
                With val
                    ' Stores the Boolean's text form, True or False, which the last list column
                    ' displays.
                    .PrintedorSent = printed.ToString
                End With
                update.UpdateProject(val)
            Next
            getClientProject(True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FalseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FalseToolStripMenuItem.Click
        setProjectPrinted(False)
    End Sub


    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Try
            For Each item As ListViewItem In lstviewProjects.SelectedItems
                Dim pproject As clsProject = item.Tag
                If pproject IsNot Nothing Then
                    ' The wait cursor covers only building the print object; it is reset before
                    ' the preview opens, and each selected project gets its own preview.
                    Cursor.Current = Cursors.WaitCursor
                    Dim pprint As New clsPrintProject(pproject)
                    Cursor.Current = Cursors.Default
                    pprint.PrintPreview(My.Application.DataLink.ReportSettings_PrintLogo, My.Application.DataLink.ReportSettings_PrintComment)
                End If
            Next
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim status As clsStatus = cmbStatus.SelectedItem
            If status Is Nothing Then Exit Sub
            Dim allprojects As Collection
            With mgetclients
                ' Yes loads projects of every status for the date range, No loads only those of
                ' the selected status, and Cancel stops. Neither load passes a client.
                Dim result As MsgBoxResult = MsgBox("Would you like to print all the Status projects?", MsgBoxStyle.YesNoCancel, "Print all status projects")
                If result = MsgBoxResult.Yes Then
                    allprojects = mgetclients.getAllProjects(dtpickerfrom.Value, dtpickerto.Value)
                ElseIf result = MsgBoxResult.No Then
                    allprojects = mgetclients.getAllProjects(status.statusID, dtpickerfrom.Value, dtpickerto.Value)
                ElseIf result = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                If allprojects Is Nothing Then Exit Sub
                Dim printing As New clsSimplePrinting
                ' The status collection is passed along with the projects.
                printing.printSelectedProjects(allprojects, mStatusCol)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error has occured")
        End Try
    End Sub

    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem1.Click
        Try
            Dim Pdialog As New PrintDialog

            ' The printer is chosen once and used for every selected project; cancelling the
            ' dialog prints nothing.
            Dim result As DialogResult = Pdialog.ShowDialog

            If result = DialogResult.OK Then
                For Each item As ListViewItem In lstviewProjects.SelectedItems
                    Dim pproject As clsProject = item.Tag
                    If pproject IsNot Nothing Then
                        Cursor.Current = Cursors.WaitCursor
                        Dim pprint As New clsPrintProject(pproject)
                        Cursor.Current = Cursors.Default
                        pprint.Print(Pdialog.PrinterSettings.PrinterName, My.Application.DataLink.ReportSettings_PrintLogo, My.Application.DataLink.ReportSettings_PrintComment)
                    End If
                Next
            End If
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExportToXero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportToXero.Click
        Dim col As New Collection
        ' Takes every listed row, selected or not. An empty list stops with a message before the
        ' export form opens.
        For Each item As ListViewItem In lstviewProjects.Items
            Dim proj As clsProject = item.Tag
            col.Add(proj)
        Next
        If col.Count = 0 Then
            MsgBox("Must have some active projects to export", MsgBoxStyle.Information, "Xero Export")
            Exit Sub
        End If
        ' The export form is modal and receives the projects in list order.
        Dim frm As New frmXeroExport(col)
        frm.ShowDialog()

    End Sub
End Class
