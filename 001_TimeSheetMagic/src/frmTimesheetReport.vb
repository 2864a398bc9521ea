Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing.Printing
Imports System.ComponentModel

Public Class frmTimesheetReport
    Implements IDisposable

    Private mJobs As Collection
    ''' <summary>
    ''' Raised with True from the viewer's own Print event; PrintNoPreview prints without raising
    ''' it.
    ''' </summary>
    Public Event SentToPrinter(ByVal sent As Boolean)
    ''' <summary>
    ''' The LocalReport of ReportViewer1, assigned in loadme. Export renders from it, so loadme must
    ''' run first.
    ''' </summary>
    Dim instance As LocalReport
    ''' <summary>
    ''' Backing field of EnableExternalImages. loadme copies it onto the report, so it must be set
    ''' before the form loads.
    ''' </summary>
    Private value As Boolean = True
    Private mImagePath As String
    Private mImageVisible As Boolean = True
    Private mEmployeeNotVisible As Boolean = False

    Public Property EnableExternalImages() As Boolean
        Get
            Return value
        End Get
        Set(ByVal Value As Boolean)
            Me.value = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes mImageVisible, which loadme sends as the ImageVisible report parameter.
    ''' </summary>
    Public Property ImageHidden() As Boolean
        Get
            Return Me.mImageVisible
        End Get
        Set(ByVal value As Boolean)
            mImageVisible = value
        End Set
    End Property

    Public Property ImagePath() As String
        Get
            Return mImagePath
        End Get
        Set(ByVal Value As String)
            mImagePath = Value
        End Set
    End Property

    ''' <summary>
    ''' Binds the given collections and timesheet object to the form's binding sources.
    ''' LocalReport_SubreportProcessing later hands these to the subreports by name.
    ''' </summary>
    Public Sub New(ByVal jobs As Collection, ByVal exps As Collection, ByVal timeSheetObject As clsTimeSheetObjects, ByVal mytotals As clsTimeSheetTotals)
        MyBase.New()

        InitializeComponent()
        ' RandomClass has already been created by its field initializer at this point. The number
        ' becomes the file name suffix in CreateStream.
        randomNumber = RandomClass.Next()
        Me.clsExpJobsource.DataSource = exps
        Me.clsJobBindingSource.DataSource = jobs
        Me.clsTimeSheetObjects.DataSource = timeSheetObject

    End Sub

    ''' <summary>
    ''' This overloads rather than overrides, so only direct calls reach it. Whatever argument is
    ''' passed, the base SetVisibleCore receives False, and Show is called afterwards.
    ''' </summary>
    Public Overridable Overloads Sub setvisiblecore(ByVal value As Boolean)
        value = False   ' Force value = false.
        MyBase.SetVisibleCore(value)
        Me.Show()
    End Sub

    ' Routine to provide to the report renderer, in order to
    ' save an image for each page of the report.

    Dim m_currentPageIndex As Integer
    ''' <summary>
    ''' Holds one stream per rendered page, in page order. CreateStream fills it, PrintPage reads it
    ''' and Dispose closes it.
    ''' </summary>
    Dim m_streams As IList(Of Stream)

    ' Export the given report as an EMF (Enhanced Metafile) file.
    Private Function CreateStream(ByVal name As String, _
        ByVal fileNameExtension As String, ByVal encoding As System.Text.Encoding, _
        ByVal mimeType As String, ByVal willSeek As Boolean) As Stream
        ' Render calls this once per page. The random suffix keeps files from different form
        ' instances apart, and FileMode.Create overwrites any file with the same name.
        name &= randomNumber
        ' The path is relative to the current directory, two folders up.
        Dim stream As Stream = New FileStream("..\..\" & name & "." & fileNameExtension, FileMode.Create)
        m_streams.Add(stream)
        Return stream
    End Function
    Public Sub Export()


        ' Describes a 29.5 by 21 cm page with EMF output, which matches the landscape setting used
        ' in Print.
        Const deviceInfo As String = _
            "<DeviceInfo>" & _
                "  <OutputFormat>EMF</OutputFormat>" & _
                "  <PageWidth>29.5cm</PageWidth>" & _
                "  <PageHeight>21cm</PageHeight>" & _
                "  <MarginTop>2cm</MarginTop>" & _
                "  <MarginLeft>1.5cm</MarginLeft>" & _
                "  <MarginRight>1.5cm</MarginRight>" & _
                "  <MarginBottom>2cm</MarginBottom>" & _
                "</DeviceInfo>"

        Dim warnings() As Warning = Nothing
        ' A fresh list for each export, so pages from an earlier export are not printed again.
        m_streams = New List(Of Stream)()

        instance.Render("Image", deviceInfo, AddressOf CreateStream, warnings)
        Dim stream As Stream
        For Each stream In m_streams
            ' Rewinds every stream so that the Metafile in PrintPage reads its page from the
            ' start.
            stream.Position = 0
        Next stream
    End Sub

    ' Handler for PrintPageEvents
    Private Sub PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' m_currentPageIndex must be reset to 0 before printing starts, and PrintNoPreview does
        ' this.
        Dim pageImage As New Metafile(m_streams(m_currentPageIndex))
        ' Adjust rectangular area with printer margins.
        ev.Graphics.DrawImage(pageImage, ev.PageBounds)
        pageImage.Dispose()
        m_currentPageIndex = m_currentPageIndex + 1
        ' E.g. with 3 pages, the handler runs for indexes 0, 1 and 2, then stops once the index
        ' reaches 3.
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub

    Private Sub Print(ByVal printerName As String)
        If (m_streams Is Nothing) Or m_streams.Count = 0 Then
            Return
        End If

        Dim printDoc As New PrintDocument()
        printDoc.PrinterSettings.PrinterName = printerName
        ' An unknown printer name is only written to the console, and nothing is printed.
        If Not printDoc.PrinterSettings.IsValid Then
            Dim msg As String = String.Format("Can't find printer ""{0}"".", printerName)
            Console.WriteLine(msg)
            Return
        End If
        AddHandler printDoc.PrintPage, AddressOf PrintPage
        ' Set the printer to landscape mode.
        printDoc.DefaultPageSettings.Landscape = True
        printDoc.Print()
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Closes the page streams before the base dispose. Setting the list to Nothing makes a
        ' second Dispose skip this block.
        If Not (m_streams Is Nothing) Then
            Dim stream As Stream
            For Each stream In m_streams
                stream.Close()
            Next stream
            m_streams = Nothing
        End If
        MyBase.Dispose()
    End Sub

    Public Sub PrintNoPreview(ByVal printerName As String)
        ' Opacity 0 keeps the form out of sight. Show still raises Load, so loadme assigns
        ' instance before Export renders.
        Me.Opacity = 0
        Me.Show()
        Export()
        m_currentPageIndex = 0
        Print(printerName)
    End Sub

    Dim RandomClass As New Random

    Dim randomNumber As Integer

    Public Sub loadme()

        Try
            instance = Me.ReportViewer1.LocalReport

            Me.instance.EnableExternalImages = value
            With My.Application.DataLink

                Dim mEmpVisible As Boolean = .ReportSettings_Dont_PrintEmployeeName
                Dim mCatVisible As Boolean = .ReportSettings_Dont_PrintCategory
                Dim mSVisible As Boolean = .ReportSettings_Dont_PrintStartTime
                Dim mFVisible As Boolean = .ReportSettings_Dont_PrintFinishTime

                ' Six parameters at indexes 0 to 5, and each name has to match a parameter in the
                ' report definition.
                Dim mParams(5) As ReportParameter
                mParams(0) = New ReportParameter("ImageVisible", CStr(mImageVisible))
                mParams(1) = New ReportParameter("ImagePath", mImagePath)
                ' The Dont_Print settings are passed through unchanged, as the strings "True" or
                ' "False".
                mParams(2) = New ReportParameter("EmployeeColVisible", CStr(mEmpVisible))
                mParams(3) = New ReportParameter("CategoryColVisible", CStr(mCatVisible))
                mParams(4) = New ReportParameter("StartColVisible", CStr(mSVisible))
                mParams(5) = New ReportParameter("FinishColVisible", CStr(mFVisible))
                Me.ReportViewer1.LocalReport.SetParameters(mParams)
            End With

            With Me.ReportViewer1
                .ZoomMode = ZoomMode.PageWidth
                .SetDisplayMode(DisplayMode.PrintLayout)
            End With
            ' Supplies the data sources to each subreport as it is processed.
            AddHandler Me.ReportViewer1.LocalReport.SubreportProcessing, New SubreportProcessingEventHandler(AddressOf LocalReport_SubreportProcessing)
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            ' Failures are shown in message boxes, along with the inner exception's message, and
            ' are not rethrown.
            MsgBox(ex.Message)

            If Not ex.InnerException Is Nothing Then
                MsgBox(ex.InnerException.Message)

            End If


        End Try


    End Sub

    Private Sub frmTimesheetReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadme()
    End Sub

    Private Sub LocalReport_SubreportProcessing(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)
        ' These names must match the data set names in the report definition. The same three
        ' sources are added for every subreport.
        e.DataSources.Add(New ReportDataSource("TimeSheetMagic_clsJob", clsJobBindingSource))
        e.DataSources.Add(New ReportDataSource("TimeSheetMagic_clsExpJob", clsExpJobsource))
        e.DataSources.Add(New ReportDataSource("TimeSheetMagic_clsTimeSheetObjects", clsTimeSheetObjects))
    End Sub

    Private Sub ReportViewer1_Print(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.Print
        ' Raised whenever the viewer's Print event fires, whether or not the print is later
        ' cancelled.
        RaiseEvent SentToPrinter(True)

    End Sub

End Class
