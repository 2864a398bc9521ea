''' <summary>
''' Lets the user pick a client and name a project, then saves the project and opens it in a project
''' window. On load the combo is filled with clients from clsGetData. Each selection change stores
''' the chosen client in mClient, and create reads its ClientID. Errors in load, selection and
''' create are shown in a message box instead of being raised.
''' </summary>
Public Class frmNewProject


    Dim mdb As clsDatalink = My.Application.DataLink
    Dim mClient As clsClients

    Private Sub frmNewProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            getAllClients()

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing first means a refill after adding a client doesn't duplicate entries. Selecting
    ''' index 0 raises SelectedIndexChanged, which sets mClient, so create has a client even if the
    ''' user never touches the combo.
    ''' </summary>
    Private Function getAllClients()

        'Remove any clients that are already in the client list
        cmbCompanies.Items.Clear()

        Dim conn As New clsGetData
        Dim Client As clsClients
        For Each Client In conn.Clients(False)
            cmbCompanies.Items.Add(Client)
        Next


        If cmbCompanies.Items.Count > 0 Then
            cmbCompanies.SelectedIndex = 0
        End If

    End Function

    Private Sub cmdCreateProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateProject.Click
        Try
            'We can't make a valid project without a client...
            If cmbCompanies.Items.Count <= 0 Then
                Throw New Exception("Please add a client before trying to create a new project")
            End If
            Dim obj As New clsProject
            Dim dt As New clsGetData

            With obj 'Add project details
                .AccountId = mdb.randomNumber()
                .Opendate = Now

                .status = 1
                .ProjectName = txtReference.Text
                .CompanyId = mClient.ClientID
                .mycompanyid = dt.getMYCompany.CompanyID
            End With


            'Insert sql here
            Dim sql As New TimeSheetMagic.DataAware.SqlGenerator(obj)
            ' The row is inserted before frmProject is opened with the same obj.
            With sql
                mdb.Datalayer.updatedt(.AsInsertSQL(obj))

            End With

            Dim frm As New frmProject(obj)
            frm.MdiParent = Me.MdiParent
            frm.Show()
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmbCompanies_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCompanies.SelectedIndexChanged
        Try
            ' Every item was added by getAllClients as a clsClients.
            mClient = cmbCompanies.SelectedItem

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddCompany.Click
        Dim frm As New frmClients(Nothing)
        frm.ShowDialog()
        ' Refills after the modal dialog closes, so a client added there shows up at once.
        getAllClients()
        Return

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
