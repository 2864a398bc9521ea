''' <summary>
''' Works out the hours, charges, expenses and tax of a collection of jobs. A job is costed from its
''' start, finish and rate, so jobs whose Total was never set count too.
''' </summary>
Public Class clsCalculations
    Private mdb As clsDatalink = My.Application.DataLink
    Private sqlf As clsSQLFormatter = My.Application.SqlFormatter
    Private mJobs As Collection
    Private mHourExp As Decimal
    Private mTax As clsTax

    Public Sub New()
        mJobs = New Collection
    End Sub

    Public Sub New(ByVal jobs As Collection)
        mJobs = jobs
    End Sub

    ''' <summary>
    ''' Whole minutes divided by 60, so 90 minutes gives 1.5.
    ''' </summary>
    Public Function calcHours(ByVal sTime As Date, ByVal eTime As Date) As Decimal
        Return DateDiff(DateInterval.Minute, sTime, eTime) / 60
    End Function

    Public Function Total(ByVal hours As Decimal, ByVal rate As Decimal) As Decimal
        Return hours * rate
    End Function

    Public Function totalJobCharges() As Decimal
        For Each j As clsJob In mJobs
            totalJobCharges += Total(calcHours(j.startTime, j.FinishTime), j.Rate)
        Next
    End Function

    Public Function TotalJobHours() As Decimal
        For Each j As clsJob In mJobs
            TotalJobHours += calcHours(j.startTime, j.FinishTime)
        Next
    End Function

    ''' <summary>
    ''' The project's expense total, kept in mHourExp for totalCharges. With no expenses it
    ''' returns 0 and mHourExp keeps its value.
    ''' </summary>
    Public Function AddUpJobExpenses(ByVal ProjectId As String) As Decimal
        Dim str As String
        str = "SELECT Sum(tblExpJob.Amount) AS SumOfAmount, tblJobs.AccountID"
        str &= " FROM tblJobs INNER JOIN tblExpJob ON tblJobs.JobID = tblExpJob.JobID"
        str &= " GROUP BY tblJobs.AccountID"
        str &= " HAVING (((tblJobs.AccountID)=" & sqlf.objFormat(ProjectId) & "))"
        For Each dt1 As DataRow In mdb.Datalayer.fillDataTable(str).Rows
            mHourExp = clsSQLFormatter.decCheckNull(dt1.Item("sumofamount"))
            Return mHourExp
        Next
    End Function

    ''' <summary>
    ''' Job charges plus the expenses that AddUpJobExpenses last added up.
    ''' </summary>
    Public Function totalCharges() As Decimal
        Return totalJobCharges() + mHourExp
    End Function

    ''' <summary>
    ''' The tax kept in tblTax, or a new disabled one when none is stored, read once so that what
    ''' callers write into it (TaxNameInformation) stays with it. Setting it stores it.
    ''' </summary>
    Public Property Tax() As clsTax
        Get
            If mTax Is Nothing Then
                mTax = New clsTax("", "Percentage", 0, False)
                For Each dr As DataRow In mdb.Datalayer.fillDataTable("SELECT * FROM tblTax").Rows
                    mTax = New clsTax(dr)
                    Exit For
                Next
            End If
            Return mTax
        End Get
        Set(ByVal value As clsTax)
            Dim ss As New DataAware.SqlGenerator(value)
            Dim sqlString As String
            If mdb.Datalayer.ItemExists("tblTax", "TaxID", value.TaxId) Then
                sqlString = ss.AsUpdateSQL(value)
            Else
                sqlString = ss.AsInsertSQL(value)
            End If
            Dim update As String = mdb.Datalayer.updatedt(sqlString)
            If update <> "" Then Throw New Exception(update)
            mTax = value
        End Set
    End Property

    Public Function TaxName() As String
        Return Tax.TaxName
    End Function

    ''' <summary>
    ''' The tax on totalCharges when the tax is enabled: TaxValue percent, or TaxValue itself when
    ''' its type is "Fixed".
    ''' </summary>
    Public Function GST() As Decimal
        Dim t As clsTax = Tax
        If Not CBool(t.TaxEnabled) Then Return 0
        If LCase(t.TaxType) = "fixed" Then Return t.TaxValue
        Return totalCharges() * t.TaxValue / 100
    End Function

    Public Function TotalincGst() As Decimal
        Return totalCharges() + GST()
    End Function

    Public Function getAverageRate(ByVal value As Decimal, ByVal hours As Decimal) As Decimal
        If hours = 0 Then Return 0
        Return value / hours
    End Function

    Public Function ProjectGroupValue(ByVal projects As Collection) As Decimal
        For Each p As clsProject In projects
            ProjectGroupValue += p.getValueOfJobs
        Next
    End Function
End Class
