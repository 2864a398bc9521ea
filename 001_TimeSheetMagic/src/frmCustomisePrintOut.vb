' Shows report print options and tax settings in controls and writes them back into the shared
' data link and the tax object. On load the controls are filled from the data link, and the tax
' object is fetched through a calculations instance. Apply copies the controls back, hands the tax
' object to the calculations instance and calls SaveME. The logo button and the four privacy
' checkboxes write straight away, so Cancel does not undo them. A pro-edition check on the data
' link's CDKey gates the tax panel.
Imports System.IO
Imports System.Math
Public Class frmCustomisePrintOut
    ''' <summary>
    ''' Initialised from My.Application.DataLink, so this field and the direct
    ''' My.Application.DataLink calls below work on the same object.
    ''' </summary>
    Private mDb As clsDatalink = My.Application.DataLink
    Private mCompany As clsMyCompany

    Dim mCalc As New clsCalculations
    Private mTax As clsTax

    Public Sub New(ByVal company As clsMyCompany)
        InitializeComponent()
        mCompany = company
    End Sub
    Private Sub cmdCompanyLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompanyLogo.Click
        Try

            Dim fileToOpen As String = ""
            Dim open As New OpenFileDialog()    'Create Dialog
            With open
                .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                .Filter = "JPEG (*.JPG;*.JPEG;*.JPE)|*.jpg;*.jpeg;*.jpe"
                ' FileName starts empty, so if the dialog is cancelled fileToOpen stays "" and the
                ' If below skips the save.
                .FileName = ""
                .FilterIndex = 2
                .RestoreDirectory = True
            End With
            open.ShowDialog()
            fileToOpen = open.FileName
            If fileToOpen <> "" Then
                Dim path As String = My.Application.DataLink.fullLogoPath
                ' The chosen JPEG is loaded and re-encoded as PNG over the configured logo path.
                Dim m_pseudoBitmap As Bitmap = New Bitmap(fileToOpen)
                m_pseudoBitmap.Save(path, Imaging.ImageFormat.Png)
                ' SaveME runs at once, so the new logo does not wait for Apply.
                mDb.SaveME()
                MsgBox("Image Loaded", vbInformation + vbOKOnly, "Image")
                m_pseudoBitmap.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmCustomisePrintOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With mDb
                txtStandardComment.Text = .ReportSettings_Comment


                If .ReportSettings_PrintLogo = True Then
                    chkPrintCompanyLogo.CheckState = CheckState.Checked
                Else
                    chkPrintCompanyLogo.CheckState = CheckState.Unchecked
                End If
                txtSheetHeader.Text = .ReportSettings_Header

                'Get Tax 
                mTax = mCalc.Tax
                ' Index 0 stays selected when the stored TaxType matches no item in the loop
                ' below.
                cmbType.SelectedIndex = 0
                With mTax
                    txtTaxName.Text = .TaxName
                    txtTaxNumber.Text = .TaxNumber
                    txtOtherInfo.Text = .TaxOther
                    ' Round on 0.125 gives 0.12, because it rounds midpoints to even. Setting the
                    ' text also runs txtPercentage_TextChanged.
                    txtPercentage.Text = Round(.TaxValue, 2)

                    ' The match ignores case, so a stored "ABC" selects an item "abc". If several
                    ' items match, the last one wins.
                    For Each item As String In cmbType.Items
                        If LCase(item) = LCase(.TaxType) Then
                            cmbType.SelectedItem = item
                        End If
                    Next

                    If .TaxEnabled = False Then
                        pnlPercentageMarkup.Enabled = False
                        ' Setting CheckState fires chkPercentageBased_CheckedChanged. For a pro
                        ' key that handler also sets the panel state and focuses txtTaxName.
                        chkPercentageBased.CheckState = CheckState.Unchecked
                    Else
                        chkPercentageBased.CheckState = CheckState.Checked
                        pnlPercentageMarkup.Enabled = True
                    End If
                End With

                'privacy options
                With My.Application.DataLink
                    ' Setting Checked here fires each checkbox's CheckedChanged handler, which
                    ' writes the same value back into the data link.
                    chkCategoryInfo.Checked = .ReportSettings_Dont_PrintCategory
                    chkEmployeeInfo.Checked = .ReportSettings_Dont_PrintEmployeeName
                    chkFinishInfo.Checked = .ReportSettings_Dont_PrintFinishTime
                    chkStartInfo.Checked = .ReportSettings_Dont_PrintStartTime

                    chkPrintComment.Checked = .ReportSettings_PrintComment

                End With

            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub cmdApplyChanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyChanges.Click
        Try

            With mDb
                .ReportSettings_Comment = txtStandardComment.Text
                .ReportSettings_Header = txtSheetHeader.Text
                .ReportSettings_PrintLogo = chkPrintCompanyLogo.CheckState
                .ReportSettings_PrintComment = chkPrintComment.Checked
            End With

            ' The panel's Enabled state decides whether tax fields are copied, not the checkbox.
            ' When disabled, only TaxEnabled is cleared and the other tax fields keep their
            ' previous values.
            If pnlPercentageMarkup.Enabled = True Then
                'get tax settings
                With mTax
                    .TaxName = txtTaxName.Text
                    .TaxType = cmbType.SelectedItem
                    If Trim(txtPercentage.Text) = "" Then
                        ' A blank box becomes "0", which passes the TextChanged check and converts
                        ' to 0 below.
                        txtPercentage.Text = 0
                    End If
                    ' Non-numeric text makes CDec throw here. The mDb settings above are already
                    ' assigned but not yet saved; the message is shown and the form stays open.
                    .TaxValue = CDec(txtPercentage.Text)
                    .TaxEnabled = True
                    .TaxNumber = txtTaxNumber.Text
                    .TaxOther = txtOtherInfo.Text

                End With
            Else
                mTax.TaxEnabled = False
            End If
            ' The edited tax object is assigned back before SaveME so the calculations instance
            ' holds the new values.
            mCalc.Tax = mTax
            mDb.SaveME()

            ' Reached only when nothing above threw, so a failed conversion leaves the form open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub chkPercentageBased_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPercentageBased.CheckedChanged
        Try
            ' Without a pro key the box is forced back to Unchecked. That re-enters this handler
            ' once, and the second pass changes nothing.
            If My.Application.isProEdition(My.Application.DataLink.CDKey) = False Then
                'This feature is only for pro editions
                chkPercentageBased.CheckState = CheckState.Unchecked

            Else

                If chkPercentageBased.CheckState = CheckState.Checked Then

                    pnlPercentageMarkup.Enabled = True
                    txtTaxName.Focus()
                Else
                    pnlPercentageMarkup.Enabled = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub txtPercentage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPercentage.TextChanged
        ' Checks the box after each edit. Any conversion failure or negative value shows a message
        ' and resets the text to 0, which re-runs this handler with a valid value.
        Try

            If sender.text = "" Then
                Exit Sub
            End If

            CStr(sender.text).Replace("%", "0")
            ' CDec throws on text such as "-" or "abc", so partial input is replaced by 0. "-5"
            ' converts but is negative, so it raises the message and is also reset to 0.
            If CDec(sender.text) < 0 Then
                Throw New Exception("Sorry Value must be greater than 0")
            End If
            If Not IsNumeric(CDec(sender.text)) Then
                sender.text = ""
            End If
            Round(CDec(sender.text), 2)
        Catch ex As Exception
            MsgBox(ex.Message)
            sender.text = 0
        End Try


    End Sub

    ''' <summary>
    ''' Only shows the message. The actual unchecking happens in chkPercentageBased_CheckedChanged.
    ''' </summary>
    Private Sub chkPercentageBased_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPercentageBased.Click
        If My.Application.isProEdition(My.Application.DataLink.CDKey) = False Then
            MsgBox("Sorry this feature is only available in the Professional Edition")

        End If
    End Sub

    ''' <summary>
    ''' The four privacy handlers write the checked value straight into the data link's Dont_Print
    ''' properties, so a change is kept even if the form is cancelled.
    ''' </summary>
    Private Sub chkEmployeeInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEmployeeInfo.CheckedChanged
        Try
            With My.Application.DataLink
                .ReportSettings_Dont_PrintEmployeeName = sender.checked
            End With

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkStartInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStartInfo.CheckedChanged
        Try
            With My.Application.DataLink
                .ReportSettings_Dont_PrintStartTime = sender.checked
            End With

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkFinishInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFinishInfo.CheckedChanged
        Try
            With My.Application.DataLink
                .ReportSettings_Dont_PrintFinishTime = sender.checked
            End With

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub chkCategoryInfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCategoryInfo.CheckedChanged
        Try
            With My.Application.DataLink
                .ReportSettings_Dont_PrintCategory = sender.checked

            End With

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
End Class
