Imports TimeSheetMagic.DataAware

Public Class frmJob
    Private mDB As clsDatalink = My.Application.DataLink
    Private getData As New clsGetData
    Private mUpdateData As New clsUpdateData
    Private formloaded As Boolean = False
    Private mEmp As clsEmployees
    Private mJobRef As clsReference
    Private mStartDateTime As Date = Now
    Private mFinishDateTime As Date = Now
    Private mNumberOfHours As Decimal
    Private mProject As clsProject
    Private mJob As clsJob
    Private EditMode As Boolean = False
    Private calc As New clsCalculations
    Public ApplyClicked As Boolean = False
    Private WithEvents UpdateForm_IE_Changed As clsUser_IE_Changed = My.Application.User_IE        'get some info from the user interface event class

    Public Sub New(ByVal Project As clsProject, Optional ByVal Job As clsJob = Nothing)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        mProject = Project
        Me.ActiveControl = cmbRef
        mJob = Job
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub setupform()
        Try
            With mJob
                Try   'Fill the componets from the jobs object
                    ' Selecting an employee fires cmbEmployees_SelectedIndexChanged, which puts
                    ' that employee's billing rate into txtRate. The stored rate must therefore be
                    ' assigned after this loop.
                    For Each item As clsEmployees In cmbEmployees.Items
                        If item.EmployeeId = .EmployeeID Then
                            cmbEmployees.SelectedItem = item
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                    Throw New Exception(ex.Message)
                End Try

                txtDescriptionOfWork.Text = .Description
                ' The job date must be set before the two pickers. Its ValueChanged handler copies
                ' the job date into both pickers and would overwrite the stored start and finish.
                dtJobDate.Value = .jobdate
                txtRate.Text = .Rate
                txtsTime.Text = Format(.startTime, "HH:mm")
                txtftime.Text = Format(.FinishTime, "HH:mm")
                dtpSTime.Value = .startTime
                dPickerFtime.Value = .FinishTime

                Call formCalcs()

                'Now fill the listview with the expenses
                Try
                    For Each expItem As clsExpJob In getData.getExpenseJobs(.jobid)
                        Call addproductsToListView(expItem)
                    Next
                Catch ex As Exception
                    Throw New Exception(ex.Message & vbNewLine & "Error loading job expenses")
                End Try
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub setupListView()
        With Me.lstvwExp
            .View = View.Details
            .Columns.Add("Expense Code", 100, HorizontalAlignment.Center)
            .Columns.Add("Description", 300, HorizontalAlignment.Center)
            .Columns.Add("Amount", 300, HorizontalAlignment.Center)
        End With

    End Sub
    Private Sub frmJob_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both combos are filled before setupform, because setupform and getRef look up the
            ' job's employee and category among the items.
            getEmployees()
            getRef()
            Call setupListView() ' build listview columns

            If mJob IsNot Nothing Then 'Ok so we are editing the mJob so setup the form
                Call setupform()
                ' setupform handles its own errors, so edit mode is set even if loading partly
                ' failed.
                EditMode = True     ' set edit mode true because we needs this to write back to the database
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This is set even when loading failed, so later control changes still run the calcs.
        formloaded = True
    End Sub

    ''' <summary>
    ''' The results are kept in mStartDateTime, mFinishDateTime and mNumberOfHours, and callers read
    ''' those fields. A parse error is thrown to the caller.
    ''' </summary>
    Private Function calcTime() As Decimal
        Dim mTime As Date
        Try
            mTime = CType(txtsTime.Text, Date)      'Compile the starttime
            ' The start moment takes its date from dtpSTime and its time of day from txtsTime,
            ' joined as text and parsed back with the current culture. For example, "08:30" on the
            ' picker's day gives that day at 8:30 AM.
            mStartDateTime = CType(Format(dtpSTime.Value, "dd-MMM-yyyy") & " " & Format(mTime, "HH:mm:ss"), Date)
            mTime = CType(txtftime.Text, Date) 'Compile the finish time
            ' The finish date comes from dPickerFtime, not from dtJobDate, so a job can finish on
            ' a later day than it starts.
            mFinishDateTime = CType(Format(dPickerFtime.Value, "dd-MMM-yyyy") & " " & Format(mTime, "HH:mm:ss"), Date)
            With calc
                mNumberOfHours = .calcHours(mStartDateTime, mFinishDateTime)        'Calculate the number of hours and assign to the public field
                ' Decimal.Round uses banker's rounding by default, so 7.125 becomes 7.12 and 7.135
                ' becomes 7.14.
                mNumberOfHours = Decimal.Round(mNumberOfHours, 2)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Function calcJobCost()      'this does the costing workings
        ' CDec throws on an empty or non-numeric rate. For example, 7.5 hours at a rate of 40
        ' gives 300.
        Return (mNumberOfHours * CDec(txtRate.Text))
    End Function
    Private Sub getEmployees()
        Me.cmbEmployees.Items.Clear()

        For Each item As clsEmployees In getData.Employees(False)
            Me.cmbEmployees.Items.Add(item)
        Next
        If cmbEmployees.Items.Count > 0 Then Me.cmbEmployees.SelectedIndex = 0
    End Sub
    Private Sub getRef()
        cmbRef.Items.Clear()
        For Each item As clsReference In getData.GetReferences(True)
            Me.cmbRef.Items.Add(item)
        Next
        ' The first category is the default. For an existing job, the last item matching its
        ' jobref wins, because the loop does not stop early.
        If cmbRef.Items.Count > 0 Then Me.cmbRef.SelectedIndex = 0 ' get the first indexed item
        With mJob
            If mJob IsNot Nothing Then
                For Each item As clsReference In cmbRef.Items
                    If item.RefId = .jobref Then cmbRef.SelectedItem = item
                Next
            End If
        End With

    End Sub

    Private Sub cmbEmployees_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmployees.SelectedIndexChanged
        Try
            mEmp = CType(Me.cmbEmployees.SelectedItem, clsEmployees)
            With mEmp
                txtRate.Text = mEmp.BillingRate     'set the rate to the employee rate
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRef.Click
        Try
            Dim myref As New frmRef
            myref.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    'the itemchanged sub relays to the form calcs depending on the control changed
    Private Sub itemsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpSTime.ValueChanged, txtftime.TextChanged, txtsTime.TextChanged, dPickerFtime.ValueChanged, txtRate.TextChanged
        Dim tmpDate As Date    'temp date holder
        Try
            ' Check if the value for the time boxes has a valid format and default to something sensible
            If TypeOf sender Is TextBox Then
                If sender.text = "" Then
                    ErrorProvider.SetError(sender, "Required Field")
                Else
                    Try
                        Select Case LCase(sender.tag)
                            Case "date"
                                ' The parsed value is not used. The parse only decides which error
                                ' text is shown.
                                tmpDate = CType(sender.text, Date)
                        End Select
                        ErrorProvider.SetError(sender, "")
                    Catch exp As Exception
                        ErrorProvider.SetError(sender, "Incorrect Time format")
                    End Try
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            ' Adjust the items on the jobstart finish time control
            If sender.name = "dtpSTime" Or sender.name = "dPickerFtime" Then
                'Adjust the finish time [ this does not restricts to the day only ]
                If dtJobDate.Value > dPickerFtime.Value Then
                    ' This only moves the finish date forward to the job date. A later finish date
                    ' is left as it is.
                    dPickerFtime.Value = dtJobDate.Value
                End If
            End If
            If sender.name = "dtpSTime" Then    'if we have changed the start date on the ate widget post change to the jobdte
                ' This raises dtJobDate_ValueChanged, which sets both pickers to the same value,
                ' so the finish date follows the start date. ValueChanged does not fire again when
                ' the value is unchanged, so the chain stops there.
                dtJobDate.Value = sender.value
            End If
            If IsNumeric(txtRate.Text) = False Then
                ' An empty rate is left empty so the Required Field error stays. Any other
                ' non-numeric text is reset, which raises TextChanged again with "0.00".
                If txtRate.Text <> "" Then txtRate.Text = "0.00"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        'Finally call any pertinent calcs on the form
        Try
            ' Before load finishes, calcs are skipped and setupform calls formCalcs itself. Errors
            ' here are ignored, since half-typed times or rates are expected while editing.
            If formloaded Then Call formCalcs()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub formCalcs()
        'Lets call some calcs
        Call calcTime()
        Me.lblJobCost.Text = "Job Cost: " & _
        FormatCurrency(Me.calcJobCost)
        ' The hours are shown without formatting, after rounding to two places.
        Me.lblNumberofHours.Text = "Number of hours: " & mNumberOfHours
    End Sub
    
    Private Sub cmdApplyChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyChanges.Click
        'Take the items on the form and update the database
        Try
            If cmbEmployees.SelectedIndex < 0 Then Throw New Exception("No Employee Selected")
            Call AddupdateDatabase()
            ApplyClicked = True

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub AddupdateDatabase()
        Try
            Dim myJb As clsJob = Me.returnFormItems()  'yeah we want to unload all of the form stuff into an object to pass around
            Dim myGen As New SqlGenerator(myJb)
            Dim result As String
            With myGen
                If EditMode Then
                    ' When editing, the original jobid is kept so the update hits the existing
                    ' row. A new job takes the next number from tbljobs.
                    myJb.jobid = mJob.jobid
                    result = mDB.Datalayer.updatedt(.AsUpdateSQL(myJb))
                Else
                    With myJb
                        .jobid = getData.NewNumber("tbljobs", "jobid")
                    End With
                    result = mDB.Datalayer.updatedt(.AsInsertSQL(myJb))
                End If
                If result <> "" Then        ' if the mDB.Datalayer.updatedt() returns a string then it contains the error message
                    Throw New Exception(result)
                End If
            End With
            ' The job is written, so an Apply again after a failed expense updates it.
            mJob = myJb
            EditMode = True

            'Now write out the expenses to the database
            For Each item As ListViewItem In lstvwExp.Items
                Dim jbExp As clsExpJob = CType(item.Tag, clsExpJob)     'cast the item tag to the clsExp
                myGen = New SqlGenerator(jbExp)         'Lets create a new generator for the class
                With jbExp
                    .JobID = myJb.jobid
                    ' An empty ExpJobId marks an expense that is not yet in the database. It gets
                    ' an id just before insert, so a second apply updates it instead.
                    If .ExpJobId = "" Then  ' its a new item we need to insert it
                        .ExpJobId = mDB.randomNumber()
                        result = mDB.Datalayer.updatedt(myGen.AsInsertSQL(jbExp))
                    Else
                        result = mDB.Datalayer.updatedt(myGen.AsUpdateSQL(jbExp))
                    End If
                    If result <> "" Then        ' if the mDB.Datalayer.updatedt() returns a string then it contains the error message
                        Throw New Exception(result)
                    End If
                End With
            Next
        Catch ex As Exception
            ' The error is passed on to cmdApplyChanges_Click, which shows it and keeps the form open.
            Throw New Exception(ex.Message)
        End Try

    End Sub
    Private Function returnFormItems() As clsJob
        If txtRate.Text = "" Then txtRate.Text = "0.00"
        Dim Jb As New clsJob
        With Jb
            .accountid = mProject.AccountId
            .Description = txtDescriptionOfWork.Text
            ' mEmp and mJobRef are set only by the combo selection handlers, so both combos need a
            ' selected item before saving.
            .EmployeeID = mEmp.EmployeeId
            .FinishTime = Me.dPickerFtime.Value
            .jobdate = dtJobDate.Value
            .jobref = mJobRef.RefId
            .Rate = Decimal.Round(CType(txtRate.Text, Decimal), 2)
            ' The start and finish come from the last successful calcTime, not straight from the
            ' controls.
            .startTime = mStartDateTime
            .FinishTime = mFinishDateTime
        End With
        Return Jb
    End Function

    Private Sub cmbRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRef.SelectedIndexChanged
        Try
            Dim newRef As clsReference = CType(Me.cmbRef.SelectedItem, clsReference)
            If newRef Is Nothing Then Exit Sub
            mJobRef = newRef
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dtJobDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtJobDate.ValueChanged
        Try
            'If the jobdate is changed then change the start and finish dates too
            dtpSTime.Value = sender.value
            dPickerFtime.Value = sender.value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddExpense.Click
        'Call the expenses form and add an item to the listview
        Try
            Dim getExpJobObject As New frmExpenses  'create a new form and shove it to give a focus object
            getExpJobObject.ShowDialog()
            Dim retItem As clsExpJob = getExpJobObject.RetunExpJob   'populate the retitem variable if an item is returend
            If retItem Is Nothing Then Exit Sub
            Call addproductsToListView(retItem) 'shove the item into the listview
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
  
    Private Sub addproductsToListView(ByVal item As clsExpJob)
        Try
            Dim listItem As ListViewItem = Me.returnListItem(item)
            Me.lstvwExp.Items.Add(listItem)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    
    Private Function returnListItem(ByVal item As clsExpJob) As ListViewItem
        Dim listItem As New ListViewItem(item.ExpenseCode) 'add the code description as mainitem
        listItem.Tag = item 'attach the db object
        With listItem.SubItems ' create a listview collection subitems
            .Add(item.Descripion)
            .Add(FormatCurrency(item.Amount))
        End With
        listItem.ForeColor = Color.Black
        Return listItem
    End Function
  
    ''' <summary>
    ''' Only the first selected item is used. With remove set, or with nothing selected, the result
    ''' is Nothing.
    ''' </summary>
    Private Function SelLstItem(Optional ByVal remove As Boolean = False) As clsExpJob      'Returns a selected item or can remove from the listview in case of removal
        If lstvwExp.SelectedItems.Count > 0 Then
            If lstvwExp.SelectedItems.Item(0).Selected Then 'Find which item is selected
                If remove Then 'remove the selected item from the listview
                    lstvwExp.SelectedItems.Item(0).Remove()
                Else
                    Dim lstItem As ListViewItem = Me.lstvwExp.SelectedItems(0)
                    Return CType(lstItem.Tag, clsExpJob)
                End If
            End If
        Else
            Return Nothing
        End If
    End Function

    Private Sub RemoveExpenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveExpenseToolStripMenuItem.Click
        Try
            Dim item As clsExpJob = Me.SelLstItem() 'Our stupid helper function which returns a value or removes an item
            If item Is Nothing Then Exit Sub

            Me.removeExpenseItem(item)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub removeExpenseItem(ByVal item As clsExpJob)
        ' Comparing a String with Nothing treats Nothing as "". Only expenses that were already
        ' saved are deleted from the database; unsaved ones are just dropped from the list.
        If item.ExpJobId <> Nothing Then mUpdateData.RemoveExpenseFromJob(item) 'Remove the item from the database
        SelLstItem(True)
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddEmployee.Click
        Try
            Dim getEmp As New frmEmployee(Nothing)
            getEmp.ShowDialog()
            ' The reload selects the first employee again, which also resets txtRate to that
            ' employee's rate.
            getEmployees()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub EditExpenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditExpenseToolStripMenuItem.Click
        Try
            Dim item As clsExpJob = Me.SelLstItem()     'Call our little listbox selection handeler and return an item
            If item Is Nothing Then Exit Sub            ' No item so bail!
            Dim ExpJobform As New frmExpenses
            ' Fill the expense form with the items we wish to modify
            With ExpJobform
                .txtExpDescription.Text = item.Descripion
                .txtAmount.Text = item.Amount
                ' This preselects the expense code whose id matches the stored ExpId.
                For i As Integer = 0 To .lstExp.Items.Count - 1
                    Dim itm As clsExp = CType(.lstExp.Items.Item(i), clsExp)
                    If itm.expenseCodeId = item.ExpId Then
                        'Set the selected item
                        .lstExp.SelectedIndex = i
                        Exit For
                    End If
                Next
            End With
            ExpJobform.ShowDialog()

            Dim retItem As clsExpJob = ExpJobform.RetunExpJob
            If retItem Is Nothing Then Exit Sub 'bail because no retitem is returned

            ' Editing replaces the entry. The old expense is deleted from the database at once if
            ' it was saved. The returned one is added as a new, unsaved item and is inserted on
            ' apply.
            Me.removeExpenseItem(item)
            Me.addproductsToListView(retItem)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdClock1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClock1.Click
        Dim mFrmDuration As New frmDuration(Me.dtpSTime.Value, Me.dPickerFtime.Value)
        mFrmDuration.ShowDialog()
        'Now try and fill the controls with the chosen times
        With mFrmDuration
            If mFrmDuration.OkClicked Then
                Me.txtsTime.Text = Format(.mStartDate, "HH:mm")
                Me.txtftime.Text = Format(.mFinishDate, "HH:mm")
                ' Setting the start picker changes dtJobDate, which resets dPickerFtime. The
                ' finish picker therefore has to be set after the start picker.
                Me.dtpSTime.Value = .mStartDate
                Me.dPickerFtime.Value = .mFinishDate
            End If
        End With
    End Sub

    Private Sub frmJob_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' A closed form no longer listens to the shared IE event.
        UpdateForm_IE_Changed = Nothing
    End Sub

    Private Sub UpdateForm_IE_Changed_IE_Changed(ByVal keyID As String) Handles UpdateForm_IE_Changed.IE_Changed
        Select Case LCase(keyID)
            ' Only a "reference" key reloads the categories, and the reload resets the selection
            ' as getRef does.
            Case "reference" : getRef()
        End Select
    End Sub
End Class
