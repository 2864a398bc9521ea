''' <summary>
''' Runs a first-run setup wizard whose pages are tabs of tbMain with hidden headers, so each button
''' moves SelectedIndex forward or back. On load it fills the license text, the locale list, the
''' database path and the four key boxes. Activation checks the joined key, stores it on the shared
''' DataLink and then reads any saved company record into the customer fields. The customer page
''' inserts or updates that record depending on whether activation found one. Database and logo
''' buttons change the DataLink and persist it through SaveME, and the final button saves again
''' before closing.
''' </summary>
Public Class frmSetup

    ''' <summary>
    ''' Taken from the application once, when the form is created, and used for database tests and
    ''' saving settings.
    ''' </summary>
    Dim mdb As clsDatalink = My.Application.DataLink
    ''' <summary>
    ''' Starts True and is set False by a failed activation, then True again after a valid key.
    ''' </summary>
    Dim mKeyAccpted As Boolean = True
    ''' <summary>
    ''' Stays Nothing until getexistingcompany finds a saved record. While it is Nothing, the
    ''' customer page inserts a new company with a new ID; once set, it updates the record and keeps
    ''' its ID.
    ''' </summary>
    Dim mMycompany As clsMyCompany
    Dim mGetdata As New clsGetData()
    ''' <summary>
    ''' load license agreement
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub loadLicenseAgreement()
        ' Any failure to load the RTF file, such as a missing documents folder, shows the
        ' pre-warning text in its place, so the license page is never left blank.
        Try
            Dim filepath As String = mdb.AppPath & "\documents\license.rtf"
            rtbLicense.LoadFile(filepath)

        Catch ex As Exception
            rtbLicense.Text = txtPreWarning.Text
        End Try
    End Sub

    Private Sub loadRegionalSettings()
        Dim rs As New clsRegionalSettings()
        Dim r As clsRegionalLocale
        For Each r In rs.returnRegionalCollection
            cmbRegionalSettings.Items.Add(r)
        Next

        ' Needs at least one locale; with an empty collection this throws, and frmSetup_Load
        ' catches it and skips the rest of its setup.
        cmbRegionalSettings.SelectedIndex = 0
    End Sub

    Private Sub cmdActivationBack_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        tbMain.SelectedIndex = tbMain.SelectedIndex - 1
    End Sub

  
    Private Sub cmdNo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MsgBox("Please contact: support@vendor.example", MsgBoxStyle.Information, "Support")
    End Sub

   
    Private Sub cmdBeginSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBeginSetup.Click
        tbMain.SelectedIndex = tbMain.SelectedIndex + 1
    End Sub
    ''' <summary>
    ''' Process.Start hands the URL to the system's default handler. Any failure, such as no
    ''' registered browser, is only shown in a message box.
    ''' </summary>
    Private Sub launchLink(ByVal link As String)
        Try
            Process.Start(link)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub lnk3Bit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk3Bit.LinkClicked
        launchLink("http://www.product.example")
    End Sub

    Private Sub cmdAcceptLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAcceptLicense.Click
        tbMain.SelectedIndex = tbMain.SelectedIndex + 1
    End Sub

    Private Sub frmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The steps run in order and share one Try. If any of them throws, the later ones are
        ' skipped, but the Catch still hides the tab headers.
        Try
            'load software license agreement
            loadLicenseAgreement()

            loadRegionalSettings()

            'hide the tabs
            tbMain.ItemSize = New Size(0, 1)
            'set copyright and current date/year
            lblCopyright.Text = lblCopyright.Text & " " & Now.Year & " Example Vendor"
            'set database path
            txtDatabasePath.Text = My.Application.DataLink.DB_FullPath

            Dim b As New clsKeyBuilder
            ' Prefills the four key boxes with the key from clsKeyBuilder. If that key is not 19
            ' characters, the split throws, and the Catch below shows the message.
            QuickPasteDecompile(b.buildFreeEditionKey())
        Catch ex As Exception
            'hide the tabs
            tbMain.ItemSize = New Size(0, 1)
            MsgBox(ex.Message)
        End Try


       
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    ''' <summary>
    ''' The locale is stored and the page advances only when the insert or update raised no
    ''' exception; otherwise the user stays on this page.
    ''' </summary>
    Private Sub cmdCustomerInfoNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCustomerInfoNext.Click
        Try
            Dim ud As New clsUpdateData()
            If mMycompany Is Nothing Then
                ud.InsertCompany(ReturnMyCompany())
            Else
                ud.UpdateMyCompany(ReturnMyCompany())
            End If

            My.Application.DataLink.regionalLocale = cmbRegionalSettings.SelectedItem

            tbMain.SelectedIndex = tbMain.SelectedIndex + 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmdActivationNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Blocks leaving the activation page until cmdActivate has accepted a key.
        If Not mKeyAccpted Then Exit Sub
        tbMain.SelectedIndex = tbMain.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' Bind data from controls to object
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ReturnMyCompany() As clsMyCompany
        ' PostalCode is always written blank because no field on the form feeds it.
        Dim c As New clsMyCompany
        With c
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
            If mMycompany Is Nothing Then
                ' No record was loaded, so a new ID is taken from tblMyCompany.companyid through
                ' NewNumber and turned into a string.
                .CompanyID = CStr(mGetdata.NewNumber("tblMyCompany", "companyid"))
            Else
                .CompanyID = mMycompany.CompanyID
            End If

        End With
        Return c
    End Function
    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Dim kc As New clsKeyCode
        Dim cdkey As String = buildKeyCode()
        ' Validation works on the joined text from buildKeyCode, which has no hyphens.
        If Not kc.ValidateKeyCode(cdkey, True) Then
            mKeyAccpted = False
            MsgBox("The Keycode you entered is not valid!" & vbNewLine & "Please enter a valid keycode to continue", MsgBoxStyle.Critical, "PRODUCT KEY")
            ' Yes leaves the user on the activation page to retype the key; No ends the process at
            ' once with End.
            Dim t As MsgBoxResult = MsgBox("Would you like to try again?", MsgBoxStyle.YesNo, "Try again?")
            If t = MsgBoxResult.No Then
                End
            End If
        Else
            My.Application.DataLink.CDKey = cdkey
            If Not My.Application.isProEdition(cdkey) Then
                lblFreeEdition.Visible = True
            Else
                lblFreeEdition.Visible = False
            End If

            ' The page moves forward before the company lookup, so a database failure inside
            ' getexistingcompany ends the program after the key has already been stored on the
            ' DataLink.
            tbMain.SelectedIndex = tbMain.SelectedIndex + 1
            mKeyAccpted = True
            'check for existing comapny setting
            getexistingcompany()
        End If

    End Sub
    Private Sub getexistingcompany()

        ' A failed connection test ends the application, because the company pages cannot work
        ' without the database.
        If Not mdb.Datalayer.testDbConnection() Then
            MsgBox("Failed to locate the database", MsgBoxStyle.Critical, "Database failure")
            End
        End If

        mMycompany = mGetdata.getMYCompany

        If Not mMycompany Is Nothing Then

            With mMycompany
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

    End Sub
    ''' <summary>
    ''' Buid the key code from a control collection
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function buildKeyCode() As String
        ' Joins the TextBoxes in pnlKey in Tag order 1 to 4. For each number, the first box whose
        ' Tag converts to that number supplies its text. With boxes holding "AAAA", "BBBB", "CCCC"
        ' and "DDDD", the result is "AAAABBBBCCCCDDDD". A number with no matching box adds
        ' nothing, and a Tag of Nothing converts to 0, so that box is never matched.
        Dim ret As String = ""
        For i As Integer = 1 To 4
            For Each c As Control In pnlKey.Controls
                If TypeOf c Is TextBox Then
                    If CInt(CType(c, TextBox).Tag) = i Then
                        ret = ret & CType(c, TextBox).Text
                        Exit For
                    End If
                End If
            Next
        Next
        Return ret
    End Function
    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged
        ' Uses late binding on sender, so this only works with Option Strict Off. Setting the
        ' error to an empty string clears the warning icon.
        If sender.text = "" Then
            ErrorProvider.SetError(sender, "Required Field")
        Else
            ErrorProvider.SetError(sender, "")
        End If

    End Sub

    Private Sub cmdCloseAndLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseAndLaunch.Click
        Try
            ' If SaveME reports failure, the form stays open and shows the permission message.
            ' LoadXMlSuccess is set only after a successful save.
            If Not mdb.SaveME() Then Throw New Exception("Failed to save local settings please ensure you have permission on your machine to install this software")
            mdb.LoadXMlSuccess = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdFindAccessDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindAccessDb.Click
        Try
            Dim c As New OpenFileDialog
            With c
                .InitialDirectory = My.Application.DataLink.AppPath
                .Filter = "Time Sheet Database (*.dat)|*.dat"
                .FileName = "tsdb.dat"
                .FilterIndex = 2
                .RestoreDirectory = True

            End With
            If c.ShowDialog() = DialogResult.OK Then
                ' Removes the separator and "tsdb.dat" from the chosen path, so a file such as
                ' C:\Data\tsdb.dat becomes the folder C:\Data, which is what RefreshDatabase and
                ' the path box expect.
                Dim s As String = c.FileName.Replace(IO.Path.DirectorySeparatorChar & "tsdb.dat", "")
                txtDatabasePath.Text = s
                ' The in-memory database switches here before the test. SaveME below persists it
                ' only if the user answers Yes; otherwise the link goes back to the old folder.
                Dim oldLocation As String = mdb.DB_Location
                My.Application.DataLink.RefreshDatabase(s)
                If mdb.Datalayer.testDbConnection Then
                    MsgBox("Database Connection Success", MsgBoxStyle.Information, "Success")
                    Dim answer As MsgBoxResult = MsgBox("Would you like to use this connection?", MsgBoxStyle.YesNo, "Use Connection")
                    If answer = MsgBoxResult.Yes Then
                        mdb.SaveME()
                    Else
                        My.Application.DataLink.RefreshDatabase(oldLocation)
                        txtDatabasePath.Text = mdb.DB_FullPath
                    End If

                Else
                    MsgBox("Database Connection Failed", MsgBoxStyle.Critical, "Failed")
                    My.Application.DataLink.RefreshDatabase(oldLocation)
                    txtDatabasePath.Text = mdb.DB_FullPath
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestConnection.Click
        Try
            ' Any exception thrown during the test is caught and ignored, so no message appears in
            ' that case.
            If My.Application.DataLink.Datalayer.testDbConnection Then
                MsgBox("Database Connection Successful!", MsgBoxStyle.Information, "Success")
            Else
                MsgBox("Sorry your database connection failed!", MsgBoxStyle.Critical, "Failed")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdClientServerNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClientServerNext.Click
        tbMain.SelectedIndex = tbMain.SelectedIndex + 1
    End Sub

   
   

    Private Sub cmdDeclineLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeclineLicense.Click
        End
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        launchLink("http://www.vendor.example")
    End Sub

    Private Sub cmdCompanyLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompanyLogo.Click

        Try
            Dim b As String = ""
            Dim c As New OpenFileDialog
            With c
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                .Filter = "JPEG (*.JPG;*.JPEG;*.JPE)|*.jpg;*.jpeg;*.jpe"
                .FileName = ""
                .FilterIndex = 2
                .RestoreDirectory = True

            End With

            ' The dialog result is not checked. FileName was set to "" before showing it, so a
            ' cancelled dialog leaves b empty and the If below skips the save.
            c.ShowDialog()
            b = c.FileName

            If Not b = "" Then
                Dim sLogoWritePath As String = My.Application.DataLink.fullLogoPath

                Dim bmp As Bitmap = New System.Drawing.Bitmap(b)


                ' The chosen JPEG is always re-encoded as PNG at the DataLink logo path,
                ' overwriting any earlier logo, and SaveME then persists the settings.
                bmp.Save(sLogoWritePath, System.Drawing.Imaging.ImageFormat.Png)
                mdb.SaveME()
                MsgBox("Image Loaded", MsgBoxStyle.Information, "Image")
                bmp.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub lnkCdKey_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        launchLink("http://www.product.example/download.aspx")
    End Sub

    Private Sub cmdQuickPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuickPaste.Click
        Try
            ' Cancelling the InputBox or pasting nothing returns "", which exits without touching
            ' the key boxes.
            Dim i As String = InputBox("Please paste KeyCode (including hyphens)", "Paste KeyCode")
            If i = "" Then Exit Sub
            QuickPasteDecompile(i)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fill key controls with key code
    ''' </summary>
    ''' <param name="code"></param>
    ''' <remarks></remarks>
    Private Sub QuickPasteDecompile(ByVal code As String)
        ' Expects four groups of four characters with one separator after each of the first three
        ' groups, 19 characters in total. For "AAAA-BBBB-CCCC-DDDD", Mid takes positions 1, 6, 11
        ' and 16 and skips 5, 10 and 15. Those skipped characters are not checked, so any
        ' separator passes.
        Dim s As String = Trim(code)
        If Not Len(s) = 19 Then Throw New Exception("Invalid Code")
        txtKey1.Text = Mid(s, 1, 4)
        txtKey2.Text = Mid(s, 6, 4)
        txtKey3.Text = Mid(s, 11, 4)
        txtKey4.Text = Mid(s, 16, 4)
    End Sub

    Private Sub cmdSaveDifferentLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveDifferentLocation.Click
        Try
            Dim b As String = ""
            Dim c As New SaveFileDialog
            With c
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                .Filter = "Time Sheet Database (*.dat)|*.dat"
                .FileName = "tsdb.dat"
                .FilterIndex = 2
                .RestoreDirectory = True

            End With

            ' Cancelling exits before anything is copied or changed.
            If c.ShowDialog() <> DialogResult.OK Then Exit Sub
            b = c.FileName
            b = b.Replace(IO.Path.DirectorySeparatorChar & "tsdb.dat", "")

            If Not b = "" Then
                'write the new file to the new location
                Dim f As New IO.FileInfo(My.Application.DataLink.DB_FullPath)
                ' The copy must come before RefreshDatabase, because DB_FullPath still points at
                ' the current file here. The overwrite flag replaces any tsdb.dat already in the
                ' target folder.
                f.CopyTo(c.FileName, True)
                My.Application.DataLink.RefreshDatabase(b)
                'save the local settings file to the directory
                mdb.SaveME()
                MsgBox("Database Saved to new location", MsgBoxStyle.Information, "Database")
                txtDatabasePath.Text = b
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
