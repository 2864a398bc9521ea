''' <summary>
''' Lets the user pick projects and Xero invoice settings, then writes the picked projects to a CSV
''' file. The constructor receives the project collection; Load restores the saved settings into the
''' controls and lists every project, all checked. The change handlers copy each control into
''' mxeroObject, which cmdNext_Click saves before moving to the second tab. The export button builds
''' a clsXeroData from the current control values, turns the checked projects into text, and writes
''' it through SaveTextToFile. Errors from reading or saving settings are ignored, while export
''' errors are shown in a message box.
''' </summary>
Public Class frmXeroExport

#Region "Variable Declarations"
    ''' <summary>
    ''' Set once by the constructor; Load reads from it to fill the checked list.
    ''' </summary>
    Private mProjectCollection As Collection
    Private LoadSaveXero As New ApplicationConfigSettings.clsLoadSaveExtendedSettings("Time Sheet Magic", "obsaTia")
    ''' <summary>
    ''' Holds the settings the controls edit; it is replaced by whatever READ_FILE returns in Load.
    ''' </summary>
    Private mxeroObject As New clsXeroObject
#End Region

#Region "Non-Event Functions"
    Public Sub New(ByVal projectCollection As Collection)

        ' This call is required by the designer.
        InitializeComponent()
        ' Runs after InitializeComponent, so this height overrides the designer's value.
        Panel1.Height = 66

        ' Add any initialization after the InitializeComponent() call.
        mProjectCollection = projectCollection

    End Sub
#End Region

#Region "Form Events"
    Private Sub frmXeroExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim proj As clsProject
        Try
            ' A failed read lands in the empty Catch, so the controls keep their designer
            ' defaults. Setting SelectedIndex and Checked below fires the change handlers, which
            ' write the same values straight back into mxeroObject.
            mxeroObject = LoadSaveXero.READ_FILE(mxeroObject, True)
            If mxeroObject IsNot Nothing Then
                With mxeroObject
                    Me.cmbInvoiceDueDate.SelectedIndex = .InvoicePaymentDue
                    Me.cmbTaxType.SelectedIndex = .TaxType
                    Me.txtAccountCode.Text = .TaxCode
                    Me.chkUseProjectDate.Checked = .UseProjectDate
                End With

            End If
        Catch excep As Exception
        End Try
        Try
            For Each proj In mProjectCollection
                ' Set on each project before it is added, so the checked list shows items in that
                ' mode.
                proj.extendedName = True
                Me.chkListProjects.Items.Add(proj, True)
            Next
        Catch excep As Exception
            MsgBox(excep.Message, MsgBoxStyle.Exclamation, "Time Sheet Magic")
        End Try
    End Sub
#End Region

#Region "Button Events"

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Try
            ' Saves the settings the handlers have mirrored so far; if the save fails, the tab
            ' still changes.
            LoadSaveXero.SAVE_ME(mxeroObject, True)
        Catch excep As Exception

        End Try
        tbItems.SelectedTab = Me.TabPage2
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        tbItems.SelectedTab = Me.TabPage1
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

#End Region

#Region "Toolbar Buttons"

    Private Sub cmdExportXeroAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportXeroAccounts.Click

        Try
            Dim documentsFolder As String
            Dim ofd As SaveFileDialog
            Dim answer As MsgBoxResult
            documentsFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            ofd = New SaveFileDialog
            With ofd
                .Filter = "Xero Formatted CSV Files (*.csv)|*.csv|All files (*.*)|*.*"
                .FilterIndex = 1
                .Title = "Save Xero File"
                ' Year, month and day are joined without zero padding, so the 12th of January and
                ' the 2nd of November give the same name.
                .FileName = "TSM Xero Export " & Now.Year & Now.Month & Now.Day
                .InitialDirectory = documentsFolder
                .AddExtension = True
                answer = .ShowDialog
            End With
            'save
            If answer = MsgBoxResult.Ok Then
                Me.Cursor = Cursors.WaitCursor
                Dim projectCollection As Collection
                ' Reads the controls directly rather than mxeroObject, so the export uses unsaved
                ' edits too.
                Dim xeroInfo As New clsXeroData(txtAccountCode.Text, cmbTaxType.SelectedItem, chkUseProjectDate.Checked, cmbInvoiceDueDate.SelectedItem)
                projectCollection = New Collection
                ' Only ticked projects are exported; if none are ticked, an empty collection is
                ' passed on.
                For Each proj As clsProject In Me.chkListProjects.CheckedItems
                    projectCollection.Add(proj)
                Next
                Dim strData As String = xeroInfo.importSelectedProjects(projectCollection)
                Me.Cursor = Cursors.Default
                Dim saveError As String = ""
                ' A False return is turned into an exception so that the Catch below shows
                ' saveError.
                If Not SaveTextToFile(strData, ofd.FileName, saveError) Then Throw New Exception(saveError)
                MsgBox("File has been saved!", MsgBoxStyle.Information, "File Saved")

            End If
        Catch excep As Exception
            Me.Cursor = Cursors.Default
            MsgBox(excep.Message, MsgBoxStyle.Exclamation, "Xero Export")
        Finally
            ' Also covers the case where the dialog is cancelled or the save fails after the wait
            ' cursor was set.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Returns the whole file text; on failure it fills ErrInfo and returns Nothing, because the
    ''' function ends without a Return.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String, Optional ByRef ErrInfo As String = "") As String
        Dim strContents As String
        Dim objReader As IO.StreamReader

        Try
            objReader = New IO.StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Return strContents
        Catch Ex As Exception
            ErrInfo = Ex.Message
            If objReader IsNot Nothing Then objReader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reports failure through its False result and ErrInfo instead of throwing, so callers must
    ''' check the result.
    ''' </summary>
    Public Function SaveTextToFile(ByVal strData As String, _
  ByVal FullPath As String, _
  Optional ByRef ErrInfo As String = "") As Boolean
        Dim bAns As Boolean = False
        Dim objReader As IO.StreamWriter
        Try
            ' This constructor overwrites any existing file at FullPath.
            objReader = New IO.StreamWriter(FullPath)
            objReader.Write(strData)
            objReader.Close()
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function

#Region "Xero Link Button"

    Private Sub cmdXeroLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXeroLink.Click
        launchLink("http://www.vendor.example/xero.aspx")
    End Sub

    Private Sub launchLink(ByVal link As String)
        Try
            System.Diagnostics.Process.Start(link)
        Catch excep As Exception
            MsgBox(excep.Message)
        End Try

    End Sub

#End Region

#Region "Data Binding Events"

    ''' <summary>
    ''' These handlers change only the in-memory object; nothing is written to disk until
    ''' cmdNext_Click calls SAVE_ME.
    ''' </summary>
    Private Sub txtAccountCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAccountCode.TextChanged
        mxeroObject.TaxCode = txtAccountCode.Text
    End Sub

    Private Sub cmbTaxType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTaxType.SelectedIndexChanged
        ' Stores the index rather than the text, which matches how Load restores it through
        ' SelectedIndex.
        mxeroObject.TaxType = cmbTaxType.SelectedIndex
    End Sub

    Private Sub cmbInvoiceDueDate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInvoiceDueDate.SelectedIndexChanged
        mxeroObject.InvoicePaymentDue = cmbInvoiceDueDate.SelectedIndex
    End Sub

    Private Sub chkUseProjectDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseProjectDate.CheckedChanged
        mxeroObject.UseProjectDate = chkUseProjectDate.Checked
    End Sub
#End Region
End Class
