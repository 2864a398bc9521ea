''' <summary>
''' Checks a key string by reading a date and three marker characters from fixed positions.
''' ValidateKeyCode builds a date from the day, month and two-digit year. It then requires the
''' characters at positions 0, 14 and 15 to match one of the two edition markers. When asked, it
''' also requires the date to fall within windowSize days before today. CheckProEdtion runs the same
''' marker check and then tells the two editions apart.
''' </summary>
Public Class clsKeyCode

    Private mKeyCodeValid As Boolean = False
    Private mLicenseNumber As String = ""
    Private windowSize As Integer = 14
    Private mProEdition As String = "xx7"
    Private mFreeEdition As String = "y2f"

    Public Function ValidateKeyCode(ByVal keycode As String, Optional ByVal checkinperiod As Boolean = False) As Boolean

        Try
            Dim d As String
            Dim dayString As String
            Dim yearString As String
            Dim monthString As String


            With keycode
                ' The day comes from positions 9 and 11, the month from 1 and 2, and the year from
                ' 5 and 7. A shorter string throws here, and the Catch turns that into False.
                dayString = .Substring(9, 1) & .Substring(11, 1)
                monthString = .Substring(1, 1) & .Substring(2, 1)
                yearString = .Substring(5, 1) & .Substring(7, 1)
            End With

            ' Builds e.g. 07/Mar/2024. MonthName needs a month from 1 to 12, and CDate parses with
            ' the current culture, so any bad part ends in the Catch and returns False.
            d = dayString & "/" & MonthName(monthString, True) & "/20" & yearString
            Dim gdate As Date = CDate(d)
            If validCheckDigit(keycode) Then

                If checkinperiod Then
                    If withInPeriod(Me.windowSize, gdate) = True Then
                        Return True
                    Else
                        Return False
                    End If
                Else

                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Function checkdigit(ByVal keycode As String) As String
        Dim digit As String
        With keycode
            digit = .Substring(0, 1)
            digit = digit & .Substring(14, 1)
            digit = digit & .Substring(15, 1)
        End With
        Return digit
    End Function
    Private Function validCheckDigit(ByVal keycode As String) As Boolean
        Dim d As String = checkdigit(keycode)

        ' Both markers are stored in lowercase, so the comparison ignores case.
        If LCase(d) = mProEdition Or LCase(d) = mFreeEdition Then
            Return True
        Else : Return False

        End If

    End Function
    Public Function CheckProEdtion(ByVal keycode As String) As Boolean
        If validCheckDigit(keycode) = False Then
            ' Unlike ValidateKeyCode, an invalid key raises an exception here instead of returning
            ' False.
            Throw New Exception("Invalid Keycode")
        End If

        Dim d As String = checkdigit(keycode)

        If LCase(d) = mProEdition Then
            Return True
        Else : Return False

        End If

    End Function
    Private Function withInPeriod(ByVal period As Integer, ByVal mDate As Date) As Boolean
        Dim Pdate As Date = Now.AddDays(period)
        Dim nDate As Date = Now.AddDays("-" & period)

        ' Adding period maps the window onto 0..period. With 14, a date 5 days ago gives -5+14=9,
        ' which is inside. A date 20 days ago gives -6 and one 3 days ahead gives 17, and both are
        ' outside.
        Dim a As Integer = CInt(DateDiff(DateInterval.Day, Now, mDate))

        a = period + a
        If a <= period And a >= 0 Then

            Return True
        Else : Return False
        End If
    End Function
End Class
