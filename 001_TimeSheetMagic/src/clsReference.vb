''' <summary>
''' Maps a tblReference row holding a reference id, its text and an active flag. The DataRow
''' constructor reads the three columns through Data_ReadRow, and ToString returns the reference
''' text so the object displays as that text.
''' </summary>
<DataAware.Class("tblReference")> Public Class clsReference

#Region "declarations"
    Private mRefId As String
    Private mRef As String
    ''' <summary>
    ''' Defaults to active, so references created with New() count as active until set otherwise.
    ''' </summary>
    Private mActive As Boolean = True
#End Region

#Region "Constructors"

    Sub New(ByVal dr As DataRow)
        Data_ReadRow(dr)
    End Sub

    Sub New()

    End Sub

#End Region

#Region "Overrides"

    Public Overrides Function ToString() As String
        Return mRef
    End Function


#End Region

#Region "Data Interface"

    ''' <remarks>this function is called internall from the constuctor
    ''' assigning values from database fields to properties.</remarks>
    Private Sub Data_ReadRow(ByVal dr As DataRow)
        'code to read a row into the object
        mRefId = sCheckNull(dr.Item("refid"))
        mRef = sCheckNull(dr.Item("ref"))
        ' sCheckNull yields a string, which is then implicitly converted to Boolean for the field.
        mActive = sCheckNull(dr.Item("active"))
    End Sub

#End Region

    <DataAware.KeyProperty("RefId", True, False)> Public Property RefId() As String
        Get
            Return mRefId
        End Get
        Set(ByVal Value As String)
            mRefId = Value
        End Set
    End Property

    <DataAware.Property("Ref")> Public Property Ref() As String
        Get
            Return mRef
        End Get

        Set(ByVal Value As String)
            mRef = Value
        End Set
    End Property

    ''' <summary>
    ''' The flag travels as text for the DataAware mapping: the getter returns "True" or "False" and
    ''' the setter converts back with CType.
    ''' </summary>
    <DataAware.Property("Active")> Public Property Active() As String
        Get
            Return mActive.ToString
        End Get
        Set(ByVal Value As String)
            mActive = CType(Value, Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for a database null; other values pass through implicit conversion
    ''' to String.
    ''' </summary>
    Private Function sCheckNull(ByVal obj As Object) As String
        If IsDBNull(obj) Then
            Return ("")
        Else
            Return obj
        End If
    End Function

    Private Function dCheckNull(ByVal obj As Object) As DateTime
        If IsDBNull(obj) Then
            Return Now
        Else
            Return obj
        End If
    End Function

End Class
