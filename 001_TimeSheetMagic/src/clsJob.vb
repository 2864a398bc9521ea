''' <summary>
''' Holds one record of tbljobs: its id, account, reference, date, employee, description, start and
''' finish times and rate. DataAware attributes map each of these persisted properties to a column.
''' The DataRow constructor fills these fields through Data_ReadRow, where sCheckNull and dCheckNull
''' turn database nulls into an empty string or the current time, and tryDR accepts either a plain
''' or a table-qualified column name. Hours, total, employee name, item, company, project and
''' reference names are never read from the row, so callers must set them before anything displays
''' them. The _Formatted properties render values for display using the application's regional
''' settings.
''' </summary>
<Serializable(), DataAware.Class("tbljobs")> Public Class clsJob


#Region "declarations"
    Dim mJobId As Integer
    Dim mAccountId As String
    Dim mJobRef As String
    Dim mJobDate As DateTime
    Dim mEmployeeID As String
    Dim mDescription As String
    Dim mStartTime, mFinishtime As DateTime
    ''' <summary>
    ''' Nothing on a Decimal is zero, so the rate is 0 until Data_ReadRow or the Rate setter assigns
    ''' it.
    ''' </summary>
    Dim mRate As Decimal = Nothing
    Dim mItemName, mEmployee As String
    Dim mnumberofhours As Decimal
    Dim mTotal As Decimal
#End Region

    ''' <summary>
    ''' Public field that also backs CompanyName; nothing in this class fills it, so it stays
    ''' Nothing unless a caller sets it.
    ''' </summary>
    Public mCompanyName As String

    Public Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal value As String)
            mCompanyName = value
        End Set
    End Property

    Public instance As ICloneable

    ''' <summary>
    ''' MemberwiseClone makes a shallow copy: value fields and immutable strings act independently
    ''' afterwards, but the instance field points at the same object in both copies.
    ''' </summary>
    Public Function Clone() As clsJob
        Return CType(Me.MemberwiseClone(), clsJob)
    End Function

    Public mProjectName As String
    Public mReferenceName As String

    Public Property ProjectName() As String
        Get
            Return mProjectName
        End Get
        Set(ByVal value As String)
            mProjectName = value
        End Set
    End Property

    Public Property ReferenceName() As String
        Get
            Return mReferenceName
        End Get
        Set(ByVal value As String)
            mReferenceName = value
        End Set
    End Property

#Region "Constructors"
    Sub New()
    End Sub

    ''' <summary>
    ''' An exception escapes here if a column read by Data_ReadRow, such as JobId or Description, is
    ''' not in the row.
    ''' </summary>
    Sub New(ByVal dr As DataRow)
        Data_ReadRow(dr)
    End Sub


#End Region

#Region "Data Interface"

    Private Sub Data_ReadRow(ByVal dr As DataRow)
        'code to read a row into the object

        mJobId = sCheckNull(dr.Item("JobId"))
        ' AccountID may arrive under either name; tryDR falls back to the table-qualified one.
        mAccountId = tryDR(dr, "AccountID", "tblJobs.AccountId")
        mJobRef = sCheckNull(dr.Item("jobRef"))
        ' A null JobDate becomes the current time through dCheckNull, not a blank, so the job
        ' reads as dated now.
        mJobDate = dCheckNull(dr.Item("JobDate"))
        mEmployeeID = tryDR(dr, "EmployeeID", "tblEmployees.EmployeeID")
        mDescription = sCheckNull(dr.Item("Description"))
        mStartTime = dCheckNull(dr.Item("StartTime"))
        mFinishtime = dCheckNull(dr.Item("Finishtime"))
        mRate = clsSQLFormatter.decCheckNull(dr.Item("rate"))
    End Sub
    ''' <summary>
    ''' Reads column primary and, if that lookup throws for any reason such as the column being
    ''' absent, reads column secondary instead; if the second read also fails, its exception
    ''' propagates to the caller, here the DataRow constructor.
    ''' </summary>
    Private Function tryDR(ByVal dr As DataRow, ByVal primary As String, ByVal secondary As String) As String
        Try
            Return sCheckNull(dr.Item(primary))
        Catch ex As Exception
            Return sCheckNull(dr.Item(secondary))
        End Try
    End Function


#End Region

    Public ReadOnly Property ReportSettings_DontPrintEmployee() As Boolean
        Get
            ' Read from the data link on every access, so a change to the report setting applies
            ' without reloading jobs.
            Return My.Application.DataLink.ReportSettings_Dont_PrintEmployeeName
        End Get
    End Property

#Region "Properties"

    ''' <summary>
    ''' Not read from the row and carries no DataAware attribute; the caller computes and sets it,
    ''' as with Total.
    ''' </summary>
    Public Property numberofhours() As Decimal
        Get
            Return mnumberofhours
        End Get
        Set(ByVal Value As Decimal)
            mnumberofhours = Value
        End Set
    End Property

    Public Property Total() As Decimal
        Get
            Return mTotal
        End Get
        Set(ByVal Value As Decimal)
            mTotal = Value
        End Set
    End Property

    Public Property EmployeeName() As String
        Get
            Return mEmployee
        End Get
        Set(ByVal Value As String)
            mEmployee = Value
        End Set
    End Property


    Public Property ItemName() As String
        Get
            Return mItemName
        End Get
        Set(ByVal Value As String)
            mItemName = Value
        End Set
    End Property

    <DataAware.Property("Rate")> Public Property Rate() As Decimal
        Get
            Return mRate
        End Get
        Set(ByVal Value As Decimal)
            mRate = Value
        End Set
    End Property

    <DataAware.Property("FinishTime")> Public Property FinishTime() As DateTime
        Get
            Return mFinishtime
        End Get
        Set(ByVal Value As DateTime)
            mFinishtime = Value
        End Set
    End Property
    <DataAware.Property("startTime")> Public Property startTime() As DateTime
        Get
            Return mStartTime
        End Get
        Set(ByVal Value As DateTime)
            mStartTime = Value
        End Set
    End Property

    Public ReadOnly Property startTime_Formatted() As String
        Get
            ' Uses the current culture's short time pattern and drops the date part.
            Return mStartTime.ToShortTimeString
        End Get
    End Property

    Public ReadOnly Property FinishTime_Formatted() As String
        Get
            Return mFinishtime.ToShortTimeString
        End Get
    End Property

    Public ReadOnly Property jobDateFormat() As String
        Get
            ' The format depends on the regional id in effect when this is read, not when the job
            ' was loaded.
            Return My.Application.RegionalSettings.returnFormattedDate(mJobDate)
        End Get
    End Property

    Public ReadOnly Property Total_Formatted() As String
        Get
            ' A fresh settings object is enough because format_Currency takes the regional id from
            ' the data link, not from instance state.
            Dim x As New clsRegionalSettings

            Return x.format_Currency(mTotal)
        End Get
    End Property

    Public ReadOnly Property Rate_Formatted() As String
        Get
            Dim x As New clsRegionalSettings
            Return x.format_Currency(mRate)
        End Get
    End Property

    <DataAware.Property("Description")> Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    <DataAware.Property("EmployeeID")> Public Property EmployeeID() As String
        Get
            Return mEmployeeID
        End Get
        Set(ByVal Value As String)
            mEmployeeID = Value
        End Set
    End Property

    <DataAware.Property("jobdate")> Public Property jobdate() As Date
        Get
            Return mJobDate
        End Get
        Set(ByVal Value As Date)
            mJobDate = Value
        End Set
    End Property

    <DataAware.Property("jobref")> Public Property jobref() As String
        Get
            Return mJobRef
        End Get
        Set(ByVal Value As String)
            mJobRef = Value
        End Set
    End Property

    <DataAware.Property("accountid")> Public Property accountid() As String
        Get
            Return mAccountId
        End Get
        Set(ByVal Value As String)
            mAccountId = Value
        End Set
    End Property

    <DataAware.KeyProperty("jobid", True, False)> Public Property jobid() As Integer
        Get
            Return mJobId
        End Get
        Set(ByVal Value As Integer)
            mJobId = Value
        End Set
    End Property

#End Region

#Region "private functions"

    ''' <summary>
    ''' Returns an empty string for a database null; any other value goes through implicit
    ''' conversion to String, so numbers and dates become their text form.
    ''' </summary>
    Private Function sCheckNull(ByVal obj As Object) As String
        If IsDBNull(obj) Then
            Return ("")
        Else
            Return obj
        End If
    End Function

    ''' <summary>
    ''' A database null becomes the current date and time, so a missing value cannot be told apart
    ''' from one recorded at load time.
    ''' </summary>
    Private Function dCheckNull(ByVal obj As Object) As DateTime
        If IsDBNull(obj) Then
            Return Now
        Else
            Return obj
        End If
    End Function

#End Region

#Region "ToString"
    ''' <summary>
    ''' Anything that displays a job as text shows its description; a job with a null description
    ''' shows as an empty string.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return mDescription

    End Function

#End Region

End Class
