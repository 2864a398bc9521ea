''' <summary>
''' Writes a string to a file through the Visual Basic file-number API, replacing existing content,
''' and rethrows failures with ": Save error" appended.
''' </summary>
Public Class clsSaveData

    Public Sub SaveToFileSales(ByVal Filename As String, ByVal data As String)
        Try
            Dim intFileNo As String
            'Save text to a file
            intFileNo = Filename
            FileOpen(1, intFileNo, OpenMode.Output)
            Print(1, data)
            FileClose(1)

        Catch ex As Exception
            FileClose(1)
            Throw New System.Exception(ex.Message + ": Save error")
        End Try

    End Sub

End Class
