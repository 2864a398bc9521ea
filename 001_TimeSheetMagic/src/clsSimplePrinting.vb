Imports System.Drawing.Printing

''' <summary>
''' A print preview listing projects: name, client, date opened, status, reference and value.
''' </summary>
Public Class clsSimplePrinting
    Private mLines As New List(Of String)
    Private mLine As Integer

    Public Sub printSelectedProjects(ByVal projects As Collection, ByVal statuses As Collection)
        mLines.Add("Project" & vbTab & "Client" & vbTab & "Opened" & vbTab & "Status" & vbTab & "Reference" & vbTab & "Value")
        For Each p As clsProject In projects
            Dim statusName As String = ""
            For Each s As clsStatus In statuses
                If s.statusID = p.status Then statusName = s.status
            Next
            mLines.Add(p.ProjectName & vbTab & p.ClientName & vbTab & p.Formatted_OpenDate & vbTab & statusName & vbTab & p.ProjectReferenceNumber & vbTab & FormatCurrency(p.getValueOfJobs))
        Next
        Dim doc As New PrintDocument
        AddHandler doc.PrintPage, AddressOf PrintPage
        Dim preview As New PrintPreviewDialog
        preview.Document = doc
        preview.ShowDialog()
    End Sub

    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim f As New Font("Arial", 9)
        Dim y As Single = e.MarginBounds.Top
        Dim tabs() As Single = {150, 150, 90, 80, 70}
        Dim format As New StringFormat
        format.SetTabStops(0, tabs)
        While mLine < mLines.Count AndAlso y + f.Height <= e.MarginBounds.Bottom
            e.Graphics.DrawString(mLines(mLine), f, Brushes.Black, e.MarginBounds.Left, y, format)
            y += f.Height
            mLine += 1
        End While
        e.HasMorePages = mLine < mLines.Count
        If Not e.HasMorePages Then mLine = 0
    End Sub
End Class
