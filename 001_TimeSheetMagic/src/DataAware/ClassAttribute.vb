' Attribute limited to classes that carries a single table name string, set once by its
' constructor and exposed read-only.
Namespace DataAware
<AttributeUsage(AttributeTargets.Class)> _
Public Class ClassAttribute
    Inherits Attribute

    Private mTableName As String

    Public Sub New(ByVal table As String)
        mTableName = table
    End Sub

    Public ReadOnly Property TableName() As String
        Get
            Return mTableName
        End Get
    End Property

End Class
End Namespace
