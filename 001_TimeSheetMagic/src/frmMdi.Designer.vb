<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMdi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AboutTimeSheetMagicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JobCategoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorozontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateLicenseNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportJobsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpgradeToProfessionalEditionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusCategoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statusStripMain As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents checkupdateworker As System.ComponentModel.BackgroundWorker
    Friend WithEvents prgDownloadBar As System.Windows.Forms.ToolStripProgressBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMdi))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.toolProjects = New System.Windows.Forms.ToolStripDropDownButton
        Me.AddCustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditExistingCustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolCustomers = New System.Windows.Forms.ToolStripDropDownButton
        Me.AddCustomerToolMenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.EditCustomerToolMenuStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEmployees = New System.Windows.Forms.ToolStripDropDownButton
        Me.toolAddEmployee = New System.Windows.Forms.ToolStripMenuItem
        Me.toolEditEmployee = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportJobsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.JobCategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusCategoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HorozontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.toolHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutTimeSheetMagicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpgradeToProfessionalEditionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateLicenseNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.statusStripMain = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.prgDownloadBar = New System.Windows.Forms.ToolStripProgressBar
        Me.checkupdateworker = New System.ComponentModel.BackgroundWorker
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.statusStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.LightGray
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolProjects, Me.toolCustomers, Me.toolEmployees, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(902, 50)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'toolProjects
        '
        Me.toolProjects.BackColor = System.Drawing.Color.LightGray
        Me.toolProjects.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddCustomerToolStripMenuItem, Me.EditExistingCustomerToolStripMenuItem})
        Me.toolProjects.Image = CType(resources.GetObject("toolProjects.Image"), System.Drawing.Image)
        Me.toolProjects.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolProjects.Name = "toolProjects"
        Me.toolProjects.Size = New System.Drawing.Size(59, 47)
        Me.toolProjects.Text = "Projects"
        Me.toolProjects.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.toolProjects.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AddCustomerToolStripMenuItem
        '
        Me.AddCustomerToolStripMenuItem.Image = CType(resources.GetObject("AddCustomerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddCustomerToolStripMenuItem.Name = "AddCustomerToolStripMenuItem"
        Me.AddCustomerToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AddCustomerToolStripMenuItem.Text = "New Project"
        '
        'EditExistingCustomerToolStripMenuItem
        '
        Me.EditExistingCustomerToolStripMenuItem.Image = CType(resources.GetObject("EditExistingCustomerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditExistingCustomerToolStripMenuItem.Name = "EditExistingCustomerToolStripMenuItem"
        Me.EditExistingCustomerToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EditExistingCustomerToolStripMenuItem.Text = "Existing Projects"
        '
        'toolCustomers
        '
        Me.toolCustomers.BackColor = System.Drawing.Color.LightGray
        Me.toolCustomers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddCustomerToolMenuStrip, Me.EditCustomerToolMenuStrip})
        Me.toolCustomers.Image = CType(resources.GetObject("toolCustomers.Image"), System.Drawing.Image)
        Me.toolCustomers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolCustomers.Name = "toolCustomers"
        Me.toolCustomers.Size = New System.Drawing.Size(52, 47)
        Me.toolCustomers.Text = "Clients"
        Me.toolCustomers.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.toolCustomers.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AddCustomerToolMenuStrip
        '
        Me.AddCustomerToolMenuStrip.Image = CType(resources.GetObject("AddCustomerToolMenuStrip.Image"), System.Drawing.Image)
        Me.AddCustomerToolMenuStrip.Name = "AddCustomerToolMenuStrip"
        Me.AddCustomerToolMenuStrip.Size = New System.Drawing.Size(173, 22)
        Me.AddCustomerToolMenuStrip.Text = "Add Client"
        '
        'EditCustomerToolMenuStrip
        '
        Me.EditCustomerToolMenuStrip.Image = CType(resources.GetObject("EditCustomerToolMenuStrip.Image"), System.Drawing.Image)
        Me.EditCustomerToolMenuStrip.Name = "EditCustomerToolMenuStrip"
        Me.EditCustomerToolMenuStrip.Size = New System.Drawing.Size(173, 22)
        Me.EditCustomerToolMenuStrip.Text = "Edit Existing Client"
        '
        'toolEmployees
        '
        Me.toolEmployees.BackColor = System.Drawing.Color.LightGray
        Me.toolEmployees.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolAddEmployee, Me.toolEditEmployee})
        Me.toolEmployees.Image = CType(resources.GetObject("toolEmployees.Image"), System.Drawing.Image)
        Me.toolEmployees.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolEmployees.Name = "toolEmployees"
        Me.toolEmployees.Size = New System.Drawing.Size(71, 47)
        Me.toolEmployees.Text = "Employees"
        Me.toolEmployees.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.toolEmployees.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolAddEmployee
        '
        Me.toolAddEmployee.Image = CType(resources.GetObject("toolAddEmployee.Image"), System.Drawing.Image)
        Me.toolAddEmployee.Name = "toolAddEmployee"
        Me.toolAddEmployee.Size = New System.Drawing.Size(157, 22)
        Me.toolAddEmployee.Text = "Add Employee"
        '
        'toolEditEmployee
        '
        Me.toolEditEmployee.Image = CType(resources.GetObject("toolEditEmployee.Image"), System.Drawing.Image)
        Me.toolEditEmployee.Name = "toolEditEmployee"
        Me.toolEditEmployee.Size = New System.Drawing.Size(157, 22)
        Me.toolEditEmployee.Text = "Edit Employees"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(49, 47)
        Me.ToolStripButton1.Text = "Reports"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(902, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportDataToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'ExportDataToolStripMenuItem
        '
        Me.ExportDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportClientsToolStripMenuItem, Me.ExportJobsToolStripMenuItem})
        Me.ExportDataToolStripMenuItem.Name = "ExportDataToolStripMenuItem"
        Me.ExportDataToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportDataToolStripMenuItem.Text = "Export Data"
        '
        'ExportClientsToolStripMenuItem
        '
        Me.ExportClientsToolStripMenuItem.Name = "ExportClientsToolStripMenuItem"
        Me.ExportClientsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportClientsToolStripMenuItem.Text = "Export Clients"
        '
        'ExportJobsToolStripMenuItem
        '
        Me.ExportJobsToolStripMenuItem.Name = "ExportJobsToolStripMenuItem"
        Me.ExportJobsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportJobsToolStripMenuItem.Text = "Export Jobs"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JobCategoryToolStripMenuItem, Me.StatusCategoriesToolStripMenuItem, Me.SettingsToolStripMenuItem})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.mnuEdit.Text = "Edit"
        '
        'JobCategoryToolStripMenuItem
        '
        Me.JobCategoryToolStripMenuItem.Name = "JobCategoryToolStripMenuItem"
        Me.JobCategoryToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.JobCategoryToolStripMenuItem.Text = "Job Categories"
        '
        'StatusCategoriesToolStripMenuItem
        '
        Me.StatusCategoriesToolStripMenuItem.Name = "StatusCategoriesToolStripMenuItem"
        Me.StatusCategoriesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.StatusCategoriesToolStripMenuItem.Text = "Status Categories"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleToolStripMenuItem, Me.HorozontalToolStripMenuItem, Me.VerticalToolStripMenuItem})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "View"
        '
        'TitleToolStripMenuItem
        '
        Me.TitleToolStripMenuItem.Name = "TitleToolStripMenuItem"
        Me.TitleToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.TitleToolStripMenuItem.Text = "Title"
        '
        'HorozontalToolStripMenuItem
        '
        Me.HorozontalToolStripMenuItem.Name = "HorozontalToolStripMenuItem"
        Me.HorozontalToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.HorozontalToolStripMenuItem.Text = "Horizontal"
        '
        'VerticalToolStripMenuItem
        '
        Me.VerticalToolStripMenuItem.Name = "VerticalToolStripMenuItem"
        Me.VerticalToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.VerticalToolStripMenuItem.Text = "Vertical"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolHelp, Me.CheckForUpdateToolStripMenuItem, Me.AboutTimeSheetMagicToolStripMenuItem, Me.UpgradeToProfessionalEditionToolStripMenuItem, Me.UpdateLicenseNumberToolStripMenuItem})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "Help"
        '
        'toolHelp
        '
        Me.toolHelp.Name = "toolHelp"
        Me.toolHelp.Size = New System.Drawing.Size(254, 22)
        Me.toolHelp.Text = "Help"
        '
        'CheckForUpdateToolStripMenuItem
        '
        Me.CheckForUpdateToolStripMenuItem.Name = "CheckForUpdateToolStripMenuItem"
        Me.CheckForUpdateToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.CheckForUpdateToolStripMenuItem.Text = "Check for product update"
        '
        'AboutTimeSheetMagicToolStripMenuItem
        '
        Me.AboutTimeSheetMagicToolStripMenuItem.Name = "AboutTimeSheetMagicToolStripMenuItem"
        Me.AboutTimeSheetMagicToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.AboutTimeSheetMagicToolStripMenuItem.Text = "About Time Sheet Magic"
        '
        'UpgradeToProfessionalEditionToolStripMenuItem
        '
        Me.UpgradeToProfessionalEditionToolStripMenuItem.Name = "UpgradeToProfessionalEditionToolStripMenuItem"
        Me.UpgradeToProfessionalEditionToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.UpgradeToProfessionalEditionToolStripMenuItem.Text = "Upgrade to the Professional Edition"
        '
        'UpdateLicenseNumberToolStripMenuItem
        '
        Me.UpdateLicenseNumberToolStripMenuItem.Name = "UpdateLicenseNumberToolStripMenuItem"
        Me.UpdateLicenseNumberToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.UpdateLicenseNumberToolStripMenuItem.Text = "Update License Number"
        '
        'statusStripMain
        '
        Me.statusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.prgDownloadBar})
        Me.statusStripMain.Location = New System.Drawing.Point(0, 513)
        Me.statusStripMain.Name = "statusStripMain"
        Me.statusStripMain.Size = New System.Drawing.Size(902, 22)
        Me.statusStripMain.TabIndex = 4
        Me.statusStripMain.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'prgDownloadBar
        '
        Me.prgDownloadBar.ForeColor = System.Drawing.Color.Lime
        Me.prgDownloadBar.Name = "prgDownloadBar"
        Me.prgDownloadBar.Size = New System.Drawing.Size(100, 16)
        Me.prgDownloadBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgDownloadBar.Visible = False
        '
        'checkupdateworker
        '
        Me.checkupdateworker.WorkerReportsProgress = True
        Me.checkupdateworker.WorkerSupportsCancellation = True
        '
        'frmMdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(902, 535)
        Me.Controls.Add(Me.statusStripMain)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMdi"
        Me.Text = "Time Sheet Magic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.statusStripMain.ResumeLayout(False)
        Me.statusStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolProjects As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AddCustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditExistingCustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolCustomers As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AddCustomerToolMenuStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditCustomerToolMenuStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEmployees As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents toolAddEmployee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolEditEmployee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
End Class
