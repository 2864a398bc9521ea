Imports System.Drawing.Printing

''' <summary>
''' Prints a list of projects on the printer the user picks: name, client, date opened, status,
''' reference and value.
''' </summary>
Public Class clsSimplePrinting
    Private mLines As New List(Of String())
    Private mLine As Integer

    Public Sub printSelectedProjects(ByVal projects As Collection, ByVal statuses As Collection)
        mLines.Add({"Project", "Client", "Opened", "Status", "Reference", "Value"})
        For Each p As clsProject In projects
            Dim statusName As String = ""
            For Each s As clsStatus In statuses
                If s.statusID = p.status Then statusName = s.status
            Next
            mLines.Add({p.ProjectName, p.ClientName, p.Formatted_OpenDate, statusName, CStr(p.ProjectReferenceNumber), FormatCurrency(p.getValueOfJobs)})
        Next
        Dim doc As New PrintDocument
        AddHandler doc.PrintPage, AddressOf PrintPage
        Dim dialog As New PrintDialog
        dialog.Document = doc
        If dialog.ShowDialog = DialogResult.OK Then doc.Print()
    End Sub

    ''' <summary>
    ''' Each column in a box of its own width in points; text longer than its box is cut off at
    ''' the edge. Drawing in points keeps text and boxes in one unit under Mono's printing too.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' The margins are in hundredths of an inch, 0.72 points each.
        Dim margins As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim f As New Font("Arial", 9)
        Dim lineHeight As Single = f.GetHeight(e.Graphics)
        Dim y As Single = margins.Top
        Dim widths() As Single = {97, 97, 78, 52, 62, 64}
        Dim format As New StringFormat(StringFormatFlags.NoWrap)
        While mLine < mLines.Count AndAlso y + lineHeight <= margins.Bottom
            Dim x As Single = margins.Left
            For i As Integer = 0 To widths.Length - 1
                e.Graphics.DrawString(mLines(mLine)(i), f, Brushes.Black, New RectangleF(x, y, widths(i) - 6, lineHeight), format)
                x += widths(i)
            Next
            y += lineHeight
            mLine += 1
        End While
        e.HasMorePages = mLine < mLines.Count
        If Not e.HasMorePages Then mLine = 0
    End Sub
End Class
