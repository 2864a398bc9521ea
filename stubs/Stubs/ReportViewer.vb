' Stand-in for Microsoft's ReportViewer (Microsoft.Reporting.WinForms), a report renderer that no
' registry here serves. It renders no RDLC: RefreshReport collects the report's data sources
' through SubreportProcessing and shows its parameters and each data source's rows (the public
' properties of each item) as text. Its Print button raises the Print event; Render hands that
' text to the stream callback as EMF pages, the format the program asks for.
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

        ''' <summary>
        ''' The text, wrapped and split over as many landscape pages as it fills, each page an EMF.
        ''' </summary>
        Public Sub Render(ByVal format As String, ByVal deviceInfo As String, ByVal createStream As CreateStreamCallback, ByRef warnings() As Warning)
            warnings = New Warning() {}
            Dim text As String = AsText()
            Dim pageNumber As Integer = 0
            Do
                pageNumber += 1
                Using page As New Bitmap(1100, 800), g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    Dim area As New RectangleF(20, 20, 1060, 760)
                    Dim fitted, lines As Integer
                    g.MeasureString(text, SystemFonts.DefaultFont, area.Size, StringFormat.GenericDefault, fitted, lines)
                    g.DrawString(text.Substring(0, fitted), SystemFonts.DefaultFont, Brushes.Black, area)
                    text = text.Substring(fitted)
                    WriteEmf(page, createStream("page" & pageNumber, "emf", Nothing, "image/x-emf", True))
                End Using
            Loop While text.Trim <> ""
        End Sub

        ''' <summary>
        ''' The page as an EMF: the stock black brush and null pen selected, then one EMR_POLYGON16
        ''' record for each horizontal run of dark pixels, which Mono's Metafile draws (it draws no
        ''' EMF text or bitmap records).
        ''' </summary>
        Private Shared Sub WriteEmf(ByVal page As Bitmap, ByVal stream As Stream)
            Dim records As New MemoryStream
            Dim r As New BinaryWriter(records)
            WriteInts(r, 37, 12, &H80000004)
            WriteInts(r, 37, 12, &H80000008)
            Dim count As Integer = 2
            For y As Integer = 0 To page.Height - 1
                Dim x As Integer = 0
                Do While x < page.Width
                    Dim x0 As Integer = x
                    Do While x < page.Width AndAlso page.GetPixel(x, y).GetBrightness < 0.5
                        x += 1
                    Loop
                    If x > x0 Then
                        ' Type, size, bounds, number of points, then the run's four corners.
                        WriteInts(r, 86, 44, x0, y, x, y + 1, 4)
                        For Each v As Short In {x0, y, x, y, x, y + 1, x0, y + 1}
                            r.Write(v)
                        Next
                        count += 1
                    Else
                        x += 1
                    End If
                Loop
            Next
            Dim w As New BinaryWriter(stream)
            ' EMR_HEADER: type, size, bounds in pixels, frame in 0.01 mm (29.5 x 21 cm), signature,
            ' version, file size, records, handles and reserved, description, palette, device size in
            ' pixels and in millimetres.
            WriteInts(w, 1, 88, 0, 0, page.Width - 1, page.Height - 1, 0, 0, 29500, 21000, &H464D4520, &H10000, 88 + CInt(records.Length) + 20, count + 2, 1, 0, 0, 0, page.Width, page.Height, 295, 210)
            records.WriteTo(stream)
            ' EMR_EOF: no palette.
            WriteInts(w, 14, 20, 0, 16, 20)
            w.Flush()
        End Sub

        Private Shared Sub WriteInts(ByVal w As BinaryWriter, ByVal ParamArray values() As Integer)
            For Each v As Integer In values
                w.Write(v)
            Next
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
