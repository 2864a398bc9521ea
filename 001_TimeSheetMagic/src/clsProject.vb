''' <summary>
''' Models a tblProjects row: the account id key, client company, owning company, name, status, open
''' and closed dates, reference number, notes and a printed-or-sent flag. Data_ReadRow fills it
''' through the application's shared SQL formatter rather than local null helpers. getValueOfJobs
''' queries tblJobs by this project's account id, prices each job as an hourly rate times elapsed
''' time, and caches the rounded sum. ToString shows either the bare name or client and name,
''' depending on extendedName, which a caller sets before display.
''' </summary>
<DataAware.Class("tblProjects")> Public Class clsProject

#Region "declarations"
    Private mAccountId As String
    Private mCompanyId As String
    Private mProjectName As String
    Private mProjectStatusID As String
    ''' <summary>
    ''' The string field is initialised from the integer 0, so an unloaded project reports
    ''' mycompanyid as "0".
    ''' </summary>
    Private mMyCompanyId As String = 0
    ''' <summary>
    ''' Both dates default to the moment the object is created, so a new project opens and closes on
    ''' the same instant until they are set.
    ''' </summary>
    Private mOpenDate As DateTime = Now
    Private mClosedDate As DateTime = Now
    Private mProjectReferenceNumber As Integer
    Private mProjectNotes As String = ""
    ''' <summary>
    ''' Public and not filled by Data_ReadRow; only a caller sets it.
    ''' </summary>
    Public StatusName As String
    Private mClientName As String
    Private mPrintedorSent As Boolean = False
    ''' <summary>
    ''' Taken once at construction, so Data_ReadRow and getValueOfJobs use the formatter that was
    ''' current when the project was created.
    ''' </summary>
    Private msqlf As clsSQLFormatter = My.Application.SqlFormatter
    ''' <summary>
    ''' Nothing on a Decimal is zero, which getValueOfJobs treats as not yet computed.
    ''' </summary>
    Private mValueOfJobs As Decimal = Nothing


#End Region

    Sub New(ByVal dr As DataRow)
        Data_ReadRow(dr)
    End Sub

    Sub New()
    End Sub

    ''' <summary>
    ''' Exposed as text for the DataAware mapping: the getter gives "True" or "False", and the
    ''' setter converts with CType, which throws InvalidCastException on text that is neither a
    ''' boolean word nor a number.
    ''' </summary>
    <DataAware.Property("PrintedorSent")> Public Property PrintedorSent() As String
        Get
            Return mPrintedorSent.ToString
        End Get
        Set(ByVal Value As String)
            mPrintedorSent = CType(Value, Boolean)
        End Set
    End Property

    Public Property ClientName() As String
        Get
            Return mClientName
        End Get
        Set(ByVal Value As String)
            mClientName = Value
        End Set
    End Property

    <DataAware.Property("ProjectNotes")> Public Property ProjectNotes() As String
        Get
            Return mProjectNotes
        End Get
        Set(ByVal Value As String)
            mProjectNotes = Value
        End Set
    End Property

    <DataAware.KeyProperty("AccountID", True, False)> Public Property AccountId() As String
        Get
            Return mAccountId
        End Get
        Set(ByVal Value As String)
            mAccountId = Value
        End Set
    End Property

    <DataAware.Property("ProjectStatus")> Public Property status() As String
        Get
            Return mProjectStatusID
        End Get
        Set(ByVal Value As String)
            mProjectStatusID = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only and without a DataAware attribute: the value comes only from the ProjectReference
    ''' column and is not written back.
    ''' </summary>
    Public ReadOnly Property ProjectReferenceNumber() As Integer
        Get
            Return mProjectReferenceNumber
        End Get
    End Property

    <DataAware.Property("ClosedDate")> Public Property ClosedDate() As DateTime
        Get
            Return mClosedDate
        End Get
        Set(ByVal Value As DateTime)
            mClosedDate = Value
        End Set
    End Property

    <DataAware.Property("Opendate")> Public Property Opendate() As DateTime
        Get
            Return mOpenDate
        End Get
        Set(ByVal Value As DateTime)
            mOpenDate = Value
        End Set
    End Property

    Public ReadOnly Property Formatted_OpenDate() As String
        Get
            Return My.Application.RegionalSettings.returnFormattedDate(mOpenDate)
        End Get
    End Property

    <DataAware.Property("mycompanyid")> Public Property mycompanyid() As String
        Get
            Return mMyCompanyId

        End Get
        Set(ByVal Value As String)
            mMyCompanyId = Value
        End Set
    End Property

    <DataAware.Property("ProjectName")> Public Property ProjectName() As String
        Get
            Return mProjectName
        End Get
        Set(ByVal Value As String)
            mProjectName = Value
        End Set
    End Property

    <DataAware.Property("CompanyId")> Public Property CompanyId() As String
        Get
            Return mCompanyId
        End Get
        Set(ByVal Value As String)
            mCompanyId = Value
        End Set
    End Property

    Private Sub Data_ReadRow(ByVal dr As DataRow)
        With msqlf
            mAccountId = .sCheckNull(dr.Item("accountid"))
            mCompanyId = .sCheckNull(dr.Item("companyid"))
            mProjectName = .sCheckNull(dr.Item("projectname"))
            mMyCompanyId = .sCheckNull(dr.Item("mycompanyid"))
            mOpenDate = .dateCheckNull(dr.Item("opendate"))
            mClosedDate = .dateCheckNull(dr.Item("closeddate"))
            mProjectStatusID = .sCheckNull(dr.Item("ProjectStatus"))
            mProjectReferenceNumber = .iCheckNull(dr.Item("ProjectReference"))
            mProjectNotes = .sCheckNull(dr.Item("ProjectNotes"))
            mPrintedorSent = .bCheckNull(dr.Item("PrintedorSent"))
        End With

    End Sub

    ''' <summary>
    ''' Each job row adds rate divided by 60 times the minutes between StartTime and FinishTime, so
    ''' a rate of 30 over 90 minutes adds 30 / 60 * 90 = 45. The function name serves as the running
    ''' total, starting at 0, and the sum is cached in mValueOfJobs after rounding to two places.
    ''' </summary>
    Public Function getValueOfJobs() As Decimal

        Try
            ' A cached zero looks the same as not computed, so a project whose jobs total 0
            ' repeats the query on every call.
            If mValueOfJobs = 0.0 Then
                Dim command As String = "select  startTime, FinishTime, rate from tblJobs where AccountId = " & msqlf.objFormat(Me.mAccountId)
                Dim dr As DataRow
                For Each dr In My.Application.DataLink.Datalayer.fillDataTable(command).Rows
                    ' A finish before the start gives a negative span and subtracts from the
                    ' total; a null time or rate makes CDate or CDec throw, which ends in the
                    ' catch.
                    Dim timeworked As TimeSpan = CDate(dr("FinishTime")) - CDate(dr("StartTime"))
                    getValueOfJobs += CDec(dr("rate")) / 60 * timeworked.TotalMinutes
                Next
                mValueOfJobs = Math.Round(getValueOfJobs, 2)
            End If
            Return mValueOfJobs
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Public extendedName As Boolean = False

    Public Overrides Function ToString() As String
        Dim result As String
        ' ClientName is not loaded from the row; when it is Nothing, string concatenation treats
        ' it as empty and the result starts with " - ".
        If extendedName Then
            result = Me.ClientName + " - " + mProjectName
        Else
            result = Me.mProjectName
        End If
        Return result
    End Function
End Class
