''' <summary>
''' Says that the trial has ended and offers the upgrade page that frmMdi's upgrade item opens.
''' </summary>
Public Class frmTrailEditionSplash
    Private Sub lnkUpgrade_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpgrade.LinkClicked
        Try
            Process.Start("http://www.vendor.example/proedition.htm")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
