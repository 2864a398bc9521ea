Public Class frmEmployeeWork
    Private mData As New clsGetData
    Private mJobCol As New Collection
    Private Sub frmEmployeeWork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            'STEP 1
            ' Call our private methods that fill input data
            cmbSearchByCustomer.SelectedIndex = 0
            ' Setting these indexes runs the search-mode handlers. Index 0 keeps both filter
            ' panels hidden.
            cmbSearchByProject.SelectedIndex = 0
            ' The end picker keeps its default, so the first range is one month back to now.
            dtpSTime.Value = Now.AddMonths(-1)

            getEmployees()
            ' Selecting the first customer runs cmbCustomer_SelectedIndexChanged, which narrows
            ' the projects to that customer. getProjects must run after this so the first project
            ' list is unfiltered.
            getCustomers()
            getProjects()

            'set up our listview
            setupListView()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Add an item to the listview.
    ''' </summary>
    ''' <param name="item">A clsJob entity.</param>
    Private Sub addproductsToListView(ByVal item As clsJob)
        Try
            'call our private function
            'we assign it a variable of the same type -> single item on a listview
            Dim li As ListViewItem = returnListItem(item)
            'add it to the listview
            lstvwJobs.Items.Add(li)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Setup the listview control.
    ''' </summary>
    Private Sub setupListView()
        'Use WITH block to set various properties. Another way of writing the code..
        With lstvwJobs
            'set type to details
            .View = View.Details
            'add columns to align fields when added
            .Columns.Add("Job ID", 65, HorizontalAlignment.Center)
            .Columns.Add("Company Name", 100, HorizontalAlignment.Center)
            .Columns.Add("Project Name", 100, HorizontalAlignment.Center)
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
    End Sub
    ''' <summary>
    ''' Method to add items to a listview.
    ''' </summary>
    ''' <param name="item"></param>
    ''' <returns>The item to add.</returns>
    Private Function returnListItem(ByVal item As clsJob) As ListViewItem
        'create a listviewitem
        Dim itm As New ListViewItem(CStr(item.jobid))
        'set the tag of the item and assign it the entire item
        itm.Tag = item
        'add other subitems..
        With itm.SubItems
            .Add(item.CompanyName)
            .Add(item.ProjectName)
            .Add(item.ReferenceName)
            .Add(Format(item.jobdate, "dd-MMM-yyyy"))
            .Add(mData.Return_Employee(item.EmployeeID).ToString)
            .Add(item.Description)
            .Add(Format(item.startTime, "HH:mm:ss"))
            .Add(Format(item.FinishTime, "HH:mm:ss"))
            .Add(CStr(Math.Round(item.numberofhours, 2)))
            .Add(FormatCurrency(item.Rate))
            .Add(FormatCurrency(item.Total))
        End With
        'set select color
        itm.ForeColor = Color.Black


        Return itm
    End Function
    ''' <summary>
    ''' Method to load combobox with employees.
    ''' </summary>
    Private Sub getEmployees()
        Try
            cmbEmployees.Items.Clear()
            'create a blank entry
            'useful during search queries
            Dim blank As New clsEmployees
            With blank
                ' This empty id is what GetEmployeeJobs receives when "All Employees" is chosen.
                .EmployeeId = ""
                .firstname = "All Employees"
            End With
            'add blank entry to combobox
            cmbEmployees.Items.Add(blank)

            For Each employee As clsEmployees In mData.Employees(False)
                cmbEmployees.Items.Add(employee)
            Next

            'set it to the first item
            If cmbEmployees.Items.Count > 0 Then cmbEmployees.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Method to load combobox with projects.
    ''' </summary>
    Private Sub getProjects(Optional ByVal customerid As String = "")

        cmbProject.Items.Clear()
        'if not passed -> return all projects.
        If customerid = "" Then
            For Each row As clsProject In mData.getProjects
                cmbProject.Items.Add(row)
            Next
        Else ' return projects based on a clientid
            For Each row As clsProject In mData.findProject(customerid, "", Date.MinValue, Date.MinValue)
                cmbProject.Items.Add(row)
            Next
        End If

        'set it to the first item
        If cmbProject.Items.Count > 0 Then cmbProject.SelectedIndex = 0


    End Sub
    ''' <summary>
    ''' Method to load combobox with customers.
    ''' </summary>
    Private Sub getCustomers()


        cmbCustomer.Items.Clear()
        'add all companies to dropdown.
        For Each company As clsClients In mData.Clients(False)
            cmbCustomer.Items.Add(company)
        Next

        'set it to the first item
        If cmbCustomer.Items.Count > 0 Then cmbCustomer.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Method to handle changes to the combobox responsible for selecting the 
    ''' type of search to carry out.
    ''' </summary>
    Private Sub cmbSearchByCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSearchByCustomer.SelectedIndexChanged
        Try
            'if customer is selected -> display panel
            If sender.selectedindex = 1 Then
                pnlCustomerSearch.Visible = True
                ' This reloads every project. The list is narrowed again only when the cmbCustomer
                ' selection changes.
                getProjects()
            Else : pnlCustomerSearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Method to handle changes to the dropdown responsible for selecting the 
    ''' type of project search to carry out.
    ''' </summary>
    Private Sub cmbSearchByProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSearchByProject.SelectedIndexChanged
        Try

            If sender.selectedindex = 1 Then
                pnlProjectSearch.Visible = True
            Else : pnlProjectSearch.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Method to handle changes to the customer dropwodn.
    ''' </summary>
    Private Sub cmbCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCustomer.SelectedIndexChanged
        Try
            Dim c As clsClients = cmbCustomer.SelectedItem
            ' SelectedItem is Nothing after the list is cleared or while no entry is selected.
            If c Is Nothing Then Exit Sub
            getProjects(c.ClientID)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Cancel click.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Handle calls to get employee records from the database.
    ''' </summary>
    Private Sub cmdGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetData.Click
        Try
            'create variables
            Dim c As clsClients
            Dim employee As clsEmployees = cmbEmployees.SelectedItem
            Dim calc As New clsCalculations(mJobCol)
            If cmbSearchByCustomer.SelectedIndex <> 0 Then
                c = cmbCustomer.SelectedItem
            End If
            Dim p As clsProject
            If cmbSearchByProject.SelectedIndex <> 0 Then
                p = cmbProject.SelectedItem
            End If

            ' When no employee item is selected, this exits and leaves the previous rows and
            ' totals on screen.
            If employee Is Nothing Then Exit Sub
            Dim startTime As Date = dtpSTime.Value
            Dim finishtime As Date = dtpFTime.Value
            Dim gross As Decimal
            Dim clientid, projectid As String

            ' p and c stay Nothing when the "All" entry is chosen. An empty id is then passed for
            ' that filter.
            If p Is Nothing Then projectid = "" Else projectid = p.AccountId
            If c Is Nothing Then clientid = "" Else clientid = c.ClientID
            lstvwJobs.Items.Clear()
            mJobCol = mData.GetEmployeeJobs(employee.EmployeeId, startTime, finishtime, clientid, projectid)
            ' The rounded Total and numberofhours are written back into the job objects, so the
            ' report opened later shows the same rounded values.
            For Each j As clsJob In mJobCol
                With j
                    ' Total is worked from the unrounded hours, so it can differ from the shown
                    ' hours times rate. If calcHours returns 1.3333 at a rate of 25, Total is
                    ' 33.33, while 1.33 × 25 is 33.25.
                    .Total = calc.Total(calc.calcHours(j.startTime, j.FinishTime), j.Rate)
                    .Total = Math.Round(.Total, 2)
                    .numberofhours = calc.calcHours(j.startTime, j.FinishTime)
                    .numberofhours = Math.Round(.numberofhours, 2)
                End With
                addproductsToListView(j)
            Next

            ' The calculator built at the top of this method was given the collection from before
            ' the fetch, so the totals need a new one over the jobs just loaded.
            calc = New clsCalculations(mJobCol)
            'get total charges
            gross = CDec(FormatCurrency(calc.totalJobCharges))
            lblGrossCharge.Text = FormatCurrency(gross)
            'get total hours
            Dim hours As Decimal = calc.TotalJobHours
            lblTotalHours.Text = CStr(Math.Round(hours, 2))
            ' The second argument is always 0, so this label always matches the job total.
            lblHourExp.Text = FormatCurrency(totalCharges(gross, 0))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Method to get total charges
    ''' </summary>
    ''' <param name="grosscharge">The gross charge for the jobs performed.</param>
    ''' <param name="hourexp">Hour expenditure for the jobs performed.</param>
    ''' <returns>Total sum.</returns>
    Private Function totalCharges(ByVal grosscharge As Decimal, ByVal hourexp As Decimal) As Decimal
        Dim total As Decimal = grosscharge + hourexp
        ' This uses the same currency round trip, so the result carries only the culture's
        ' currency digits.
        totalCharges = CDec(FormatCurrency(total))
    End Function
    ''' <summary>
    ''' Handle calls to print report.
    ''' </summary>
    Private Sub cmdPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintReport.Click
        Try
            ' The report gets the jobs from the last Get Jobs. Before any fetch, this is the empty
            ' collection created with the form.
            Dim frm As New frmEmployeeReport(mJobCol)
            frm.Icon = Me.Icon
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
