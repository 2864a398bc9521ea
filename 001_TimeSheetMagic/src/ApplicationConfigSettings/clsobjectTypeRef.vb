Namespace ApplicationConfigSettings
    ''' <summary>
    ''' One attributed property of an ObjectReflection object: its column name and value.
    ''' </summary>
    Public Class clsobjectTypeRef
        Public Name As String
        Public paramater As Object
    End Class
End Namespace
