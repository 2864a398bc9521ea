' Runs the application's MDI main window and its startup checks. The constructor first handles a
' "/u=" command-line switch by starting the Windows installer and ending the process. It then
' stops if another copy is running, and shows a setup dialog until the XML settings load. Only
' after that does it build the controls and call setupform, which tests the database, applies
' edition and trial rules, and starts the checkupdateworker background check. That worker reports
' Booleans, strings and clsProgress objects through SetObject, which updates the status strip and
' sets mUpdateAvalible; RunWorkerCompleted reads that flag to offer the external updater.
Option Explicit On

Imports System.ComponentModel

Friend Class frmMdi

    ''' <summary>
    ''' Shared data link used for the XML-load flag, the database layer, the licence key and the
    ''' application folder.
    ''' </summary>
    Private mdb As clsDatalink = My.Application.DataLink 'class file for database connections
    ''' <summary>
    ''' Set only by SetObject when the worker reports a Boolean, and read by RunWorkerCompleted once
    ''' the check ends.
    ''' </summary>
    Private mUpdateAvalible As Boolean = False

    ''' <summary>
    ''' The order matters: the uninstall switch and the single-copy check come before any window
    ''' exists, and the settings must load before InitializeComponent and setupform touch the
    ''' database.
    ''' </summary>
    Public Sub New()

        Try

            Dim sCL As String
            Dim asCL() As String
            Try
                asCL = Environment.GetCommandLineArgs()
                For Each sCL In asCL

                    ' Each argument is split on '='. For "/U=C:\setup\app.msi" the first part
                    ' lowercases to "/u" and the second part becomes the installer path. Only the
                    ' text between the first and a possible second '=' is used as the path.
                    If sCL.Split("="c)(0).ToLower = "/u" Then

                        Dim PathUninstallMSI As String = sCL.Split("="c)(1)
                        Dim System32Path As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
                        ' The path is wrapped in quotes so msiexec gets it as one argument even
                        ' when it contains spaces.
                        Dim startinfo As New ProcessStartInfo(System32Path & "\msiexec.exe", "/i """ & PathUninstallMSI & """")

                        Process.Start(startinfo) 'Launch windows installer

                        ' End stops the whole process at once, so nothing after this runs: no
                        ' further arguments, single-copy check or form setup.
                        Me.Close()
                        End

                    End If

                Next
            Catch ex As Exception
                ' A failure while reading the arguments or starting msiexec is only reported, and
                ' normal startup continues.
                MsgBox("Error Loading uninstall module - Non critical error", MsgBoxStyle.Information, "Uninstall")
            End Try


            ' End here also stops the process before any window has been created.
            If PrevInstance() = True Then
                MsgBox("Sorry you licence only permits 1 copy running at any one time" & vbNewLine & "please close any running Time Sheet Magic applications first", MsgBoxStyle.Information, "Time Sheet Magic")
                End
            End If


            ' Blocks until mdb.LoadXMlSuccess is True, so setupform can read the database
            ' settings.
            loadxmlSuccess() 'check to see if the xml files loaded as needed and setup mdb.xml data connector

            InitializeComponent()

            setupform()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub setupform()
        Try


            ' A failed connection only warns the user; the licence checks and the update check
            ' below still run.
            If mdb.Datalayer.testDbConnection = False Then
                MsgBox("Failed to connect to database, please check your database settings under 'Edit' - 'Settings'" +
                       "", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Database")
            Else
                ' if connected, check db version
                Dim lclsDataCheck As New clsVersionCompatibility
                ' The compatibility check runs only when the connection test succeeds.
                lclsDataCheck.CheckBackwardsCompatibility()
            End If

            Try

                ' Sets the title that the trial-expired branch below may extend.
                setFormWording()
                ''''''''''''''
                'CHECK FOR PRO USERS
                If My.Application.isProEdition(My.Application.DataLink.CDKey) = False Then
                    ' Runs for non-professional keys only; an expired trial shows a splash dialog,
                    ' disables the toolbar and marks the title.
                    Dim lclsCheckTrial As New clsFreeEdition

                    '==========================================================================================================================
                    'CHECK TRIAL VERSION EXPIRY
                    If lclsCheckTrial.TrialFinished = True Then
                        Dim trialfrm As New frmTrailEditionSplash
                        trialfrm.ShowDialog()
                        ToolStrip1.Enabled = False
                        Me.Text = Me.Text + " TRIAL EXPIRED"
                    End If
                    '==========================================================================================================================
                Else
                    ' With a professional key, the upgrade and licence-update menu items are
                    ' disabled.
                    Me.UpgradeToProfessionalEditionToolStripMenuItem.Enabled = False
                    Me.UpdateLicenseNumberToolStripMenuItem.Enabled = False
                End If

                ' Passing True makes the startup check respect the user's DontCheckForUpdate
                ' setting.
                asktoupdate(True)

            Catch ex As Exception
                ' Any failure in wording, licence or update startup clears the load flag, so
                ' loadxmlSuccess shows the setup dialog again.
                mdb.LoadXMlSuccess = False
                loadxmlSuccess()
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub setFormWording()
        ' The title depends only on whether the stored CDKey counts as a professional edition.
        If My.Application.isProEdition(My.Application.DataLink.CDKey) = False Then
            Me.Text = "TIME SHEET MAGIC - 30 DAY TRIAL EDITION"
        Else
            Me.Text = "TIME SHEET MAGIC - PROFESSIONAL EDITION"
        End If
    End Sub

    ''' <summary>
    ''' GetProcessesByName also counts this process, and UBound of an n-element array is n-1. One
    ''' process gives 0, so the result is False; two give 1, so the result is True.
    ''' </summary>
    Private Function PrevInstance() As Boolean

        ' Is another instance of the app already running?
        If UBound(Process.GetProcessesByName(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name)) > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Shows the setup dialog modally and then calls itself again, repeating until
    ''' mdb.LoadXMlSuccess becomes True. It returns no value.
    ''' </summary>
    Private Function loadxmlSuccess()

        If mdb.LoadXMlSuccess = False Then
            Dim setup As New frmSetup
            setup.ShowDialog()
            Call loadxmlSuccess()
        End If

    End Function

    Private Sub EditExistingCustomerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditExistingCustomerToolStripMenuItem.Click
        Try

            Dim frm = New frmExistingProject
            ' Setting MdiParent opens the form inside this window instead of as a separate
            ' top-level window.
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AddCustomerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCustomerToolStripMenuItem.Click
        Try

            Dim frm = New frmNewProject
            frm.MdiParent = Me
            frm.Show()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub toolAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAddEmployee.Click
        Try

            ' Passing Nothing opens the employee form for a new employee; the edit handler below
            ' passes a selected one.
            Dim frm = New frmEmployee(Nothing)
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub toolEditEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditEmployee.Click
        Try

            Dim datalink As New clsGetData
            ' The selection dialog is modal, so SelectedEmployee is read only after the user
            ' closes it.
            Dim frmsel = New frmSelectEmployee(datalink.Employees(False))
            frmsel.ShowDialog()

            Dim employee As clsEmployees = frmsel.SelectedEmployee
            ' Nothing means no employee was chosen, so no form opens.
            If employee Is Nothing Then Exit Sub
            Dim frm = New frmEmployee(employee)
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AboutTimeSheetMagicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTimeSheetMagicToolStripMenuItem.Click
        Try

            ' Dialog forms like this one are shown modally and never become MDI children.
            Dim frm = New frmAbout(My.Application.DataLink)
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AddCustomerToolMenuStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCustomerToolMenuStrip.Click
        Try

            ' Nothing opens the client form empty; EditCustomerToolMenuStrip_Click passes the
            ' client chosen in frmSelectClient.
            Dim frm = New frmClients(Nothing)
            frm.MdiParent = Me
            frm.Show()
            frm.BringToFront()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub EditCustomerToolMenuStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCustomerToolMenuStrip.Click
        Try

            Dim frmsel As New frmSelectClient
            frmsel.ShowDialog()

            Dim client As clsClients = frmsel.RETURNclient
            ' Leaves quietly when the selection dialog returned no client.
            If client Is Nothing Then Exit Sub

            Dim frm As New frmClients(client)
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try

            Dim frm As New frmEmployeeWork
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub JobCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobCategoryToolStripMenuItem.Click
        Try

            Dim frm As New frmRef
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmMdi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try


            ' CancelAsync only requests a stop. DoWork checks CancellationPending just once,
            ' before it starts, so a check already running is not cut short here; End below ends
            ' the process anyway.
            checkupdateworker.CancelAsync()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The connection is closed before End, because End stops the process without running
        ' further cleanup.
        My.Application.DataLink.Datalayer.closeConnection()
        End
    End Sub

    ''' <summary>
    ''' True applies the DontCheckForUpdate setting; False is the manual menu path and ignores it.
    ''' Both paths check IsBusy because RunWorkerAsync throws if the worker is already running.
    ''' </summary>
    Private Sub asktoupdate(ByVal checkUserSettingsFirst As Boolean)


        If checkUserSettingsFirst = True Then

            If My.Application.DataLink.DontCheckForUpdate = False Then
                If checkupdateworker.IsBusy = False Then
                    checkupdateworker.RunWorkerAsync()
                End If
            End If

        Else
            If checkupdateworker.IsBusy = False Then
                checkupdateworker.RunWorkerAsync()
            End If
        End If


    End Sub

    Private Sub LoadLoaderModule()
        Try

            Dim prc As Process
            ' Timesheetupdater.exe is expected in mdb.AppPath. The End after Process.Start exits
            ' this application so the updater can run alone.
            Dim strt As New ProcessStartInfo(mdb.AppPath & "\Timesheetupdater.exe")
            strt.WindowStyle = ProcessWindowStyle.Normal
            prc = Process.Start(strt)

            End
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Try

            Dim frm As New frmSettings
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CheckForUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdateToolStripMenuItem.Click
        Try


            ' The message is only informational; asktoupdate still runs and its IsBusy guard stops
            ' a second start.
            If checkupdateworker.IsBusy = True Then
                MsgBox("Already checking for updates please wait", MsgBoxStyle.Information, "Don't worry")
            End If
            asktoupdate(False)


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TitleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleToolStripMenuItem.Click
        ' Both this item and the vertical item arrange the child windows side by side.
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub HorozontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HorozontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)

    End Sub

    Private Sub VerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try


            Dim msgbuttons As MsgBoxResult

            msgbuttons = MsgBox("Are you sure you would like to exit?", MsgBoxStyle.OkCancel, "Exit Time Sheet Magic?")

            ' Only OK closes the form, which raises FormClosing and ends the process there.
            If msgbuttons = MsgBoxResult.Ok Then
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub UpdateLicenseNumberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateLicenseNumberToolStripMenuItem.Click
        Try


            Dim frm As New frmLicense
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ExportClientsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportClientsToolStripMenuItem.Click
        Try


            Dim frm As New frmExportData
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ExportJobsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportJobsToolStripMenuItem.Click
        Try


            Dim frm As New frmExportSales
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub toolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolHelp.Click
        Dim frm As New frmHelp
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub launchLink(ByVal link As String)
        Try
            ' Process.Start with a web address lets the shell open it in the default browser;
            ' failures are shown in a message box.
            Process.Start(link)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UpgradeToProfessionalEditionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeToProfessionalEditionToolStripMenuItem.Click
        launchLink("http://www.vendor.example/proedition.htm")
    End Sub

    Private Sub StatusCategoriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusCategoriesToolStripMenuItem.Click
        Try


            Dim frm As New frmStatus
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. The update checker receives the worker itself, and the updater is
    ''' checked before the application version. Exceptions are swallowed and turned into a cancel
    ''' request, so RunWorkerCompleted gets no error.
    ''' </summary>
    Private Sub checkupdateworker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles checkupdateworker.DoWork

        Dim checkupdater As clsCheckforUpdate
        Try
            If checkupdateworker.CancellationPending = False Then
                checkupdater = New clsCheckforUpdate(checkupdateworker)
                checkupdater.checkfornewUpdater()
                checkupdater.checkfornewversion()
            End If
        Catch ex As Exception
            checkupdateworker.CancelAsync()
        End Try

    End Sub

    ''' <summary>
    ''' Lets SetObject call itself again on the UI thread when it is reached from another thread.
    ''' </summary>
    Public Delegate Sub SetObjectCallback([object] As [Object])

    ''' <summary>
    ''' Updates the UI according to the type of the reported object: a Boolean sets the update flag,
    ''' a String sets the status label, and a clsProgress shows the download bar.
    ''' </summary>
    Private Sub SetObject([object] As [Object])
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.statusStripMain.InvokeRequired Then
            Dim d As New SetObjectCallback(AddressOf SetObject)
            ' Invoke runs the call on the UI thread and waits for it, so the next report cannot
            ' overtake this one.
            Me.Invoke(d, New Object() {[object]})
        Else
            Dim i As Integer = 0

            ' True keeps the current status text and records that an update exists; False clears
            ' the text and the flag.
            If TypeOf ([object]) Is Boolean Then

                Dim _bool As Boolean = CType([object], Boolean)
                If _bool = True Then
                    mUpdateAvalible = True
                Else
                    lblStatus.Text = ""
                    mUpdateAvalible = False
                End If


            End If

            i = 1

            If TypeOf ([object]) Is [String] Then
                lblStatus.Text = DirectCast([object], [String])
            End If

            i = 2

            ' Any report that is not a clsProgress, including strings and Booleans, hides the
            ' download bar again.
            If TypeOf ([object]) Is clsProgress Then
                i = 3
                Dim progress As clsProgress = DirectCast([object], clsProgress)
                i = 4
                prgDownloadBar.Visible = True
                prgDownloadBar.BackColor = Color.Blue
                ' Maximum is set before Value so the value fits the range; with max 500, min 0 and
                ' value 120.4, CInt gives a bar at 120 of 500.
                prgDownloadBar.Maximum = CInt(progress.max)
                prgDownloadBar.Minimum = progress.min
                prgDownloadBar.Value = CInt(progress.value)
                i = 6
                progress = Nothing
            Else
                prgDownloadBar.Visible = False
            End If
        End If
    End Sub

    Private Sub checkupdateworker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles checkupdateworker.ProgressChanged
        ' The worker's UserState can be any of the types that SetObject handles.
        Call SetObject(e.UserState)

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, cancelled or not. The status text is cleared first, then the update
    ''' dialog is offered only if a True Boolean was reported.
    ''' </summary>
    Private Sub checkupdateworker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles checkupdateworker.RunWorkerCompleted
        Try


            lblStatus.Text = ""

            'show update notice form
            If mUpdateAvalible = True Then
                Dim ask As New frmUpdateForm
                ask.ShowDialog()
                If ask.UserSelectedYes = True Then
                    ' LoadLoaderModule starts the updater and then ends this process.
                    Call LoadLoaderModule()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
