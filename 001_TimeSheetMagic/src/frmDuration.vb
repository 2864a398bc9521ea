''' <summary>
''' A dialog that edits a time entry as a clock start time plus a duration. The constructor splits
''' the given start into 12-hour hour, minute and AM/PM, and splits the start-to-finish gap into
''' whole hours and leftover minutes. On OK, validateform checks the fields, then cmdOk_Click
''' rebuilds the start and adds the duration to get the finish. It then sets OkClicked and closes,
''' leaving the results in the public fields.
''' </summary>
Public Class frmDuration
    Public mStartDate, mFinishDate As Date
    Public OkClicked As Boolean = False

    Public Sub New(ByVal startDate As Date, ByVal finishDate As Date)
        MyBase.New()
        InitializeComponent()
        Try
            mStartDate = startDate
            ' The "hh" format gives the 12-hour hour, so 14:05 shows as 2 after CInt drops the
            ' leading zero.
            cmbHour.Text = CInt(Format(startDate, "hh"))
            ' AM/PM comes from the 24-hour "HH" value, because "hh" alone cannot tell morning from
            ' afternoon.
            If CInt(Format(startDate, "HH")) >= 12 Then
                cmboAmPm.Text = "PM"
            Else
                cmboAmPm.Text = "AM"
            End If
            cmbMinute.Text = Format(startDate, "mm")
            Dim vDurationMinute As Integer = DateDiff(DateInterval.Minute, startDate, finishDate)
            ' Example: 135 minutes gives 2 hours and 15 minutes; Floor makes -30 minutes give -1
            ' hour and 30 minutes.
            Dim vDurationHour As Integer = Math.Floor(vDurationMinute / 60)
            Dim vDurationMinuteRem As Integer = vDurationMinute - (vDurationHour * 60)
            ' A zero part leaves its box untouched instead of showing 0.
            If vDurationHour <> 0 Then txtDuration.Text = vDurationHour
            If vDurationMinuteRem <> 0 Then txtMinutes.Text = vDurationMinuteRem
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            If validateform() = False Then Exit Sub
            ' Only the calendar date of the original start is kept; the clock time comes from the
            ' combos, and the finish starts from that same moment.
            mStartDate = CDate(Format(mStartDate, "yyyy-MM-dd") & " " & cmbHour.Text & ":" & cmbMinute.Text & ": 00 " & cmboAmPm.Text)
            mFinishDate = CDate(Format(mStartDate, "yyyy-MM-dd") & " " & cmbHour.Text & ":" & cmbMinute.Text & ": 00 " & cmboAmPm.Text)
            mFinishDate = mFinishDate.AddHours(txtDuration.Text)
            mFinishDate = mFinishDate.AddMinutes(txtMinutes.Text)
            OkClicked = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            OkClicked = False
        End Try
    End Sub

    Private Function validateform() As Boolean
        Try
            ' Blank minutes become "00" so AddMinutes gets a number, while the duration hours stay
            ' required.
            If txtMinutes.Text = "" Then txtMinutes.Text = "00"
            If txtDuration.Text = "" Then Throw New Exception("Please enter a valid duration")
            If cmbHour.Text = "" Then Throw New Exception("Please enter a valid hour")
            If cmbMinute.Text = "" Then Throw New Exception("Please enter a valid minute")
            If AmPMSelected(cmboAmPm.Text) = False Then Throw New Exception("Please enter either AM or PM")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Private Function AmPMSelected(ByVal s As String) As Boolean
        Select Case LCase(s)
            Case "am" : Return True
            Case "pm" : Return True
        End Select
        Return False
    End Function
    Private Sub indexItemsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHour.TextChanged, cmbMinute.TextChanged
        Try
            If sender.Text <> "" Then
                If Not IsNumeric(sender.text) Then Throw New Exception("Please enter only numeric data")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub txtMinutes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinutes.TextChanged
        Try
            If sender.text <> "" Then
                If Not IsNumeric(sender.text) Then Throw New Exception("Please enter only numeric data")
                ' Values above 59 are reset to 59, which fires TextChanged again and then passes.
                If CInt(sender.text) > 59 Or sender.text < 0 Then
                    MsgBox("Please enter a valid minute number!")
                    sender.text = "59"
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
