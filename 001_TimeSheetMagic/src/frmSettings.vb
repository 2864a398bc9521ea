' Lets the user edit the company record, choose a regional locale, set the update-check flag and
' point the application at another database file. On load the combo is filled with the locale
' collection before loaddata copies the stored company into the text boxes and selects the locale
' whose RegionalID matches the data link's current one. OK builds a company from the text boxes
' with ReturnMyCompany, saves it, writes the chosen locale to the data link and persists the link
' with SaveME. The update-check flag is written to the data link as soon as the box changes, but
' it is only stored by a later SaveME.
Option Strict On
Public Class frmSettings
    Private mGetData As New clsGetData
    Dim mDb As clsDatalink = My.Application.DataLink

    Private mCompany As clsMyCompany


    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            Dim mUpdate As New clsUpdateData
            ' ReturnMyCompany reads the stored company first, so the update carries the existing
            ' ID rather than a new one.
            mUpdate.UpdateMyCompany(ReturnMyCompany)
            ' If no locale is selected, SelectedItem is Nothing and Nothing is written to the data
            ' link. An exception in any step skips the close and shows the message.
            Dim mRegionalSettings As clsRegionalLocale = CType(cmbRegionalSettings.SelectedItem, clsRegionalLocale)
            My.Application.DataLink.regionalLocale = mRegionalSettings
            My.Application.DataLink.SaveME()

            MsgBox("Update Complete", MsgBoxStyle.Information, "Update Complete")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ' Purpose   : Create new clsMyCompany to reflect user change. Keep current ID :D
    ' Updated   : 13-03-2009
    Private Function ReturnMyCompany() As clsMyCompany
        ' Builds a new object from the text boxes instead of editing the fetched one. The ID comes
        ' from the stored record, or is "1" when no company exists yet. PostalCode is always blank
        ' because the form has no box for it.
        Dim mMyCompany As New clsMyCompany
        Dim mRtnCompany As clsMyCompany

        mRtnCompany = mGetData.getMYCompany
        With mMyCompany
            .AccountsEmail = txtAccountsEmail.Text
            .Address = txtAddress.Text
            .City = txtCity.Text
            .Companyname = txtCompanyName.Text
            .Country = txtCountry.Text
            .EmailAddress = txtContactEmail.Text
            .FaxNumber = txtFaxNumber.Text
            .PhoneNumber = txtPhoneNumber.Text
            .PostalCode = ""
            .Website = txtWebSite.Text
            If mRtnCompany Is Nothing Then
                .CompanyID = CType(1, String)
            Else
                .CompanyID = mRtnCompany.CompanyID
            End If
        End With


        Return mMyCompany
    End Function


    Private Sub loaddata()
        Dim mRtnCompany As clsMyCompany

        Try
            ' Any failure here is reported as a connection problem. Later failures while filling
            ' the controls are rethrown with their own message.
            mRtnCompany = mGetData.getMYCompany()
        Catch ex As Exception
            Throw New Exception("Failed to load Company Settings" & ControlChars.CrLf & "Check your database connection")
        End Try
        Try
            lblDBPath.Text = My.Application.DataLink.DB_FullPath
            If mRtnCompany IsNot Nothing Then
                With mRtnCompany
                    txtCompanyName.Text = .Companyname
                    txtContactEmail.Text = .EmailAddress
                    txtAccountsEmail.Text = .AccountsEmail
                    txtAddress.Text = .Address
                    txtCity.Text = .City
                    txtCountry.Text = .Country
                    txtFaxNumber.Text = .FaxNumber
                    txtPhoneNumber.Text = .PhoneNumber
                    txtWebSite.Text = .Website
                End With
            End If
            ' A checked box means DontCheckForUpdate is True. This mapping must match the one in
            ' chkCheckforupdates_CheckedChanged. Setting CheckState here raises that handler,
            ' which writes the same value back.
            If mDb.DontCheckForUpdate = True Then
                chkCheckforupdates.CheckState = CheckState.Checked
            Else
                chkCheckforupdates.CheckState = CheckState.Unchecked
            End If
            ' This is a linear search by RegionalID. If nothing matches, the combo stays
            ' unselected.
            For Each mRegionalSetting As clsRegionalLocale In cmbRegionalSettings.Items
                If mRegionalSetting.RegionalID = My.Application.DataLink.regionalLocale.RegionalID Then
                    cmbRegionalSettings.SelectedItem = mRegionalSetting
                    Exit For
                End If
            Next

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim mRegionalSettings As New clsRegionalSettings
            ' The combo must be filled before loaddata runs, because loaddata can only select
            ' among items already added.
            For Each mSetting As clsRegionalLocale In mRegionalSettings.returnRegionalCollection
                cmbRegionalSettings.Items.Add(mSetting)
            Next
            loaddata()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdFindAccessDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindAccessDb.Click
        Try
            Dim mDBPath As String
            Dim odFind As New OpenFileDialog
            With odFind
                .InitialDirectory = My.Application.DataLink.AppPath()
                .Filter = "Time Sheet Database (*.dat)|*.dat"
                .FileName = "tsdb.dat"
                .FilterIndex = 2
                .RestoreDirectory = True
            End With

            If odFind.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only the folder is kept: picking C:\Data\tsdb.dat gives C:\Data. A file with any
                ' other name is left unchanged, and its full path is passed on.
                mDBPath = odFind.FileName.Replace(IO.Path.DirectorySeparatorChar & "tsdb.dat", "")
                lblDBPath.Text = mDBPath
                ' The link goes back to this folder when the test fails or the user answers No.
                Dim oldLocation As String = mDb.DB_Location
                ' The link is switched before the test because testDbConnection is called on the
                ' data layer after the refresh.
                My.Application.DataLink.RefreshDatabase(mDBPath)
                If mDb.Datalayer.testDbConnection() = True Then
                    MsgBox("Database Connection Success", MsgBoxStyle.Information, "Success")
                    Select Case MsgBox("Would you like to use this connection?", MsgBoxStyle.YesNo, "Use Connection")
                        Case MsgBoxResult.Yes
                            ' On Yes, the new location is saved, the compatibility check runs, and
                            ' the form is refilled from the new database.
                            mDb.SaveME()
                            Dim mVersionCompatibility As New clsVersionCompatibility
                            mVersionCompatibility.CheckBackwardsCompatibility()
                            loaddata()
                        Case Else
                            My.Application.DataLink.RefreshDatabase(oldLocation)
                            lblDBPath.Text = mDb.DB_FullPath
                    End Select
                Else
                    MsgBox("Database Connection Failed", MsgBoxStyle.Critical, "Failed")
                    My.Application.DataLink.RefreshDatabase(oldLocation)
                    lblDBPath.Text = mDb.DB_FullPath
                End If



            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmdCompanyLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompanyLogo.Click
        Try
            ' Passes the current, possibly unsaved, text box values rather than the stored record.
            Dim mCharge As New frmCustomisePrintOut(ReturnMyCompany)
            mCharge.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkCheckforupdates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckforupdates.CheckedChanged
        If chkCheckforupdates.CheckState = CheckState.Checked Then
            mDb.DontCheckForUpdate = True
        Else
            mDb.DontCheckForUpdate = False
        End If

    End Sub


End Class
