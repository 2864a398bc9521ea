''' <summary>
''' The updater's start: asks the update service for Time Sheet Magic's newest version, downloads
''' it into this folder, records the version and date in setupfile.xml and starts the program
''' again. A failure is shown in a message.
''' </summary>
Module Program
    Sub Main()
        Try
            Dim settings As New clsLoadSettings
            Dim update As New TimeSheetMagic.tsmupdater.updates
            Dim program As New TimeSheetMagic.tsmupdater.clsProgram
            With program
                .ProgramName = "Time Sheet Magic"
                .CurrentVersion = settings.system_version
                .CDKey = settings.CDKey
                .Log = "Timesheetupdater downloading new version"
            End With
            If update.isUpdateAvailable(program) Then
                Dim info As TimeSheetMagic.tsmupdater.clsUpdateInfo = update.updateInformation(program)
                update.WriteToLog(program)
                Dim web As New System.Net.WebClient
                web.DownloadFile(info.UpdatePath & "/" & info.filename, AppDomain.CurrentDomain.BaseDirectory & IO.Path.GetFileName(info.filename))
                settings.system_version = info.NewVersion
                settings.lastSaved = Format(Now, "dd-MMM-yyyy")
                Dim w As New clsSaveLoadXMl.clsWriteXmlSettings(settings)
                w.SaveAsXML()
            End If
            Process.Start(AppDomain.CurrentDomain.BaseDirectory & "TimeSheetMagic.exe")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Time Sheet Magic Updater")
        End Try
    End Sub
End Module
