' Reads a column value one level deep: the base class gets the mapped property's object, and this
' class then reads the property named by SubProperty from that object. DataProperty.Parse creates
' it for properties that carry CustomTypePropertyAttribute.
Namespace DataAware
Public Class DataCustomTypeProperty
    Inherits DataProperty

    Private mSubProperty As String

    Public Sub New(ByVal att As CustomTypePropertyAttribute, _
                   ByVal pinfo As System.Reflection.PropertyInfo)
        MyBase.New(att, pinfo)
        mSubProperty = att.SubProperty
    End Sub

    Public Overrides Function GetValue(ByVal o As Object) As Object
        ' A null sub-object gives Nothing, which is written as NULL.
        Dim subObject As Object = MyBase.GetValue(o)
        If subObject Is Nothing Then Return Nothing

        Dim t As Type = subObject.GetType()
        Dim info As System.Reflection.PropertyInfo
        ' Looks in the runtime type first and then up its base types, ignoring case and including
        ' non-public instance properties, until a match is found or the next type would be Object.
        Do
            info = t.GetProperty(mSubProperty, Reflection.BindingFlags.Public Or _
                                               Reflection.BindingFlags.NonPublic Or _
                                               Reflection.BindingFlags.Instance Or _
                                               Reflection.BindingFlags.IgnoreCase)
            t = t.BaseType()
        Loop Until info IsNot Nothing Or t Is GetType(Object)

        Return info.GetValue(subObject, Nothing)
    End Function

    Public ReadOnly Property SubProperty() As String
        Get
            Return mSubProperty
        End Get
    End Property
End Class
End Namespace
