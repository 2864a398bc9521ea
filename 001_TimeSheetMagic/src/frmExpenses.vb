''' <summary>
''' Picks an expense code with a description and an amount. OK returns them in RetunExpJob as a new
''' clsExpJob with an empty ExpJobId, which frmJob inserts on Apply; Cancel leaves it Nothing.
''' </summary>
Public Class frmExpenses
    Public RetunExpJob As clsExpJob

    Public Sub New()
        InitializeComponent()
        ' Filled here, not on Load, so frmJob can select an item before the form shows.
        Dim getData As New clsGetData
        For Each exp As clsExp In getData.GetExpenses
            lstExp.Items.Add(exp)
        Next
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim exp As clsExp = lstExp.SelectedItem
        If exp Is Nothing Then
            MsgBox("Please choose an expense code", MsgBoxStyle.Information, "Expense")
            Exit Sub
        End If
        If Not IsNumeric(txtAmount.Text) Then
            MsgBox("Please enter the amount as a number", MsgBoxStyle.Information, "Expense")
            Exit Sub
        End If
        RetunExpJob = New clsExpJob
        With RetunExpJob
            .ExpJobId = ""
            .ExpId = exp.expenseCodeId
            .ExpenseCode = exp.ExpenseCode
            .Descripion = txtExpDescription.Text
            .Amount = CDec(txtAmount.Text)
        End With
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
