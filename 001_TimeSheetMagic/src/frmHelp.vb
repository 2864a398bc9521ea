' Shows a fixed help start page in an embedded browser, with back, forward, refresh, home and
' print-preview buttons over it. Form load and the Home button both go through home, and if it
' throws, the user is shown the page address instead.
Option Strict On
Option Explicit On 
Public Class frmHelp
    Dim helppath As String = "documents\help"
    Dim mdb As clsDatalink = My.Application.DataLink
    ''' <summary>
    ''' Used both as the browser's start page and as the fallback address quoted in error messages.
    ''' </summary>
    Dim mWebStartPageMain As String = "http://www.help-site.example/help/tsm_help/main/welcome.htm"

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            home()
        Catch ex As Exception
            MsgBox("Error Loading web page you can view this page at " & vbCrLf & mWebStartPageMain)
        End Try
      
    End Sub
    ''' <summary>
    ''' A malformed address makes the Uri constructor throw, which both callers catch and report.
    ''' </summary>
    Private Sub home()
        Dim u As New Uri(mWebStartPageMain)
        u = New Uri(mWebStartPageMain)
        webHelpMain.Url = u
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Try
            ' Errors raised by the preview dialog are shown to the user rather than left
            ' unhandled.
            webHelpMain.ShowPrintPreviewDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
      
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        webHelpMain.GoBack()
    End Sub

    Private Sub cmdForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdForward.Click
        webHelpMain.GoForward()

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Reloads whatever page the browser currently shows, not necessarily the start page.
        webHelpMain.Refresh()

    End Sub

    Private Sub cmdHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHome.Click
        Try
            home()
        Catch ex As Exception
            MsgBox("Error Loading web page you can view this page at " & vbCrLf & mWebStartPageMain)
        End Try
    End Sub
End Class
