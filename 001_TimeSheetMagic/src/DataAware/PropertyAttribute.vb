' Maps a property to a column by name; Parse searches for this type, so subclass attributes are
' matched too.
Namespace DataAware
<AttributeUsage(AttributeTargets.Property)> _
Public Class PropertyAttribute
    Inherits Attribute

    Private mColumnName As String

    Public Sub New(ByVal col As String)
        mColumnName = col
    End Sub

    Public ReadOnly Property ColumnName() As String
        Get
            Return mColumnName
        End Get
    End Property

End Class
End Namespace
