Imports System.IO
Imports TimeSheetMagic

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's shared data link at a fresh copy of the shipped tsdb.dat, and adds rows
''' the way the program's forms add them.
''' </summary>
Module TestDatabase
    Private mSettingsKept As Boolean
    Private mRoot As String = Path.Combine(Path.GetTempPath(), "tsm-tests-" & Guid.NewGuid.ToString("N"))

    Public Function App() As TimeSheetMagic.My.MyApplication
        Return TimeSheetMagic.My.MyProject.Application
    End Function

    ''' <summary>
    ''' The tests save settings to the machine's own setupfile.xml and clsXeroObject.xml; each is
    ''' put back as it was when they end, and their databases are removed.
    ''' </summary>
    Private Sub KeepSettings()
        mSettingsKept = True
        KeepFile(App.DataLink.SetupPath)
        KeepFile(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "obsaTia", "Time Sheet Magic", "clsXeroObject.xml"))
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Directory.Delete(mRoot, True)
    End Sub

    Private Sub KeepFile(ByVal settingsPath As String)
        Dim saved() As Byte = If(File.Exists(settingsPath), File.ReadAllBytes(settingsPath), Nothing)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             If saved Is Nothing Then File.Delete(settingsPath) Else File.WriteAllBytes(settingsPath, saved)
                                                         End Sub
    End Sub

    Public Function Fresh() As String
        If Not mSettingsKept Then KeepSettings()
        Dim folder As String = Path.Combine(mRoot, Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tsdb.dat"), Path.Combine(folder, "tsdb.dat"))
        App.DataLink.RefreshDatabase(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Runs the action, closing each message box that it shows as its OK button would.
    ''' </summary>
    Public Sub Dismissing(ByVal action As Action)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Windows.Forms.Form In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).ToList
                                       If f.GetType.Name = "MessageBoxForm" Then f.Close()
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
    End Sub

    Public Sub Run(ByVal sql As String)
        Dim result As String = App.DataLink.Datalayer.updatedt(sql)
        If result <> "" Then Throw New Exception(result)
    End Sub

    Public Sub Insert(ByVal o As Object)
        Run(New DataAware.SqlGenerator(o).AsInsertSQL(o))
    End Sub

    Public Function AddClient(ByVal name As String) As clsClients
        Dim c As New clsClients With {.ClientID = App.DataLink.randomNumber, .Companyname = name, .Address = "1 Main St" & vbLf & "Level 2", .City = "Town", .Active = "True"}
        Insert(c)
        Return c
    End Function

    Public Function AddEmployee(ByVal first As String, ByVal rate As Decimal, Optional ByVal active As Boolean = True) As clsEmployees
        Dim e As New clsEmployees With {.EmployeeId = App.DataLink.randomNumber, .firstname = first, .lastname = "Smith", .BillingRate = rate, .Active = active}
        Insert(e)
        Return e
    End Function

    ''' <summary>
    ''' As frmNewProject creates one: open status, no reference (the database numbers it).
    ''' </summary>
    Public Function AddProject(ByVal client As clsClients, ByVal name As String, Optional ByVal opened As Date = Nothing) As clsProject
        Dim p As New clsProject With {.AccountId = App.DataLink.randomNumber, .CompanyId = client.ClientID, .ProjectName = name, .status = 1}
        If opened <> Nothing Then p.Opendate = opened
        Insert(p)
        Return p
    End Function

    ''' <summary>
    ''' As frmJob's Apply saves a job: the next job number, then its expenses.
    ''' </summary>
    Public Function AddJob(ByVal project As clsProject, ByVal employee As clsEmployees, ByVal start As Date, ByVal hours As Double, ByVal rate As Decimal, ParamArray expenses() As Decimal) As clsJob
        Dim j As New clsJob With {.accountid = project.AccountId, .EmployeeID = employee.EmployeeId, .jobref = "2", .Description = "Work", .jobdate = start.Date, .startTime = start, .FinishTime = start.AddHours(hours), .Rate = rate}
        j.jobid = New clsGetData().NewNumber("tbljobs", "jobid")
        Insert(j)
        For Each amount As Decimal In expenses
            Insert(New clsExpJob With {.ExpJobId = App.DataLink.randomNumber, .ExpId = "1", .JobID = j.jobid, .Descripion = "Parts", .Amount = amount})
        Next
        Return j
    End Function
End Module
