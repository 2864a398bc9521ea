''' <summary>
''' Enforces trial limits through values kept on the shared DataLink object and saved with SaveME
''' after each change; any exception makes TrialFinished report False and FreeEdCount return 120.
''' </summary>
Public Class clsFreeEdition
    Private mdb As clsDatalink = My.Application.DataLink
    Dim freeTime As Integer = 10

    Public Function TrialFinished() As Boolean
        Try

            If mdb.TrialTimeFinised = True Then Return True
            ' For a Date, = Nothing compares with the default value, so an unset install date is
            ' stamped with the current time.
            If mdb.setupdate = Nothing Then
                mdb.setupdate = Now
                mdb.SaveME()
            End If
            If (Now - mdb.setupdate).TotalDays >= 30 Then
                mdb.TrialTimeFinised = True
                mdb.SaveME()
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function FreeEdCount(ByVal countDown As Integer) As Integer
        Try
            Dim count As Integer = mdb.FreeEditionCountDown
            If count = Nothing Then
                count = freeTime
            ElseIf count >= 120 Or count <= 0 Then
                FreeEdCount = 120
            End If
            count = count + 1

            ' With countDown 5 and a stored 20, count becomes 21, and 21 >= 15 gives 16, which is
            ' returned; a stored 0 becomes 11, below 15, so the result is 5 and the method returns
            ' 120.
            If count >= (freeTime + countDown) Then
                FreeEdCount = count - countDown
            Else
                FreeEdCount = countDown
            End If
            mdb.FreeEditionCountDown = count
            mdb.SaveME()
            If FreeEdCount < 10 Then Return 120
        Catch ex As Exception
            Return 120
        End Try
    End Function
End Class
