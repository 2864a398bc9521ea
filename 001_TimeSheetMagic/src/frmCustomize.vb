Public Class frmCustomize
    Private mJobCol As Microsoft.VisualBasic.Collection
    Private mData As New clsGetData
    Private mCalc As clsCalculations
    Private mHours As Decimal
    Private mValue As Decimal
    Private mItemsSelected As Microsoft.VisualBasic.Collection
    Public HasChanges As Boolean = False
    Public mUndoJob As Collection
    Public mRedoJob As Collection

    'Sets up everything and passes it the Jobcol
    Public Sub New(ByVal jobcol As Collection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        'This part builds the list view
        setupListView()

        mJobCol = jobcol
        mCalc = New clsCalculations(mJobCol)

    End Sub
    'builds up the listview control
    Private Sub setupListView()
        With Me.lstvwJobs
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
    End Sub
    'adds jobs to the listview control
    Private Sub addproductsToListView(ByVal item As clsJob)
        Dim itm As System.Windows.Forms.ListViewItem
        Try

            itm = returnListItem(item)

            Me.lstvwJobs.Items.Add(itm)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'returns the listview item ready to be added to the listview control
    Private Function returnListItem(ByVal item As clsJob) As System.Windows.Forms.ListViewItem
        Dim itm As System.Windows.Forms.ListViewItem
        itm = New System.Windows.Forms.ListViewItem(item.jobid)
        itm.Tag = item
        With itm.SubItems
            .Add(mData.GetReference(item.jobref).Ref)
            .Add(item.jobDateFormat)
            .Add(mData.Return_Employee(item.EmployeeID).ToString)
            .Add(item.Description)
            .Add(item.startTime_Formatted)
            .Add(item.FinishTime_Formatted)
            .Add(Decimal.Round(item.numberofhours, 2))
            .Add(FormatCurrency(item.Rate))
            .Add(FormatCurrency(item.Total))
            itm.ForeColor = Color.Black
        End With
        Return itm
    End Function
    'Loads the jobs from the jobcol param
    Public Sub loadjobs(ByVal jobcol As Collection)
        Me.lstvwJobs.Items.Clear()
        For Each J As clsJob In jobcol

            With J
                ' Total is worked out from the unrounded hours, so it need not equal the shown
                ' hours times the rate. Decimal.Round rounds halves to even, e.g. 2.345 becomes
                ' 2.34.
                .Total = mCalc.Total(mCalc.calcHours(J.startTime, J.FinishTime), J.Rate)
                .Total = Decimal.Round(.Total, 2)
                .numberofhours = mCalc.calcHours(J.startTime, J.FinishTime)
                .numberofhours = Decimal.Round(.numberofhours, 2)
            End With
            addproductsToListView(J)
        Next
    End Sub
    Private Sub frmCustomize_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        loadjobs(mJobCol)
    End Sub
    'if user selects item from lsitview control then returns clsJob
    Private Function SelLstItemJob() As clsJob
        ' Only the first selected item is returned, even when several are selected.
        If Me.lstvwJobs.SelectedItems.Count > 0 Then
            If Me.lstvwJobs.SelectedItems(0).Selected Then
                Return CType(Me.lstvwJobs.SelectedItems(0).Tag, clsJob)
            End If

        Else
            Return Nothing
        End If
        Return Nothing
    End Function
    'Event for if the user selects any jobs from the listview control
    Private Sub lstvwJobs_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstvwJobs.SelectedIndexChanged
        Dim i As Integer

        ' Rebuilt on every selection change; cmdCalculate uses it to decide which jobs get the new
        ' rate.
        mItemsSelected = New Collection

        For i = 0 To Me.lstvwJobs.Items.Count - 1

            If Me.lstvwJobs.Items(i).Selected = True Then
                Dim j As clsJob

                j = CType(Me.lstvwJobs.Items(i).Tag, clsJob)
                If Not j Is Nothing Then
                    Me.mItemsSelected.Add(j)
                End If
            End If

        Next

        workoutvalues()

    End Sub
    'runs through all the jobs selected by the user and workout the cost associated with them
    Private Sub workoutvalues()

        mValue = 0
        mHours = 0
        For Each J As clsJob In mItemsSelected
            mValue = mValue + J.Total
            mHours = mHours + J.numberofhours
        Next

        Me.lblTotalHoursSelected.Text = mHours
        Me.lblValue.Text = FormatCurrency(mValue)
        Dim rate As Decimal

        rate = mCalc.getAverageRate(mValue, mHours)

        ' The rate box is prefilled with the average of the selection, so pressing Update without
        ' editing it sets every selected job to that average.
        Me.txtRate.Text = Decimal.Round(rate, 2)

    End Sub
    ' runs through the jobs and amends the rate and adds any custom text
    Private Sub cmdCalculate_Click(sender As System.Object, e As System.EventArgs) Handles cmdCalculate.Click
        Try

            If mJobCol Is Nothing Then Exit Sub
            If Me.lstvwJobs.SelectedItems.Count < 1 Then Exit Sub

            ' The snapshot is taken before the rate is validated, so a non-numeric rate still
            ' leaves Undo enabled with a copy of the unchanged jobs.
            mUndoJob = New Collection
            'copies the original values into a holding collection in case the user wants to undo the changes
            For Each jobOrg As clsJob In mJobCol
                Dim j As clsJob
                j = jobOrg.Clone
                mUndoJob.Add(j)
            Next
            'enables the undo button
            UndoToolStripMenuItem.Enabled = True
            Dim NewRate As Decimal = Nothing
            'error trapping against null or none numeric values
            If txtRate.Text = "" Then txtRate.Text = 0.0
            If Not IsNumeric(txtRate.Text) Then Throw New Exception("Please enter numeric numbers only")
            NewRate = CDec(txtRate.Text)
            'updates the jobs with new figures
            For Each J As clsJob In mJobCol

                For Each k As clsJob In mItemsSelected
                    ' Jobs are matched by jobid rather than by reference, because after undo or
                    ' redo the selected items are tagged with snapshot objects, not members of
                    ' mJobCol.
                    If J.jobid = k.jobid Then
                        J.Rate = NewRate

                        ' The note goes on a new line after a single space, trimmed, and is added
                        ' again on each Update.
                        If txtAppendNote.Text <> "" Then
                            J.Description &= ControlChars.CrLf & " " & Trim(txtAppendNote.Text)
                        End If

                    End If
                Next
            Next
            'refreshes the listview to display the changes made by the user
            loadjobs(mJobCol)
            workoutvalues()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'saves the new values to the database
    Private Sub cmdAcceptChanges_Click(sender As System.Object, e As System.EventArgs) Handles cmdAcceptChanges.Click
        Try

            Dim response As MsgBoxResult = MsgBox("Are you sure you would like to save these changes?", MsgBoxStyle.OkCancel, "Save Changes")

            Dim updateData As New clsUpdateData
            If response = MsgBoxResult.Ok Then
                Me.Cursor = Cursors.WaitCursor
                For Each j As clsJob In mJobCol
                    ' Every job is saved, not only the selected ones. If one update throws, the
                    ' earlier ones stay saved, the form stays open and HasChanges is already True.
                    updateData.UpdateJob(j)
                    HasChanges = True
                Next
                Me.Cursor = Cursors.Default
                ' The caller reads HasChanges after the form closes to learn that jobs were
                ' written.
                HasChanges = True
                Me.Close()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub
    'undos the changes that the user has made
    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        Try
            'need to store the redo object

            If mUndoJob Is Nothing Then Exit Sub

            ' The current jobs are stored first so that Redo can restore them.
            mRedoJob = New Collection
            'saves the original values 
            For Each jobOrg As clsJob In mJobCol
                Dim j As clsJob
                j = jobOrg.Clone
                mRedoJob.Add(j)
            Next

            'sets the joblist to be empty
            mJobCol = New Collection
            'adds back the undo version that was stored before
            For Each jobOrg As clsJob In mUndoJob
                Dim j As clsJob
                j = jobOrg.Clone
                mJobCol.Add(j)
            Next
            RedoToolStripMenuItem.Enabled = True
            ' The list now shows and tags the objects in mUndoJob, not the clones in mJobCol, so
            ' later selections refer to the snapshot objects.
            loadjobs(mUndoJob)

            'Unable the undo
            UndoToolStripMenuItem.Enabled = False


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'allows the user to redo a change
    Private Sub RedoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        Try
            If mRedoJob Is Nothing Then Exit Sub
            mUndoJob = New Collection
            For Each jobOrg As clsJob In mJobCol
                Dim j As clsJob
                j = jobOrg.Clone
                mUndoJob.Add(j)
            Next

            'sets the joblist to be empty
            mJobCol = New Collection
            'adds back the redo version that was stored before
            For Each jobOrg As clsJob In mRedoJob
                Dim j As clsJob
                j = jobOrg.Clone
                mJobCol.Add(j)
            Next
            UndoToolStripMenuItem.Enabled = True
            loadjobs(mRedoJob)

            'Unable the redo
            RedoToolStripMenuItem.Enabled = False


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
