''' <summary>
''' Lets the user pick a client from a list and hands the choice back through RETURNclient, which
''' the caller reads after the form closes. On load the list is filled from clsGetData.Clients with
''' False, and the all button reloads it with True. Selecting a row stores it in RETURNclient,
''' double-clicking also closes the form, OK closes keeping the last selection, and Cancel clears it
''' before closing.
''' </summary>
Public Class frmSelectClient

    ''' <summary>
    ''' Starts as Nothing and is set only when a row is selected, so callers must check for Nothing
    ''' after the form closes.
    ''' </summary>
    Public RETURNclient As clsClients

    Private Sub cmdOk_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmSelectClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getClients(False)
    End Sub

    Private Sub getClients(ByVal showunactive As Boolean)
        Dim dataGetter As New clsGetData
        ' Cleared first so switching to the full list replaces the rows instead of adding to them.
        lstClients.Items.Clear()

        For Each c As clsClients In dataGetter.Clients(showunactive)
            lstClients.Items.Add(c)
        Next
    End Sub

    Private Sub lstClients_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstClients.DoubleClick
        Dim SelectedClient As clsClients = lstClients.SelectedItem
        If SelectedClient IsNot Nothing Then
            RETURNclient = SelectedClient

            Me.Close()
        End If
    End Sub

    Private Sub lstClients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstClients.SelectedIndexChanged
        Dim SelectedClient As clsClients = lstClients.SelectedItem
        If SelectedClient IsNot Nothing Then
            RETURNclient = SelectedClient
        End If
    End Sub

    Private Sub cmdAllEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllEmployees.Click
        getClients(True)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cleared here so a row highlighted before Cancel is not returned.
        RETURNclient = Nothing
        Me.Close()
    End Sub

    Private Sub cmdOk_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
End Class
