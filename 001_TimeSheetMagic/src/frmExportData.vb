Public Class frmExportData

    ' This object is the gateway to data access in this class.
    Private mData As New clsGetData

    ' Opens the link with the default handler registered in Windows.
    Private Sub launchLink(ByVal link As String)

        Try
            ' A failure to open the link is shown to the user rather than ending the form.
            Process.Start(link)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ' Event handler for Announce link click.  Launches the link in the default browser.
    Private Sub lnkExportData_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkExportData.LinkClicked

        launchLink("http://www.email-product.example")

    End Sub

    ' Event handler for continue button click.
    ' Shifts the user to the data selection tab, and displays the export button after
    ' the transfer.
    Private Sub cmdContinue_Click(sender As System.Object, e As System.EventArgs) Handles cmdContinue.Click
        Try
            ' The export button starts hidden and disabled; from here it is visible but only
            ' enabled once a field is selected.
            cmdSaveCSV.Visible = True
            tbMain.SelectedIndex += 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ' Event handler for form load.  Sets the banner width to the form width.
    ' Fills the tags listbox with the data it provides from the clients table.
    Private Sub frmExportData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            banner.Width = Me.Width
            fillListBOX(lstTags)
        Catch ex As Exception
            ' Unlike the other handlers, a load failure is passed on to whoever opened the form
            ' instead of being shown here.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ' Event handler for the select event.  Removes the selected item in the tag box, and
    ' moves the item into the user selection box.  Also checks whether we should turn
    ' the export button on or off.
    Private Sub cmdSelect_Click(sender As System.Object, e As System.EventArgs) Handles cmdSelect.Click
        Try
            ' Does nothing when no item is selected, so clicking with an empty selection is
            ' harmless.
            If lstTags.SelectedIndex < 0 Then Exit Sub
            If lstTags.SelectedItem Is Nothing Then Exit Sub
            lstUserSelect.Items.Add(lstTags.SelectedItem)
            ' The item was added to the other list first, because removing it here clears the
            ' selection that SelectedItem reads.
            lstTags.Items.RemoveAt(lstTags.SelectedIndex)
            Call listbox_Changed()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ' Verifies whether the export button is displayed or set enabled to true or false. 
    Private Sub listbox_Changed()

        ' if no data is selected to export, you cannot export
        If lstUserSelect.Items.Count = 0 Then
            cmdSaveCSV.Enabled = False
        Else
            cmdSaveCSV.Enabled = True
        End If

    End Sub

    ' Event handler for the unselect event.  Removes an item for the user selection listbox,
    ' and places it in the tag list
    Private Sub cmdDeSelect_Click(sender As System.Object, e As System.EventArgs) Handles cmdDeSelect.Click
        Try
            If lstUserSelect.SelectedIndex < 0 Then Exit Sub
            If lstUserSelect.SelectedItem Is Nothing Then Exit Sub
            lstTags.Items.Add(lstUserSelect.SelectedItem)
            lstUserSelect.Items.RemoveAt(lstUserSelect.SelectedIndex)
            Call listbox_Changed()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ' Event handler that is fired when the user chooses to select all of the data of the
    ' database.
    Private Sub cmdSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles cmdSelectAll.Click

        Try
            ' Select all refills from the data class instead of moving items, so any order the
            ' user already chose is replaced by the source order.
            lstUserSelect.Items.Clear()
            ' Clearing first keeps the list from holding each field twice.
            Call fillListBOX(lstUserSelect)
            lstTags.Items.Clear()
            Call listbox_Changed()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ' Fills the selected listbox with the keys located on the data class.
    Private Sub fillListBOX(ByVal listbox As ListBox)

        For Each listitem As String In mData.ClientItems()
            listbox.Items.Add(listitem)
        Next listitem
    End Sub

    ' Event handler applied to when the user selects to place all the items to remove from the 
    ' bucket and place them all back in the tag area.
    Private Sub cmdDeSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles cmdDeSelectAll.Click
        Try
            ' Deselect all rebuilds the full field list from the data class, so fields moved one
            ' by one are never duplicated here.
            lstTags.Items.Clear()
            Call fillListBOX(lstTags)
            lstUserSelect.Items.Clear()
            Call listbox_Changed()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ' Event handler for when the export data button is clicked.
    ' The data fields that are contained in the userselect listbox are taken into a collection.
    ' Once that's been figured out, its passed to the mData object to make the CSV list of data.  
    ' After this, the list is passed to the data saving object.  This object handles the save dialogue as well.
    Private Sub cmdSaveCSV_Click(sender As System.Object, e As System.EventArgs) Handles cmdSaveCSV.Click

        Try
            Dim coll As New Collection
            ' The export columns follow the order of this list, which is the order the user moved
            ' the fields over.
            For Each key As String In lstUserSelect.Items
                coll.Add(key)
            Next key

            Dim content As String = mData.ExportData_CSV(coll, "tblClients", "")
            Dim dialog As New SaveFileDialog
            With dialog
                .Filter = "CSV (*.CSV)|*.csv"
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                Dim res As DialogResult
                res = .ShowDialog()
                ' On cancel nothing is written, though the CSV text has already been built.
                If res = Windows.Forms.DialogResult.Cancel Then Exit Sub

                ' An empty file name skips the save and the confirmation.
                If .FileName <> "" Then
                    Dim dataSaver As New clsSaveData
                    dataSaver.SaveToFileSales(.FileName, content)
                    MsgBox("file saved!", MsgBoxStyle.Information, "Output Saved")
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ' Event handler.  When clicked, the dialogue closes.
    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
