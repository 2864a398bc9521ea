' Descriptor for a key column that copies the insert and update flags from KeyPropertyAttribute at
' construction, so later changes to those settable attribute properties do not reach an existing
' instance.
Namespace DataAware
Public Class DataKeyProperty
    Inherits DataProperty

    Private mIsInsertable As Boolean
    Private mIsUpdateable As Boolean


    Public Sub New(ByVal att As KeyPropertyAttribute, _
                   ByVal pInfo As System.Reflection.PropertyInfo)
        MyBase.New(att, pInfo)
        mIsInsertable = att.IsInsertable
        mIsUpdateable = att.IsUpdateable
    End Sub

    Public ReadOnly Property IsInsertable() As Boolean
        Get
            Return mIsInsertable
        End Get
    End Property

    Public ReadOnly Property IsUpdateable() As Boolean
        Get
            Return mIsUpdateable
        End Get
    End Property
End Class
End Namespace
