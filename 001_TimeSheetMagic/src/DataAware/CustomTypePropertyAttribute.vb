' Adds to the column mapping the name of a property to read from the object that the mapped
' property returns; DataCustomTypeProperty copies SubProperty from it.
Namespace DataAware
Public Class CustomTypePropertyAttribute
    Inherits PropertyAttribute

    Private mSubProperty As String

    Public Sub New(ByVal col As String, ByVal subProperty As String)
        MyBase.New(col)
        mSubProperty = subProperty
    End Sub

    Public ReadOnly Property SubProperty() As String
        Get
            Return mSubProperty
        End Get
    End Property
End Class
End Namespace
