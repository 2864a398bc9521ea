''' <summary>
''' Builds a 19-character key of four hyphen-separated blocks from today's date and random letters
''' and digits. buildFreeEditionKey joins a month block, a year block, a day block and a trailing
''' block. Each block helper pads or slices its part of the date and takes random filler characters
''' from returnKey. Every block is uppercased before it is joined.
''' </summary>
Public Class clsKeyBuilder
    Public Function buildFreeEditionKey() As String

        Dim mKeyCode As String
        ' Layout, e.g. on 7 March 2024: Y03?-?2?4-?0?7-??2F, where ? marks a random letter or
        ' digit.
        mKeyCode = keyBlockMonth("Y") & "-" & keyBlockYear() & "-" & keyBlockDay() & "-" & random("2F")

        Return mKeyCode

    End Function
    Private Function checkdigit(ByVal R As String) As String
        Dim digit As String
        digit = Me.returnKey(2)
        digit = digit & R

        Return digit
    End Function
    Private Function random(ByVal R As String)

        Return UCase((Me.returnKey(2) & R))


    End Function


    Private Function keyBlockDay() As String
        Dim tday As String

        tday = CStr(Now.Day)
        ' The string is compared as a number, so day 7 becomes "07" and both Mid calls below
        ' always find a digit.
        If tday < 10 Then
            tday = 0 & tday
        End If

        Dim block As String

        block = Me.returnKey(1) & Mid(tday, 1, 1)
        block = block & Me.returnKey(1) & Mid(tday, 2, 1)

        Return UCase(block)
    End Function
    Private Function keyBlockMonth(ByVal R As String) As String

        Dim tmonth As String

        tmonth = CStr(Now.Month)
        If tmonth < 10 Then
            tmonth = 0 & tmonth
        End If

        Dim block As String
        block = R & tmonth & Me.returnKey(1)

        Return UCase(block)
    End Function
    Private Function keyBlockYear() As String

        Dim block As String
        Dim myear As String

        ' Keeps the last two digits of the year, e.g. 2024 gives "24".
        myear = Mid(CStr(Now.Year), 3)

        block = Me.returnKey(1) & Mid(myear, 1, 1)
        block = block & Me.returnKey(1) & Mid(myear, 2)

        Return UCase(block)
    End Function
    Private Function returnKey(ByVal n As Integer) As String

        Dim randomkey As String = ""
        Dim temp
        Dim tempC

        For counter = 0 To n - 1

            ' Draws a value from 1 to 122 and redraws until it is the code of 0-9, A-Z or a-z, so
            ' only letters and digits are returned.
            temp = Int(Rnd() * 122) + 1
            Do While (temp < 48) Or ((temp > 57) And (temp < 65)) Or ((temp > 90) And (temp < 97)) Or (temp > 122)
                temp = Int(Rnd() * 122) + 1
            Loop
            tempC = Chr(temp)
            randomkey = randomkey & tempC
        Next
        Return randomkey
    End Function

End Class
