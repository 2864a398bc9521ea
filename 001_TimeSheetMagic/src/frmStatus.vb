''' <summary>
''' Shows the status entries in a list box and lets the user add, rename or remove them. loadme
''' reads the status collection from clsGetData, refills the list and selects the first entry. Each
''' edit is saved through clsUpdateData, then the list is reloaded and raiseIEevent("status") is
''' called on the application-wide User_IE object. Every handler catches exceptions and shows the
''' message in a message box instead of passing them on.
''' </summary>
Public Class frmStatus

    Dim mgetclients As clsGetData = New clsGetData
    Dim mStatusCol As Collection
    Dim updatedata As clsUpdateData = New clsUpdateData
    Private WithEvents updateOtherForms As clsUser_IE_Changed = My.Application.User_IE

    Private Sub frmStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadme()
    End Sub

    Private Sub loadme()
        Try

            mStatusCol = mgetclients.Status
            ' The list is cleared before it is refilled, so calling loadme after each edit
            ' replaces the items instead of adding duplicates.
            lstStatus.Items.Clear()
            For Each Status As clsStatus In mStatusCol
                lstStatus.Items.Add(Status)
            Next
            ' The first entry is selected only when the list has items, so an empty collection
            ' leaves nothing selected.
            If lstStatus.Items.Count > 0 Then
                lstStatus.SelectedIndex = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameToolStripMenuItem.Click
        Try
            Dim thisstatus As clsStatus = lstStatus.SelectedItem
            If thisstatus Is Nothing Then
                Exit Sub
            End If

            Dim myinput As String
            ' The prompt starts with the current name, and a blank or whitespace-only reply exits
            ' without saving.
            myinput = InputBox("Please enter new status name", "New Status", thisstatus.status)

            'Make sure there is a name
            If Trim(myinput) = "" Then
                Exit Sub
            End If

            ' The selected object is changed in place before it is saved, and loadme then rebuilds
            ' the list from the data.
            thisstatus.status = Trim(myinput)
            updatedata.UpdateSatus(thisstatus)
            loadme()
            updateOtherForms.raiseIEevent("status")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        Try
            Dim thisiStatus As clsStatus = lstStatus.SelectedItem
            If thisiStatus Is Nothing Then
                Exit Sub
            End If
            'Make sure that this is not the default status, or internal.
            If thisiStatus.statusID <= 3 Then
                MsgBox("Sorry this status may not be removed", MsgBoxStyle.Information, "Sorry Mate")
                Exit Sub
            End If

            updatedata.removeStatus(thisiStatus)
            loadme()
            updateOtherForms.raiseIEevent("status")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRef.Click
        Try
            Dim myinput As String
            ' The reply is trimmed before the check, so an input of spaces only becomes "" and
            ' adds nothing.
            myinput = Trim(InputBox("Please enter a name", "Name", "My new status"))

            If myinput = "" Then
                Exit Sub
            End If

            Dim mystatus As clsStatus = New clsStatus(myinput)
            updatedata.addStatus(mystatus)
            loadme()
            updateOtherForms.raiseIEevent("status")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
End Class
