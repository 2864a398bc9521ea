' Prepares and shows or prints a time-sheet report for one project. The constructor gathers the
' client and own-company details and calls getJobs. getJobs computes each job's hours and charge,
' collects every job's expenses, and fills the report totals and tax labels. printProject then
' adds the reference, header, notes and logo, and hands everything to a new frmTimesheetReport.
' When that form reports a sent print, the project is marked as printed and saved.
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Net.Sockets
Imports System.Math
Imports System.Web
 
Public Class clsPrintProject

    Private printInfo As clsTimeSheetObjects
    Private mProject As clsProject
    Private mData As clsGetData
    Private mProjectNotes As String = ""
    ''' <summary>
    ''' Declared WithEvents so SentToPrinter is handled below; a new form replaces it on every print
    ''' or preview.
    ''' </summary>
    Private WithEvents frmPrintPreview As frmTimesheetReport
    Private mJobCollection As Collection
    Private mCalc As clsCalculations
    Private mExpCollection As Collection
    Private mMyCompany As clsMyCompany

    ''' <summary>
    ''' Empty project notes fall back to the report comment from the settings. Any failure is
    ''' rethrown as a new Exception that carries only the original message.
    ''' </summary>
    Sub New(ByVal project As clsProject)
        Try
            mProject = project
            If project.ProjectNotes = "" Then
                mProjectNotes = My.Application.DataLink.ReportSettings_Comment
            Else
                mProjectNotes = project.ProjectNotes
            End If
            mData = New clsGetData
            mMyCompany = mData.getMYCompany
            printInfo = New clsTimeSheetObjects(getClientsCompany, mMyCompany)
            getJobs()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Private Function getClientsCompany() As clsClients
        Return mData.getClient(mProject.CompanyId)
    End Function
    Private Sub getJobs()
        Try
            Dim joblist As Collection
            joblist = mData.FindJobProjects(mProject)
            mCalc = New clsCalculations(joblist)
            mExpCollection = New Collection
            With mData
                mJobCollection = New Collection
                For Each j As clsJob In joblist
                    With j
                        ' The charge uses the unrounded hours, and only afterwards are both values
                        ' rounded to two places: hours of 2.3333 show as 2.33, while the charge is
                        ' worked from 2.3333.
                        .Total = mCalc.Total(mCalc.calcHours(j.startTime, j.FinishTime), j.Rate)
                        .Total = Round(.Total, 2)
                        .numberofhours = mCalc.calcHours(j.startTime, j.FinishTime)
                        .numberofhours = Round(.numberofhours, 2)

                    End With
                    mJobCollection.Add(j)

                    ' Expenses of all jobs go into one flat collection, in job order.
                    For Each e As clsExpJob In mData.getExpenseJobs(j.jobid)


                        mExpCollection.Add(e)
                    Next
                Next
            End With
            With printInfo
                Dim jtotal As Decimal

                ' Formatting as currency and converting back rounds the total to the regional
                ' currency precision. This relies on CDec reading that text under the same
                ' culture.
                jtotal = CDec(FormatCurrency(mCalc.totalJobCharges))
                Dim JobExp As Decimal
                JobExp = CDec(FormatCurrency(mCalc.AddUpJobExpenses(mProject.AccountId)))
                .jobtotal = jtotal
                .TotalHours = mCalc.TotalJobHours()
                .JobExpenses = JobExp

                ' With tax enabled, the report total includes tax and is rounded the same way;
                ' without tax, the pre-tax charges are used as they are.
                If CBool(mCalc.Tax.TaxEnabled) Then
                    Dim ttotal As Decimal

                    ttotal = mCalc.TotalincGst
                    .Total = CDec(FormatCurrency(ttotal))
                Else
                    .Total = mCalc.totalCharges
                End If
                .Tax = mCalc.Tax
            End With
            With mCalc.Tax
                ' These two-line names line up with the two-line values below: the tax amount
                ' first, then the total excluding tax.
                .TaxNameInformation = mCalc.TaxName & vbNewLine & "Total ex " & mCalc.TaxName
                Dim regional As clsRegionalSettings = New clsRegionalSettings
                .TaxValueInformation = regional.format_Currency(mCalc.GST) & vbNewLine & regional.format_Currency(mCalc.totalCharges)
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub Print(ByVal PrinterName As String, Optional ByVal PrintLogo As Boolean = True, Optional ByVal printComment As Boolean = True)
        printProject(PrintLogo, printComment, True, PrinterName)
    End Sub
    Public Sub PrintPreview(Optional ByVal PrintLogo As Boolean = True, Optional ByVal printComment As Boolean = True)

        printProject(PrintLogo, printComment)

    End Sub
    Private Sub printProject(Optional ByVal PrintLogo As Boolean = True, Optional ByVal printComment As Boolean = True, Optional ByVal printonly As Boolean = False, Optional ByVal PrinterName As String = "")
        Try
            With printInfo
                ' A reference number of 0 means none is stored, so one is fetched for the
                ' project's account.
                If mProject.ProjectReferenceNumber = 0 Then
                    .TimeSheetReference = mData.GetProjectReference(mProject.AccountId)
                Else
                    .TimeSheetReference = mProject.ProjectReferenceNumber
                End If
                .TimeSheetMagicHeader = My.Application.DataLink.ReportSettings_Header
                If printComment = True Then
                    .Notes = mProjectNotes
                Else
                    .Notes = ""
                End If
            End With
            frmPrintPreview = New frmTimesheetReport(mJobCollection, mExpCollection, printInfo, Nothing)

            With frmPrintPreview
                If PrintLogo Then
                    Dim bm As Bitmap
                    Try
                        ' The bitmap is opened only to check that the logo file loads, then
                        ' disposed at once. On failure the user is told and the image is hidden,
                        ' though its path is still passed.
                        bm = New Bitmap(returnPrintImagePath(False))
                        bm.Dispose()
                        .ImageHidden = False
                    Catch ex As Exception
                        MsgBox("Time Sheet Magic detected an error when loading your image" & vbNewLine & "Try reloading the image, click 'Edit' then 'Settings' then 'customize you chargeout sheet'" & vbNewLine & "Error message: " & ex.Message)
                        .ImageHidden = True
                    End Try
                    .ImagePath = returnPrintImagePath(False)
                Else
                    .ImagePath = ""
                    .ImageHidden = True
                End If
            End With
            ' Print sets printonly so the report goes straight to the named printer; PrintPreview
            ' shows the form instead.
            If printonly Then
                frmPrintPreview.PrintNoPreview(PrinterName)

            Else
                frmPrintPreview.Show()
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function returnPrintImagePath(ByVal showClearLogo As Boolean) As String
        If showClearLogo Then
            returnPrintImagePath = My.Application.DataLink.AppPath & "/" & My.Application.DataLink.ClearLogo
        Else
            returnPrintImagePath = My.Application.DataLink.fullLogoPath
        End If
        ' Backslashes become forward slashes, so C:\logo.png is passed as C:/logo.png.
        returnPrintImagePath = returnPrintImagePath.Replace("\", "/")
    End Function

    ''' <summary>
    ''' Only a true flag marks the project as printed, storing the text "True", and saves it; the IE
    ''' event is raised either way.
    ''' </summary>
    Private Sub frmPrintPreview_SentToPrinter(ByVal sent As Boolean) Handles frmPrintPreview.SentToPrinter
        Try
            With frmPrintPreview
                If sent = True Then
                    mProject.PrintedorSent = "True"
                    Dim updata As New clsUpdateData
                    updata.UpdateProject(mProject)
                End If
            End With
            My.Application.User_IE.raiseIEevent("senttoprinter")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
