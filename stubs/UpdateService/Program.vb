' Stand-in for the vendor's update web service, which can't be had here. It answers the three SOAP
' calls of the tsmupdater web reference on http://localhost:<port>/updates.asmx from a catalogue
' file, one program a line: name,newest version,file name. The files themselves are served from
' the folder given at start under /files/, and WriteToLog appends to updates.log in that folder.
' Start: mono UpdateService.exe <port> <catalogue> <folder>
Imports System.IO
Imports System.Net
Imports System.Xml

Module Program
    Private mCatalogue As String
    Private mFolder As String
    Private mFilesUrl As String

    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://localhost:" & args(0) & "/")
        mCatalogue = args(1)
        mFolder = args(2)
        mFilesUrl = "http://localhost:" & args(0) & "/files"
        listener.Start()
        Console.WriteLine("Update service on http://localhost:" & args(0) & "/updates.asmx")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                context.Response.StatusCode = 500
                Console.WriteLine(ex.Message)
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim path As String = context.Request.Url.AbsolutePath
        If path.StartsWith("/files/") Then
            Dim bytes() As Byte = File.ReadAllBytes(IO.Path.Combine(mFolder, IO.Path.GetFileName(path)))
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Return
        End If
        Dim request As New XmlDocument
        request.Load(context.Request.InputStream)
        Dim ns As New XmlNamespaceManager(request.NameTable)
        ns.AddNamespace("t", "http://tempuri.org/")
        Dim program As XmlNode = request.SelectSingleNode("//t:program", ns)
        Dim name As String = program.SelectSingleNode("t:ProgramName", ns).InnerText
        Dim version As XmlNode = program.SelectSingleNode("t:CurrentVersion", ns)
        Dim entry() As String = Find(name)
        Dim method As String = program.ParentNode.LocalName
        Dim result As String = ""
        Select Case method
            Case "WriteToLog"
                Dim log As XmlNode = program.SelectSingleNode("t:Log", ns)
                File.AppendAllText(IO.Path.Combine(mFolder, "updates.log"), Now.ToString("s") & " " & name & ": " & If(log Is Nothing, "", log.InnerText) & Environment.NewLine)
            Case "isUpdateAvailable"
                Dim newer As Boolean = entry IsNot Nothing AndAlso AsVersion(entry(1)) > AsVersion(If(version Is Nothing, "", version.InnerText))
                result = "<isUpdateAvailableResult>" & newer.ToString.ToLower & "</isUpdateAvailableResult>"
            Case "updateInformation"
                If entry Is Nothing Then Throw New Exception("No update for " & name)
                result = "<updateInformationResult><filename>" & entry(2) & "</filename><UpdatePath>" & mFilesUrl & "</UpdatePath><NewVersion>" & entry(1) & "</NewVersion></updateInformationResult>"
        End Select
        Dim answerText As String = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
            "<" & method & "Response xmlns=""http://tempuri.org/"">" & result & "</" & method & "Response></soap:Body></soap:Envelope>"
        Dim body() As Byte = Text.Encoding.UTF8.GetBytes(answerText)
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
    End Sub

    ''' <summary>
    ''' The catalogue line of that program, split into name, version and file name.
    ''' </summary>
    Private Function Find(ByVal name As String) As String()
        For Each line As String In File.ReadAllLines(mCatalogue)
            Dim parts() As String = line.Split(","c)
            If parts.Length = 3 AndAlso String.Equals(parts(0).Trim, name, StringComparison.OrdinalIgnoreCase) Then
                Return Array.ConvertAll(parts, Function(p) p.Trim)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A version's digits and points, so "2.2k" reads as 2.2; no version reads as 0.
    ''' </summary>
    Private Function AsVersion(ByVal text As String) As Version
        Dim digits As String = System.Text.RegularExpressions.Regex.Replace(text, "[^0-9.]", "").Trim("."c)
        If Not digits.Contains(".") Then digits = Val(digits) & ".0"
        Return New Version(digits)
    End Function
End Module
