Imports System.Data.SqlClient

<DataAware.Class("tblExpJob")> Public Class clsExpJob
    Private mExpJobId As String
    Private mExpId As String
    Private mJobId As String
    Private mDescription As String
    Private mAmount As Decimal
    Sub New(ByVal dr As DataRow)
        MyBase.New()
        Me.Data_ReadRow(dr)
    End Sub
    Sub New()
        MyBase.New()
    End Sub
    Private Sub Data_ReadRow(ByVal dr As DataRow)
        ' CStr is applied without a null guard, so a DBNull in ExpJobId or ExpId throws
        ' InvalidCastException. Only Description goes through sCheckNull.
        mExpJobId = CStr(dr.Item("ExpJobId"))
        mExpId = CStr(dr.Item("ExpId"))
        ' The row must carry a column named exactly "tblExpJob.JobID", while the property
        ' attribute names plain "JobId".
        mJobId = CStr(dr.Item("tblExpJob.JobID"))
        mDescription = sCheckNull(dr.Item("Description"))
    End Sub
    Public Overrides Function ToString() As String
        Return mDescription
    End Function
    ''' <summary>
    ''' DBNull becomes ""; other values go through CStr.
    ''' </summary>
    Private Function sCheckNull(ByVal obj As Object) As String
        If IsDBNull(obj) Then
            Return ""
        End If
        Return CStr(obj)

    End Function
    ''' <summary>
    ''' DBNull becomes the current time from Now; other values go through CDate.
    ''' </summary>
    Private Function dCheckNull(ByVal obj As Object) As Date
        If IsDBNull(obj) Then
            Return Now()
        End If
        Return CDate(obj)
    End Function

    ''' <summary>
    ''' Key column, stored as given with no trimming or check.
    ''' </summary>
    <DataAware.KeyProperty("ExpJobID", True, True)> Public Property ExpJobId() As String
        Get
            Return mExpJobId
        End Get
        Set(ByVal value As String)
            mExpJobId = value
        End Set
    End Property

    <DataAware.Property("Amount")> Public Property Amount() As Decimal
        Get
            Return mAmount
        End Get
        Set(ByVal value As Decimal)
            mAmount = value
        End Set
    End Property
    <DataAware.Property("ExpID")> Public Property ExpId() As String
        Get
            Return mExpId
        End Get
        Set(ByVal value As String)
            mExpId = value
        End Set
    End Property

    <DataAware.Property("Description")> Public Property Descripion() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property

    <DataAware.Property("JobId")> Public Property JobID() As String
        Get
            Return mJobId
        End Get
        Set(ByVal value As String)
            mJobId = value
        End Set
    End Property
    Public ExpenseCode As String
    ''' <summary>
    ''' Computed on every read: a new clsRegionalSettings is created and Amount is passed to its
    ''' format_Currency, so the text always follows the current Amount.
    ''' </summary>
    Public ReadOnly Property Amount_formatted() As String
        Get
            Dim Format As New clsRegionalSettings
            Return Format.format_Currency(Me.Amount)
        End Get
    End Property
End Class
