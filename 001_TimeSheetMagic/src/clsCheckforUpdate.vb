Imports System.Data.SqlClient

''' <summary>
''' Runs update checks on a BackgroundWorker and sends every report through that worker's
''' ReportProgress: a String for status and error messages, a Boolean for the result of the version
''' check, and a clsProgress during a download.
''' </summary>
Public Class clsCheckforUpdate
    
    Private getdata As New clsGetData
    Event NewUpdate(ByVal update As Boolean)
    Private mDb As clsDatalink = My.Application.DataLink
    ''' <summary>
    ''' One SOAP client shared by checkfornewversion and both catch blocks for logging;
    ''' checkfornewUpdater makes its own client for its check.
    ''' </summary>
    Private update As New tsmupdater.updates
    Private mProgram As tsmupdater.clsProgram
    Dim mWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The worker must have WorkerReportsProgress set, because every report goes through it and
    ''' ReportProgress throws otherwise.
    ''' </summary>
    Sub New(ByVal worker As System.ComponentModel.BackgroundWorker)
        MyBase.New()
        mWorker = worker
    End Sub
    Private Sub reportM(ByVal message As String)
        mWorker.ReportProgress(0, message)
    End Sub
    Public Property program() As tsmupdater.clsProgram
        Get
            ' Built from the data link and the company record on the first read; later reads
            ' return that same object, so changes made through it stay.
            If mProgram Is Nothing Then
                mProgram = rprogram()
            Else

                Return mProgram
            End If

            Return mProgram
        End Get
        Set(ByVal Value As tsmupdater.clsProgram)
            mProgram = Value
        End Set
    End Property
    Private Function rprogram() As tsmupdater.clsProgram
        Dim newprogram As New tsmupdater.clsProgram
        With newprogram


            .ProgramName = mDb.ProductName
            .CompanyName = getdata.getMYCompany.Companyname
            .CurrentVersion = mDb.system_version
            .CDKey = mDb.CDKey
            .Log() = "TSM Application checking for new version"
        End With
        Return newprogram
    End Function
    Public Sub checkfornewversion()
        Try
            ' Rebuilt on every check so the version and key come from the data link as they are
            ' now.
            program = rprogram()
            reportM("Checking for new version of Time Sheet Magic.....This may take serveral seconds")
            update.WriteToLog(program)
            ' A remote call; a network or service failure goes to the catch below, which reports
            ' the message and then tries to log it too.
            Dim updateavailable As Boolean = update.isUpdateAvailable(program)
            If updateavailable = True Then
                program.Log() = "New version is available for user"
                update.WriteToLog(program)
            End If

            ' Reported even when False, so the listener always learns the outcome; the percent is
            ' 0 because only the UserState carries meaning.
            mWorker.ReportProgress(0, updateavailable)
        Catch ex As Exception
            reportM(ex.Message)
            Try
                program.Log() = ex.Message
                update.WriteToLog(program)
            Catch newex As Exception
                'blocks new exception from being thrown if possible
            End Try
        End Try
    End Sub
    Public Sub checkfornewUpdater()
        Try
            
            reportM("Checking for new version of Time Sheet Magic Updater....This may take serveral seconds")
            ' newprogram is the same object as program, so the edits below also change what
            ' program holds, including what the catch block logs.
            Dim newprogram = program
            With newprogram
                .ProgramName = "TimeSheetUpdater"
                ' The updater's own version is compared here, so a download happens only when the
                ' updater itself is out of date.
                .CurrentVersion = mDb.tsmUpdater_Version
                .Log = "Downloading new TSM updater"
                Dim updater As New tsmupdater.updates
                If updater.isUpdateAvailable(newprogram) = True Then
                    reportM("Downloading new TSM updater...")
                    updater.WriteToLog(newprogram)
                    Me.downloadnewversion(updater.updateInformation(newprogram))
                End If
            End With

        Catch ex As Exception
            reportM(ex.Message)
            Try
                program.Log() = ex.Message
                update.WriteToLog(program)
            Catch newex As Exception
                'blocks new exception from being thrown if possible
            End Try
        End Try
    End Sub
    Private Sub downloadnewversion(ByVal updateinfo As tsmupdater.clsUpdateInfo)
        Try
            With updateinfo
                Dim bytesCopied() As Byte
                Dim newfileStream As System.IO.FileStream
                Dim numBytesCopied As Integer
                ' Only the remote file's own name is used here, so the copy stays in this folder.
                Dim newfileName As String = Application.StartupPath & "\" & renameApp(IO.Path.GetFileName(.filename))
                Dim oldfileName As String = Application.StartupPath & "\" & IO.Path.GetFileName(.filename)
                ' The download goes to a second file name first, so the existing file is replaced
                ' only after the whole file has arrived.
                newfileStream = New System.IO.FileStream(newfileName, IO.FileMode.Create)
                ' A 1000-byte buffer (indices 0 to 999), matching the count passed to Read below.
                ReDim bytesCopied(999)
                Dim prog As New clsProgress
                Dim filelocation As String = updateinfo.UpdatePath & "/" & .filename
                Dim theRequest As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(filelocation)
                Dim theResponse As System.Net.HttpWebResponse = theRequest.GetResponse()
                Dim responses As System.IO.Stream = theRequest.GetResponse().GetResponseStream()
                prog.max = theResponse.ContentLength
                Do
                    If mWorker.CancellationPending = True Then
                        ' A cancelled download closes both streams and leaves no partial file.
                        responses.Close()
                        newfileStream.Close()
                        IO.File.Delete(newfileName)
                        Exit Sub
                    End If
                    numBytesCopied = responses.Read(bytesCopied, 0, 1000)
                    newfileStream.Write(bytesCopied, 0, numBytesCopied)
                    ' Keeps progress at or below max: with max 2500 and reads of 1000, 1000 and
                    ' 500, the value goes 1000, 2000, 2500; a read that would pass max sets the
                    ' value to max instead.
                    If prog.value + numBytesCopied <= prog.max Then
                        prog.value += numBytesCopied
                        mWorker.ReportProgress(0, prog)
                    Else
                        prog.value = prog.max
                        mWorker.ReportProgress(0, prog)
                    End If
                Loop Until numBytesCopied = 0
                prog.value = prog.max
                mWorker.ReportProgress(0, prog)
                reportM("Download Complete")
                responses.Close()
                newfileStream.Close()

                IO.File.Delete(oldfileName)
                Rename(newfileName, oldfileName)


                ' Stored only after the new file is in place, so the next checkfornewUpdater
                ' compares against the downloaded version.
                mDb.tsmUpdater_Version = .NewVersion
                mDb.SaveME()

            End With
        Catch ex As Exception
            ' Only the message is kept; checkfornewUpdater's catch reports it and logs it.
            Throw New System.Exception(ex.Message)
        End Try
    End Sub
    Private Function renameApp(ByVal app As String) As String
        ' Drops the last four characters, such as .exe, and appends 2.exe: app.exe gives app2.exe.
        Dim original As String = Microsoft.VisualBasic.Left(app, Len(app) - 4)
        original = original & "2.exe"
        Return original
    End Function

End Class
''' <summary>
''' Download progress sent as ReportProgress's UserState; max and value are counted in bytes.
''' </summary>
Public Class clsProgress
    Public max As Double
    Public value As Double
    Public min As Integer
End Class
