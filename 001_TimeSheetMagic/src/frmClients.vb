''' <summary>
''' Adds a client, or edits the one it is given. A company name is required.
''' </summary>
Public Class frmClients
    ''' <summary>
    ''' The shared data link from My.Application, used both for new IDs and for running the insert
    ''' or update.
    ''' </summary>
    Private mDB As clsDatalink = My.Application.DataLink
    Private mClient As clsClients

    ''' <summary>
    ''' The client given here decides, in cmdApplyChanges_Click, whether Apply updates that row or
    ''' inserts a new one.
    ''' </summary>
    Public Sub New(ByVal client As clsClients)
        InitializeComponent()
        ' Nothing means a new client.
        mClient = client
        ' Only an existing client fills the fields; for a new client they keep their designer
        ' defaults.
        If Not mClient Is Nothing Then fillForm()
    End Sub

    Private Sub fillForm()
        With mClient
            txtCompanyName.Text = .Companyname
            txtContactFirstName.Text = .Firstname
            txtContactLastName.Text = .lastname
            txtContactTitle.Text = .ContactTitle
            txtAddress.Text = .Address
            txtCity.Text = .City
            txtStateProvince.Text = .StateorProvince
            txtPostalCode.Text = .PostalCode
            txtCountry.Text = .Country
            txtPhoneNumber.Text = .PhoneNumber
            txtFaxNumber.Text = .FaxNumber
            txtEmailAddress.Text = .EmailAddress
            txtWebSite.Text = .WebSite
            txtReferredBy.Text = .Referredby
            txtNotes.Text = .Notes
            chkActive.Checked = .Active
        End With
    End Sub

    ''' <summary>
    ''' Apply validates the form, builds a new clsClients from the fields and writes it; the form
    ''' closes only when the write returns no error text.
    ''' </summary>
    Private Sub cmdApplyChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyChanges.Click
        Try
            If txtCompanyName.Text = "" Then
                ErrorProvider.SetError(txtCompanyName, "Required Field")
                MsgBox("Please enter the client's company name", MsgBoxStyle.Information, "Client")
                Exit Sub
            End If
            Dim theClient As clsClients = returnFormData()
            Dim Gen As New DataAware.SqlGenerator(theClient)
            Dim ret As String
            If mClient Is Nothing Then
                ' A new client gets its ID from the data link's randomNumber; an edit keeps the
                ' original ID so that the update matches the same row.
                theClient.ClientID = mDB.randomNumber
                ret = mDB.Datalayer.updatedt(Gen.AsInsertSQL(theClient))
            Else
                theClient.ClientID = mClient.ClientID
                ret = mDB.Datalayer.updatedt(Gen.AsUpdateSQL(theClient))
            End If
            ' updatedt returns an empty string on success and error text otherwise; throwing sends
            ' the text to the MsgBox below and leaves the form open.
            If ret <> "" Then Throw New Exception(ret)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every field except ClientID, which the caller sets according to whether it inserts or
    ''' updates.
    ''' </summary>
    Private Function returnFormData() As clsClients
        Dim ret As New clsClients
        With ret
            .Companyname = txtCompanyName.Text
            .Firstname = txtContactFirstName.Text
            .lastname = txtContactLastName.Text
            .ContactTitle = txtContactTitle.Text
            .Address = txtAddress.Text
            .City = txtCity.Text
            .StateorProvince = txtStateProvince.Text
            .PostalCode = txtPostalCode.Text
            .Country = txtCountry.Text
            .PhoneNumber = txtPhoneNumber.Text
            .FaxNumber = txtFaxNumber.Text
            .EmailAddress = txtEmailAddress.Text
            .WebSite = txtWebSite.Text
            .Referredby = txtReferredBy.Text
            .Notes = txtNotes.Text
            .Active = chkActive.Checked
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Shows or clears the required-field marker as the user types; an empty message removes the
    ''' ErrorProvider icon.
    ''' </summary>
    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged
        If sender.text = "" Then
            ErrorProvider.SetError(sender, "Required Field")
        Else
            ErrorProvider.SetError(sender, "")
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing anything, and the client passed in is not changed.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
