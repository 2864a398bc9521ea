Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports TimeSheetMagic

''' <summary>
''' The charge-out sheet through the report viewer, and the update check against the stand-in
''' update service.
''' </summary>
Public Class ReportAndUpdateTests
    ''' <summary>
    ''' This runs per test instance, and the fresh folder also serves the update service its
    ''' catalogue and log.
    ''' </summary>
    Private mFolder As String = Fresh()

    <Fact>
    Public Sub ChargeOutSheetShowsTotalsAndPrintMarksTheProject()
        ' The comment setting shows in the report as Notes.
        App.DataLink.ReportSettings_Comment = "Thank you"
        Dim project As clsProject = AddProject(AddClient("Acme"), "Roof")
        ' 1.5 hours at 40 is 60, and adding the 12.5 expense gives the Total of 72.5.
        AddJob(project, AddEmployee("Ann", 40D), #1/5/2026 9:00:00 AM#, 1.5, 40D, 12.5D)

        Call New clsPrintProject(project).PrintPreview(False, True)
        ' Exactly one report form must be open after the preview.
        Dim report As frmTimesheetReport = Application.OpenForms.OfType(Of frmTimesheetReport).Single()
        Dim text As String = report.ReportViewer1.Controls(0).Text
        Assert.Contains("Notes=Thank you", text)
        Assert.Contains("TotalHours=1.5", text)
        Assert.Contains("JobExpenses=12.5", text)
        Assert.Contains("Total=72.5", text)
        Assert.Contains("Description=Work", text)

        ' Clicking the viewer's second control marks the project as printed, and this shows after
        ' the form closes.
        CType(report.ReportViewer1.Controls(1), Button).PerformClick()
        report.Close()
        Assert.Equal("True", New clsGetData().getProjects()(1).PrintedorSent)
    End Sub

    <Fact>
    Public Sub UpdateCheckDownloadsANewerUpdaterAndFindsTheProgramCurrent()
        AddCompany()
        ' The stored updater version 3.0 is saved so the catalogue's 3.1 reads as newer.
        App.DataLink.tsmUpdater_Version = "3.0"
        App.DataLink.SaveME()
        ' The catalogue offers updater 3.1 and the program at its own current version, so only the
        ' updater should download.
        File.WriteAllText(Path.Combine(mFolder, "catalogue.txt"), "TimeSheetUpdater,3.1,Timesheetupdater.exe" & vbLf & "Time Sheet Magic," & App.DataLink.system_version & ",TimeSheetMagic.exe")
        File.WriteAllText(Path.Combine(mFolder, "Timesheetupdater.exe"), "new updater")
        Dim port As Integer = FreePort()
        ' The service gets its port, its catalogue file name and its folder as arguments.
        Using service As Process = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateService.exe"), port & " catalogue.txt " & mFolder) With {.UseShellExecute = False, .WorkingDirectory = mFolder})
            Try
                WaitForPort(port)
                ' The program's update web service setting is pointed at the local service.
                TimeSheetMagic.My.MySettings.Default("TimeSheetMagic_tsmupdater_updates") = "http://localhost:" & port & "/updates.asmx"
                Dim reported As New List(Of Object)
                Dim worker As New BackgroundWorker With {.WorkerReportsProgress = True}
                ' The check's progress reports are collected so its result can be examined.
                AddHandler worker.ProgressChanged, Sub(s, e) reported.Add(e.UserState)
                Dim check As New clsCheckforUpdate(worker)

                check.checkfornewUpdater()
                ' The updater is downloaded into the program's startup folder and then deleted so
                ' later runs start without it.
                Dim downloaded As String = Path.Combine(Application.StartupPath, "Timesheetupdater.exe")
                Assert.Equal("new updater", File.ReadAllText(downloaded))
                File.Delete(downloaded)
                ' The program's next save of its own settings keeps the new version.
                App.DataLink.SaveME()
                Assert.Equal("3.1", New clsLoadSettings().tsmUpdater_Version)

                check.checkfornewversion()
                ' Exactly one Boolean is reported, and it is False because the program's version
                ' matches the catalogue.
                Assert.Equal(False, reported.OfType(Of Boolean).Single())
                Assert.Contains("TimeSheetUpdater: Downloading new TSM updater", File.ReadAllText(Path.Combine(mFolder, "updates.log")))
            Finally
                ' The service is stopped in Finally so it does not outlive a failed assertion.
                service.Kill()
            End Try
        End Using
    End Sub

    Private Sub AddCompany()
        Insert(New clsMyCompany With {.CompanyID = "1", .Companyname = "Acme Plumbing"})
    End Sub

    Private Function FreePort() As Integer
        ' Port 0 lets the system pick an unused loopback port, which is read back and then
        ' released for the service.
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    Private Sub WaitForPort(ByVal port As Integer)
        ' Up to 100 tries 100 ms apart wait about ten seconds, and the loop returns silently if
        ' the service never answers.
        For i As Integer = 1 To 100
            Try
                Using c As New Sockets.TcpClient("localhost", port)
                    Return
                End Using
            Catch ex As Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub
End Class
