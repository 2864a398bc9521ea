' Provides a form for adding a new employee or editing an existing one. If the constructor gets an
' employee, the form switches to edit mode and copies that record into the controls. On Apply,
' returnFormData builds a fresh clsEmployees from the controls. The handler then gives it a random
' id (add) or the edited record's id (edit) and runs generated insert or update SQL through the
' shared data link. Any non-empty result from the data layer is shown as an error.
Imports System.Data.SqlClient
Public Class frmEmployee
    Private mDB As clsDatalink = My.Application.DataLink
    ''' <summary>
    ''' Stays True unless the constructor receives an employee; it decides both the id source and
    ''' whether insert or update SQL is generated.
    ''' </summary>
    Private AddMode As Boolean = True
    ''' <summary>
    ''' Remains Nothing in add mode; on save only its EmployeeId is read.
    ''' </summary>
    Private mEmployee As clsEmployees

    Public Sub New(Optional ByVal Employee As clsEmployees = Nothing)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        If Not Employee Is Nothing Then
            AddMode = False
            mEmployee = Employee
            ' Must follow InitializeComponent, because fillForm writes into the controls it
            ' creates.
            fillForm()
        End If

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub fillForm()
        With mEmployee
            txtFirstname.Text = .firstname
            txtLastName.Text = .lastname
            txtCity.Text = .city
            txtCountry.Text = .Country
            txtHomePhone.Text = .HomePhone
            txtPostalCode.Text = .PostalCode
            txtStateProvince.Text = .stateorprovince
            txtWorkPhone.Text = .WorkPhone
            txtAddress.Text = .Address
            txtBillingRate.Text = .BillingRate
            If .Active Then
                chkActive.CheckState = CheckState.Checked
            Else
                chkActive.CheckState = CheckState.Unchecked

            End If
        End With
    End Sub

   

    Private Sub txtBillingRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBillingRate.TextChanged

        ' Setting an empty message clears the error icon, so the mark disappears as soon as text
        ' is typed.
        If sender.text = "" Then
            ErrorProvider.SetError(sender, "Required Field")
        Else
            ErrorProvider.SetError(sender, "")
        End If
    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyChanges.Click


        Try

            ' Builds a new object from the controls, so the employee passed to the constructor is
            ' left unchanged.
            Dim theEmployee As clsEmployees = returnFormData()

            Dim Gen As New DataAware.SqlGenerator(theEmployee)
            With theEmployee
                If AddMode Then
                    ' The id is set before the SQL is generated so that the statement carries the
                    ' key.
                    .EmployeeId = mDB.randomNumber
                Else
                    .EmployeeId = mEmployee.EmployeeId
                End If
            End With

            Dim ret As String
            With Gen
                If AddMode Then
                    ret = mDB.Datalayer.updatedt(.AsInsertSQL(theEmployee))
                Else
                    ret = mDB.Datalayer.updatedt(.AsUpdateSQL(theEmployee))
                End If
                ' updatedt returns an empty string on success; other text is rethrown so the Catch
                ' shows it and the form stays open.
                If ret <> "" Then
                    Throw New Exception(ret)
                End If
            End With

            If AddMode Then
                MsgBox("Employee added!", MsgBoxStyle.Information)
            Else
                MsgBox("Employee updated!", MsgBoxStyle.Information)
            End If

        Catch ex As Exception

            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' The form closes only after a save; on failure the error is shown and the entries stay.
        Me.Close()


    End Sub

    Private Function returnFormData() As clsEmployees
        Dim ret As New clsEmployees

        With ret
            ' Checked (1) becomes True and Unchecked (0) becomes False.
            .Active = CBool(chkActive.CheckState)
            .Address = txtAddress.Text
            ' An empty rate is written back as 0, so CDec has a number to parse. Non-numeric text
            ' makes CDec throw, and that error is shown by cmdApply_Click.
            If txtBillingRate.Text = "" Then
                txtBillingRate.Text = 0.0
            End If
            Dim blprate As Decimal = CDec(txtBillingRate.Text)
            ' Decimal.Round rounds midpoints to even, for example 12.345 gives 12.34 and 12.355
            ' gives 12.36.
            .BillingRate = Decimal.Round(blprate, 2)
            .EmailName = txtFirstname.Text
            .city = txtCity.Text
            .Country = txtCountry.Text
            ' Extension and title have no controls on the form, so every saved employee gets these
            ' fixed values.
            .Extension = "00"
            .firstname = txtFirstname.Text
            .lastname = txtLastName.Text
            .PostalCode = txtPostalCode.Text
            .stateorprovince = txtStateProvince.Text
            .title = "employee"
            .WorkPhone = txtWorkPhone.Text
            .HomePhone = txtHomePhone.Text

        End With

        Return ret

    End Function

    Private Sub txtFirstname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFirstname.TextChanged

        If sender.text = "" Then
            ErrorProvider.SetError(sender, "Required Field")
        Else
            ErrorProvider.SetError(sender, "")
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
