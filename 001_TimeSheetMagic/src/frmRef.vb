''' <summary>
''' Lets the user view, add and remove references in lstRef. On load and after each successful add
''' or remove, getRef reloads the list from clsGetData. Each change is written through a new
''' clsUpdateData and then announced with raiseIEevent("reference") on the application-wide User_IE
''' object. Exceptions from either change are shown in a message box.
''' </summary>
Public Class frmRef

    Private getData As New clsGetData

    Private WithEvents updateOtherForms As clsUser_IE_Changed = My.Application.User_IE

    Private Sub frmRef_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getRef()
    End Sub

    Private Sub getRef()
        ' Clearing first keeps repeated reloads from adding the same entries twice.
        lstRef.Items.Clear()
        For Each refe As clsReference In getData.GetReferences(True)
            lstRef.Items.Add(refe)
        Next
        ' Setting SelectedIndex to 0 on an empty list would throw, so the first entry is selected
        ' only when one exists.
        If lstRef.Items.Count > 0 Then
            lstRef.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub

    Private Sub RemoveReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveReferenceToolStripMenuItem.Click
        Try
            Dim removeRef As clsReference = lstRef.SelectedItem
            If removeRef Is Nothing Then Return
            Dim result As MsgBoxResult = MsgBox("Are you sure you would like to remove this reference?", MsgBoxStyle.OkCancel, "Remove Reference")
            If result = MsgBoxResult.Ok Then
                Dim updatedata As New clsUpdateData
                updatedata.tryandremoveReference(removeRef)
                getRef()
                updateOtherForms.raiseIEevent("reference")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdAddRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRef.Click
        Try
            Dim addref As String = InputBox("Please enter a new category", "Category")
            ' InputBox returns an empty string on Cancel, so both Cancel and blank input add
            ' nothing.
            If addref = "" Then Return
            Dim newref As New clsReference
            With newref
                .Ref = addref
                .Active = True
            End With
            Dim updatedata As New clsUpdateData
            With updatedata
                .Add_A_New_Reference(newref)
            End With
            getRef()
            updateOtherForms.raiseIEevent("reference")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
