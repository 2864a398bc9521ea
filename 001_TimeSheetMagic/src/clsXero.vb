' Builds a Xero invoice import as CSV text from selected projects. importSelectedProjects gathers
' each project's jobs, createJobLines turns every job and each of its expenses into one invoice
' row, and writeLine formats that row through asComma under the header from buildHeader. The
' constructor's account code, tax type, date choice and due period are held in fields and applied
' to every row, so one instance gives uniform invoice settings. clsXeroObject holds those settings
' as attributed properties that ObjectReflection can load and list by column name.
Imports TimeSheetMagic.ApplicationConfigSettings

Public Class clsXeroData
    Dim data As clsGetData = New clsGetData
    Dim mdb As clsDatalink = My.Application.DataLink
    Dim sqlf As clsSQLFormatter = My.Application.SqlFormatter
    Public mHourExp As Decimal
    Dim mCalc As New clsCalculations
    Private mTaxType As String
    Private mAccountCode As String = "200"
    Dim mInvoiceDuePeriod As String
    Dim mUseProjectDate As Boolean = False
    ''' <summary>
    ''' TaxType arrives as a description and is translated to a Xero tax code once here, while the
    ''' due period stays as text and is read per row by getInvoiceDueDate.
    ''' </summary>
    Sub New(ByVal AccountCode As String, ByVal TaxType As String, ByVal UseProjectDateInvoice As Boolean, ByVal invoicedueperiod As String)
        mAccountCode = AccountCode
        setTaxType(TaxType)
        mInvoiceDuePeriod = invoicedueperiod
        mUseProjectDate = UseProjectDateInvoice
    End Sub
    Private Sub setTaxType(ByVal taxTypeDescription As String)
        ' Descriptions are compared in lower case, and any unrecognised text falls back to NONE.
        Select Case LCase(taxTypeDescription)
            Case LCase("no gst")
                mTaxType = "NONE"
            Case LCase("VAT on sales exempt from VAT (UK only)")
                mTaxType = "EXEMPTOUTPUT"
            Case LCase("GST/VAT on sales")
                mTaxType = "OUTPUT"
            Case LCase("Sales made from overseas (UK only)")
                mTaxType = "ZERORATEDOUTPUT"
            Case LCase("Reduced rate VAT on sales (UK Only)")
                mTaxType = "RROUTPUT"
            Case LCase("Zero-rated supplies/sales from overseas (NZ Only)")
                mTaxType = "ZERORATED"
            Case Else
                mTaxType = "NONE"
        End Select
    End Sub
    Private Function getInvoiceDueDate(ByVal invoiceDate As Date, ByVal dueperiod As String) As Date
        Select Case LCase(dueperiod)
            Case LCase("Cash on delivery")
                Return invoiceDate
            Case LCase("7 days from invoice")
                Return invoiceDate.AddDays(7)
            Case LCase("30 days from Invoice")
                Return invoiceDate.AddDays(30)
            ' Moves one month on and rebuilds the date on day 20, so a January invoice is due on
            ' the 20th of February; a December invoice rolls to the 20th of January of the next
            ' year because AddMonths carries the year.
            Case LCase("20th Month following invoice")
                Dim dateMult As Date = invoiceDate.AddMonths(1)
                dateMult = CType(dateMult.Year & "/" & MonthName(dateMult.Month, True) & "/" & "20" & " " & "00:00:00", Date)
                Return dateMult
            Case Else
                Return invoiceDate

        End Select
    End Function
    Public Function importSelectedProjects(ByVal projects As Collection) As String
        Dim strBuildString As String = ""
        Dim vProj As clsProject
        Dim vJobs As Collection
        Dim vJI As clsJob
        ' The header comes first in the output. Each project's rows already end with vbNewLine
        ' from writeLine, so the extra vbNewLine here leaves a blank line between projects.
        For Each vProj In projects
            vJobs = New Collection
            For Each vJI In data.FindJobProjects(vProj)
                vJobs.Add(vJI)
            Next
            strBuildString &= createJobLines(vProj, vJobs) & vbNewLine

        Next
        Dim output As String
        output = buildHeader() & vbNewLine
        output &= strBuildString
        Return output

    End Function
    Public Function AddUpJobExpenses(ByVal ProjectId As String) As Decimal
        Dim str As String
        str = "SELECT Sum(tblExpJob.Amount) AS SumOfAmount, tblJobs.AccountID"
        str &= " FROM tblJobs INNER JOIN tblExpJob ON tblJobs.JobID = tblExpJob.JobID"
        str &= " GROUP BY tblJobs.AccountID"
        ' The given id is matched against tblJobs.AccountID, so the sum covers the expenses of
        ' every job with that account.
        str &= " HAVING (((tblJobs.AccountID)=" & sqlf.objFormat(ProjectId) & "))"
        Dim dt1 As DataRow
        ' Only the first row is read, and its sum is also kept in mHourExp. With no rows the loop
        ' never runs and the function ends without a Return, which gives the Decimal default of
        ' zero.
        For Each dt1 In mdb.Datalayer.fillDataTable(str).Rows
            mHourExp = clsSQLFormatter.decCheckNull(dt1.Item("sumofamount"))
            Return mHourExp
        Next
    End Function
    Public Function calcHours(ByVal sTime As Date, ByVal eTime As Date) As Decimal
        ' Whole minutes are divided by 60, so a 90-minute span gives 1.5 hours, and an end before
        ' the start gives a negative value.
        Return DateDiff(DateInterval.Minute, sTime, eTime) / 60
    End Function
    Private Function writeLine(ByVal description As String, ByVal totalAmount As Decimal, ByVal client As TimeSheetMagic.clsClients, ByVal prj As clsProject) As String
        Dim sTemp As String
        Dim dateString As Date = Now
        ' The invoice date is today unless project dates are chosen, and the due date is derived
        ' from that same date.
        If mUseProjectDate Then
            dateString = prj.Opendate
        End If

        With client

            sTemp &= asComma(client.ToString())

            sTemp &= asComma(client.EmailAddress)
            ' Address lines are split on CR LF, CR or LF.
            Dim addressArray() As String = client.Address.Replace(vbCrLf, vbCr).Split(ControlChars.Cr, ControlChars.Lf)
            ' An empty address still splits into one empty element, so it lands in Case 1 with
            ' four blank lines.
            Select Case addressArray.Length
                Case 1
                    sTemp &= asComma(addressArray(0))
                    sTemp &= asComma("")
                    sTemp &= asComma("")
                    sTemp &= asComma("")
                Case 2
                    sTemp &= asComma(addressArray(0))
                    sTemp &= asComma(addressArray(1))
                    sTemp &= asComma("")
                    sTemp &= asComma("")
                Case 3
                    sTemp &= asComma(addressArray(0))
                    sTemp &= asComma(addressArray(1))
                    sTemp &= asComma(addressArray(2))
                    sTemp &= asComma("")
                Case Else
                    ' Xero takes four address lines, so any lines after the third share the fourth.
                    sTemp &= asComma(addressArray(0))
                    sTemp &= asComma(addressArray(1))
                    sTemp &= asComma(addressArray(2))
                    sTemp &= asComma(Trim(String.Join(" ", addressArray, 3, addressArray.Length - 3)))
            End Select
            sTemp &= asComma(client.City)
            sTemp &= asComma(client.StateorProvince)
            sTemp &= asComma(client.PostalCode)
            sTemp &= asComma(client.Country)
            ' The project reference fills InvoiceNumber and the project name fills Reference, so
            ' all rows of one project carry the same invoice number.
            sTemp &= asComma(prj.ProjectReferenceNumber)
            sTemp &= asComma(prj.ProjectName)
            sTemp &= asComma(Format(dateString, "yyyy-MM-dd") & " 00:00:00 ")
            sTemp &= asComma(Format(getInvoiceDueDate(dateString, mInvoiceDuePeriod), "yyyy-MM-dd") & " 00:00:00 ")
            ' SubTotal, TotalTax and Total are left blank, and each row is quantity 1 at the job
            ' or expense amount.
            sTemp &= asComma("")
            sTemp &= asComma("")
            sTemp &= asComma("")
            sTemp &= asComma(description)
            sTemp &= asComma(1)
            sTemp &= asComma(totalAmount)
            sTemp &= asComma(mAccountCode)
            sTemp &= asComma(mTaxType)
            ' Together these give 26 values, each ending in a comma, so the last comma opens an
            ' empty 27th cell that matches the 27 header columns.
            sTemp &= asComma("")
            sTemp &= asComma("")
            sTemp &= asComma("")
            sTemp &= asComma("")
            sTemp &= vbNewLine
        End With
        Return sTemp
    End Function
    Private Function createJobLines(ByVal prj As clsProject, ByVal jobs As Collection) As String
        Dim sTemp As String = ""
        Dim client As clsClients = data.getClient(prj.CompanyId)
        Dim temp1 As Collection
        For Each job As clsJob In jobs
            temp1 = New Collection
            temp1.Add(job)
            ' Each job is wrapped alone in a collection so that clsCalculations totals that job's
            ' charges rather than the whole project's.
            mCalc = New clsCalculations(temp1)

            sTemp &= writeLine(job.Description, mCalc.totalCharges, client, prj)
            ' Expense rows follow their job's row and reuse the same client and project fields.
            For Each expense As clsExpJob In data.getExpenseJobs(job.jobid)
                With expense
                    sTemp &= writeLine(.Descripion, .Amount, client, prj)
                End With
            Next
        Next
        Return sTemp
    End Function
    Private Function asComma(ByVal s As String) As String
        ' CR LF becomes a space, lone CR or LF is dropped, and commas are removed rather than
        ' quoted, so no value can shift the row or column layout.
        s = s.Replace(ControlChars.CrLf, " ")
        s = s.Replace(ControlChars.Lf, "")
        s = s.Replace(ControlChars.Cr, "")
        s = s.Replace(",", "")
        s &= ","
        Return s
    End Function
    Private Function buildHeader()
        Dim temp As String
        temp = "ContactName,EmailAddress,POAddressLine1,POAddressLine2,POAddressLine3,POAddressLine4,POCity,PORegion,POPostalCode,POCountry,InvoiceNumber,Reference,InvoiceDate,DueDate,SubTotal,TotalTax,Total,Description,Quantity,UnitAmount,AccountCode,TaxType,TaxAmount,TrackingName1,TrackingOption1,TrackingName2,TrackingOption2"
        Return temp
    End Function
End Class

Public Class clsXeroObject
    Inherits ObjectReflection
    ''' <summary>
    ''' These are the defaults for a new object, and the attributed column names below let
    ''' ObjectReflection.SetValue overwrite them from stored settings.
    ''' </summary>
    Private mTaxCode As String = "200"
    Private mTaxTypeIndex As Integer = 2
    Private mInvoicePaymentDueIndex As Integer = 3
    Private mUseProjectDate As Boolean = False
    <TimeSheetMagic.DataAware.PropertyAttribute("UseProjectDate")> _
    Public Property UseProjectDate() As Boolean
        Get
            Return mUseProjectDate
        End Get
        Set(ByVal value As Boolean)
            mUseProjectDate = value
        End Set
    End Property
    <TimeSheetMagic.DataAware.PropertyAttribute("TaxType")> _
    Public Property TaxType() As Integer
        Get
            Return mTaxTypeIndex
        End Get
        Set(ByVal value As Integer)
            mTaxTypeIndex = value
        End Set
    End Property
    <TimeSheetMagic.DataAware.PropertyAttribute("TaxCode")> _
    Public Property TaxCode() As String
        Get
            Return mTaxCode
        End Get
        Set(ByVal value As String)
            mTaxCode = value
        End Set
    End Property
    <TimeSheetMagic.DataAware.PropertyAttribute("InvoicePaymentDue")> _
    Public Property InvoicePaymentDue() As Integer
        Get
            Return mInvoicePaymentDueIndex
        End Get
        Set(ByVal value As Integer)
            mInvoicePaymentDueIndex = value
        End Set
    End Property
    Sub New()
        ' The returned collection is discarded, so the call's only effect is that a failing
        ' property read throws from the constructor.
        getALLProperties()
    End Sub
End Class
