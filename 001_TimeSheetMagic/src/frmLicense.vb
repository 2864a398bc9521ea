''' <summary>
''' Lets the user enter a product key as four text-box parts, or paste it as one hyphenated code
''' that is split into those boxes. On Activate, the parts are joined, checked with the clsKeyCode
''' instance, and stored in My.Application.DataLink.CDKey before SaveME is called. A key is refused
''' if the stored key is already Pro, and a Pro key first opens the upgrade dialog. On load, the
''' form shows the currently stored key.
''' </summary>
Public Class frmLicense
    Dim keycode As New clsKeyCode

    Private Function buildKeyCode() As String
        Dim strKeyCode As String = ""
        ' Parts are joined in Tag order 1 to 4, not in the panel's control order, and Exit For
        ' takes only the first box matching each tag.
        For i = 1 To 4
            For Each c As Control In pnlKey.Controls
                If TypeOf c Is TextBox Then
                    If CInt(CType(c, TextBox).Tag) = i Then
                        ' No hyphens are added, so "ABCD", "EFGH", "IJKL", "MNOP" gives
                        ' "ABCDEFGHIJKLMNOP".
                        strKeyCode &= CType(c, TextBox).Text
                        Exit For
                    End If
                End If
            Next c
        Next

        Return strKeyCode
    End Function

    Private Sub cmdQuickPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuickPaste.Click
        Try
            Dim strCode As String = InputBox("Please paste KeyCode (including hyphens)", "Paste KeyCode")
            ' An empty answer, from Cancel or blank input, changes nothing.
            If strCode = "" Then
                Exit Sub
            End If

            QuickPasteDecompile(strCode)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub QuickPasteDecompile(ByVal code As String)
        Dim strTemp As String = Trim(code)
        ' 19 is four 4-character groups plus three separators; the separator characters themselves
        ' are never checked.
        If Not Len(strTemp) = 19 Then
            'Invalid Code
            Throw New Exception("Invalid Code")
        End If

        ' For "ABCD-EFGH-IJKL-MNOP", the 1-based starts 1, 6, 11 and 16 skip the separators.
        txtKey1.Text = Mid(strTemp, 1, 4)
        txtKey2.Text = Mid(strTemp, 6, 4)
        txtKey3.Text = Mid(strTemp, 11, 4)
        txtKey4.Text = Mid(strTemp, 16, 4)
    End Sub

    Private Sub cmdActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivate.Click
        Try
            Dim key As String = buildKeyCode()
            If keycode.ValidateKeyCode(key, False) = False Then
                MsgBox("The Keycode you entered is not valid!" & vbCrLf & _
                "Please enter a valid keycode to continue", MsgBoxStyle.Critical, "PRODUCT KEY")
                Dim rslt As MsgBoxResult = MsgBox("Would you like to try again?", MsgBoxStyle.YesNo, "Try again?")
                ' Answering Yes keeps the form open for another attempt.
                If rslt = MsgBoxResult.No Then
                    Me.Close()
                    Exit Sub
                End If

            Else
                ' The stored key is checked first, so an existing Pro key is never replaced.
                If keycode.CheckProEdtion(My.Application.DataLink.CDKey) = True Then
                    MsgBox("You already have the Pro Edition installed!", MsgBoxStyle.Information, "Installed")
                    Exit Sub
                End If
                If keycode.CheckProEdtion(key) = True Then
                    Dim qAsk As New frmFlashUpgrade
                    qAsk.ShowDialog()
                End If
                ' The key is saved whatever the upgrade dialog returned.
                My.Application.DataLink.CDKey = key
                Call My.Application.DataLink.SaveME()
                MsgBox("You will need to restart this application for some changes to take affect", MsgBoxStyle.Information, "Changes")
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblLicense.Text = My.Application.DataLink.CDKey
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
