' Stand-in for Microsoft's ReportViewer (Microsoft.Reporting.WinForms), a report renderer that no
' registry here serves. It renders no RDLC: RefreshReport collects the report's data sources
' through SubreportProcessing and shows its parameters and each data source's rows (the public
' properties of each item) as text. Its Print button raises the Print event; Render hands that
' text, drawn as one PNG page, to the stream callback.
Imports System.ComponentModel
Imports System.IO

Namespace Microsoft.Reporting.WinForms
    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class Warning
    End Class

    Public Class ReportParameter
        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As String
    End Class

    Public Class ReportDataSource
        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class SubreportProcessingEventArgs
        Inherits EventArgs
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    End Class

    Public Delegate Sub SubreportProcessingEventHandler(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)

    Public Delegate Function CreateStreamCallback(ByVal name As String, ByVal extension As String, ByVal encoding As Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream

    Public Class LocalReport
        Private mParameters As New List(Of ReportParameter)
        Public Property ReportEmbeddedResource As String
        Public Property EnableExternalImages As Boolean
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Event SubreportProcessing As SubreportProcessingEventHandler

        Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
            mParameters.AddRange(parameters)
        End Sub

        ''' <summary>
        ''' The report as text: parameters, then each data source with one line a row.
        ''' </summary>
        Public Function AsText() As String
            Dim e As New SubreportProcessingEventArgs
            e.DataSources.AddRange(DataSources)
            RaiseEvent SubreportProcessing(Me, e)
            Dim s As New Text.StringBuilder
            For Each p As ReportParameter In mParameters
                s.AppendLine(p.Name & ": " & p.Value)
            Next
            For Each ds As ReportDataSource In e.DataSources
                s.AppendLine().AppendLine(ds.Name)
                Dim rows As IEnumerable = If(TypeOf ds.Value Is IEnumerable, ds.Value, {ds.Value})
                For Each item As Object In rows
                    For Each pi As System.Reflection.PropertyInfo In item.GetType.GetProperties
                        If pi.GetIndexParameters.Length = 0 Then s.Append(pi.Name & "=" & Convert.ToString(pi.GetValue(item, Nothing)) & "  ")
                    Next
                    s.AppendLine()
                Next
            Next
            Return s.ToString
        End Function

        Public Sub Render(ByVal format As String, ByVal deviceInfo As String, ByVal createStream As CreateStreamCallback, ByRef warnings() As Warning)
            warnings = New Warning() {}
            Using page As New Bitmap(1100, 800), g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                g.DrawString(AsText(), SystemFonts.DefaultFont, Brushes.Black, 20, 20)
                page.Save(createStream("page1", "png", Nothing, "image/png", True), Imaging.ImageFormat.Png)
            End Using
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl
        Private mText As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill}
        Private WithEvents mPrint As New Button With {.Text = "Print", .Dock = DockStyle.Top}
        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ZoomMode As ZoomMode
        Public Event Print As CancelEventHandler

        Public Sub New()
            Controls.Add(mText)
            Controls.Add(mPrint)
        End Sub

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            mText.Text = LocalReport.AsText()
        End Sub

        Private Sub mPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mPrint.Click
            RaiseEvent Print(Me, New CancelEventArgs)
        End Sub
    End Class
End Namespace
