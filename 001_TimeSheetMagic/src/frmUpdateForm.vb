''' <summary>
''' Yes/no dialog that fades in and stores the answer in UserSelectedYes, which the caller reads
''' after the form closes. Load takes the starting opacity and starts the timer, and each tick
''' raises the opacity until the form is fully opaque. The checkbox writes the DontCheckForUpdate
''' setting on the application's DataLink and saves it at once.
''' </summary>
Public Class frmUpdateForm
    ''' <summary>
    ''' Defaults to False, so closing the form without either button counts as No.
    ''' </summary>
    Public UserSelectedYes As Boolean = False
    Dim mOpt As Decimal

    Private Sub cmdYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYes.Click
        UserSelectedYes = True
        Me.Close()
    End Sub

    Private Sub cmdNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNo.Click
        Me.UserSelectedYes = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each 80 ms tick adds 0.05. Starting from 0.05, the running value reaches 1 after 19 ticks;
    ''' that tick makes the form opaque and stops the timer.
    ''' </summary>
    Private Sub ticker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ticker.Tick
        mOpt = mOpt + 0.05
        If mOpt < 1 Then
            Me.Opacity = mOpt
        Else
            Me.Opacity = 1
            ticker.Enabled = False
        End If
    End Sub

    Private Sub frmUpdateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fade starts from whatever opacity the form already has when it loads.
        mOpt = Me.Opacity
        ticker.Enabled = True
    End Sub

    Private Sub chkCheckforupdates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckforupdates.CheckedChanged
        ' A checked box sets DontCheckForUpdate to True, and SaveME saves either state each time
        ' the box is toggled.
        If chkCheckforupdates.CheckState = CheckState.Checked Then
            My.Application.DataLink.DontCheckForUpdate = True
        Else
            My.Application.DataLink.DontCheckForUpdate = False
        End If
        My.Application.DataLink.SaveME()
    End Sub
End Class
