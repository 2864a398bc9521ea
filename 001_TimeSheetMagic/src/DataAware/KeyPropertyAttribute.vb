' Marks a property as a key column, with flags for whether it is written on insert and on update;
' both default to True when only the column name is given.
Namespace DataAware
<AttributeUsage(AttributeTargets.Property)> _
Public Class KeyPropertyAttribute
    Inherits PropertyAttribute

    Private mIsInsertValue As Boolean = True
    Private mIsUpdateValue As Boolean = True

    Public Sub New(ByVal col As String)
        MyBase.New(col)
    End Sub


    ''' <summary>
    ''' clsTax passes ("TaxID", True, False), which makes its key insertable but not updateable.
    ''' </summary>
    Public Sub New(ByVal col As String, _
                   ByVal insVal As Boolean, _
                   ByVal updVal As Boolean)
        Me.New(col)
        mIsInsertValue = insVal
        mIsUpdateValue = updVal
    End Sub

    Public Property IsInsertable() As Boolean
        Get
            Return mIsInsertValue
        End Get
        Set(ByVal val As Boolean)
            mIsInsertValue = val
        End Set
    End Property

    Public Property IsUpdateable() As Boolean
        Get
            Return mIsUpdateValue
        End Get
        Set(ByVal val As Boolean)
            mIsUpdateValue = val
        End Set
    End Property

End Class
End Namespace
