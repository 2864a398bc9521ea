''' <summary>
''' Pairs a display name with a numeric region id, and displays as the name.
''' </summary>
Public Class clsRegionalLocale
    Public RegionalName As String
    Public RegionalID As Integer

    Public Sub New(ByVal name As String, ByVal id As Integer)
        RegionalID = id
        RegionalName = name
    End Sub

    Public Overrides Function ToString() As String
        Return RegionalName
    End Function
End Class
