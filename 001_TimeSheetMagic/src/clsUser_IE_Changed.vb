''' <summary>
''' Tells the open forms that the user changed something another form shows, by a key such as
''' "reference" or "senttoprinter". One instance is shared through My.Application.User_IE.
''' </summary>
Public Class clsUser_IE_Changed
    Public Event IE_Changed(ByVal keyID As String)

    Public Sub raiseIEevent(ByVal keyID As String)
        RaiseEvent IE_Changed(keyID)
    End Sub
End Class
