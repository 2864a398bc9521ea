<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExistingProject
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExistingProject))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbCompanies = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.lstviewProjects = New System.Windows.Forms.ListView()
        Me.cntxtEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewProjectJobsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectPrintedOrSentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FalseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignThisProjectToADifferentCustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteThisProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFilterError = New System.Windows.Forms.Label()
        Me.cmdSearchbyReference = New System.Windows.Forms.Button()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpickerto = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpickerfrom = New System.Windows.Forms.DateTimePicker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdGetJobs = New System.Windows.Forms.Button()
        Me.lblTotalProjectValue = New System.Windows.Forms.Label()
        Me.cmdGetProjectValue = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdExportToXero = New System.Windows.Forms.Button()
        Me.cntxtEdit.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Project Status"
        '
        'cmbCompanies
        '
        Me.cmbCompanies.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCompanies.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCompanies.FormattingEnabled = True
        Me.cmbCompanies.Location = New System.Drawing.Point(107, 8)
        Me.cmbCompanies.Name = "cmbCompanies"
        Me.cmbCompanies.Size = New System.Drawing.Size(411, 21)
        Me.cmbCompanies.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Client"
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(107, 41)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(185, 21)
        Me.cmbStatus.TabIndex = 1
        '
        'lstviewProjects
        '
        Me.lstviewProjects.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstviewProjects.ContextMenuStrip = Me.cntxtEdit
        Me.lstviewProjects.FullRowSelect = True
        Me.lstviewProjects.GridLines = True
        Me.lstviewProjects.Location = New System.Drawing.Point(15, 195)
        Me.lstviewProjects.Name = "lstviewProjects"
        Me.lstviewProjects.Size = New System.Drawing.Size(630, 149)
        Me.lstviewProjects.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.lstviewProjects, "Right click for more options")
        Me.lstviewProjects.UseCompatibleStateImageBehavior = False
        '
        'cntxtEdit
        '
        Me.cntxtEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewProjectJobsToolStripMenuItem, Me.ProjectPrintedOrSentToolStripMenuItem, Me.AssignThisProjectToADifferentCustomerToolStripMenuItem, Me.ChangeStatusToolStripMenuItem, Me.DeleteThisProjectToolStripMenuItem, Me.RenameProjectToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintToolStripMenuItem1})
        Me.cntxtEdit.Name = "cntxtEdit"
        Me.cntxtEdit.Size = New System.Drawing.Size(288, 180)
        Me.cntxtEdit.Text = "Edit"
        '
        'ViewProjectJobsToolStripMenuItem
        '
        Me.ViewProjectJobsToolStripMenuItem.Name = "ViewProjectJobsToolStripMenuItem"
        Me.ViewProjectJobsToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ViewProjectJobsToolStripMenuItem.Text = "View Project Jobs"
        '
        'ProjectPrintedOrSentToolStripMenuItem
        '
        Me.ProjectPrintedOrSentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetToolStripMenuItem})
        Me.ProjectPrintedOrSentToolStripMenuItem.Name = "ProjectPrintedOrSentToolStripMenuItem"
        Me.ProjectPrintedOrSentToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ProjectPrintedOrSentToolStripMenuItem.Text = "Project Printed or Sent"
        '
        'SetToolStripMenuItem
        '
        Me.SetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TrueToolStripMenuItem, Me.FalseToolStripMenuItem})
        Me.SetToolStripMenuItem.Name = "SetToolStripMenuItem"
        Me.SetToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.SetToolStripMenuItem.Text = "Set"
        '
        'TrueToolStripMenuItem
        '
        Me.TrueToolStripMenuItem.Name = "TrueToolStripMenuItem"
        Me.TrueToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.TrueToolStripMenuItem.Text = "True"
        '
        'FalseToolStripMenuItem
        '
        Me.FalseToolStripMenuItem.Name = "FalseToolStripMenuItem"
        Me.FalseToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.FalseToolStripMenuItem.Text = "False"
        '
        'AssignThisProjectToADifferentCustomerToolStripMenuItem
        '
        Me.AssignThisProjectToADifferentCustomerToolStripMenuItem.Name = "AssignThisProjectToADifferentCustomerToolStripMenuItem"
        Me.AssignThisProjectToADifferentCustomerToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.AssignThisProjectToADifferentCustomerToolStripMenuItem.Text = "Assign this project to a different customer"
        '
        'ChangeStatusToolStripMenuItem
        '
        Me.ChangeStatusToolStripMenuItem.Name = "ChangeStatusToolStripMenuItem"
        Me.ChangeStatusToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ChangeStatusToolStripMenuItem.Text = "Set Project Status"
        '
        'DeleteThisProjectToolStripMenuItem
        '
        Me.DeleteThisProjectToolStripMenuItem.Name = "DeleteThisProjectToolStripMenuItem"
        Me.DeleteThisProjectToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.DeleteThisProjectToolStripMenuItem.Text = "Delete this project"
        '
        'RenameProjectToolStripMenuItem
        '
        Me.RenameProjectToolStripMenuItem.Name = "RenameProjectToolStripMenuItem"
        Me.RenameProjectToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RenameProjectToolStripMenuItem.Text = "Rename Project"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.PrintToolStripMenuItem.Text = "Print Preview"
        '
        'PrintToolStripMenuItem1
        '
        Me.PrintToolStripMenuItem1.Name = "PrintToolStripMenuItem1"
        Me.PrintToolStripMenuItem1.Size = New System.Drawing.Size(287, 22)
        Me.PrintToolStripMenuItem1.Text = "Print"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(188, 26)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Select project then double click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right Click for e" & _
            "dit options"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.lblFilterError)
        Me.Panel1.Controls.Add(Me.cmdSearchbyReference)
        Me.Panel1.Controls.Add(Me.txtReference)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.dtpickerto)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.dtpickerfrom)
        Me.Panel1.Controls.Add(Me.cmbStatus)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cmbCompanies)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(14, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 142)
        Me.Panel1.TabIndex = 10
        '
        'lblFilterError
        '
        Me.lblFilterError.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblFilterError.AutoSize = True
        Me.lblFilterError.Location = New System.Drawing.Point(524, 75)
        Me.lblFilterError.Name = "lblFilterError"
        Me.lblFilterError.Size = New System.Drawing.Size(0, 13)
        Me.lblFilterError.TabIndex = 14
        '
        'cmdSearchbyReference
        '
        Me.cmdSearchbyReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSearchbyReference.BackColor = System.Drawing.Color.Silver
        Me.cmdSearchbyReference.Image = CType(resources.GetObject("cmdSearchbyReference.Image"), System.Drawing.Image)
        Me.cmdSearchbyReference.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSearchbyReference.Location = New System.Drawing.Point(306, 106)
        Me.cmdSearchbyReference.Name = "cmdSearchbyReference"
        Me.cmdSearchbyReference.Size = New System.Drawing.Size(79, 24)
        Me.cmdSearchbyReference.TabIndex = 13
        Me.cmdSearchbyReference.Text = "Find"
        Me.cmdSearchbyReference.UseVisualStyleBackColor = False
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(188, 109)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(104, 20)
        Me.txtReference.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Or Search by reference"
        '
        'dtpickerto
        '
        Me.dtpickerto.Location = New System.Drawing.Point(333, 70)
        Me.dtpickerto.Name = "dtpickerto"
        Me.dtpickerto.Size = New System.Drawing.Size(185, 20)
        Me.dtpickerto.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(302, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "to"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Date from"
        '
        'dtpickerfrom
        '
        Me.dtpickerfrom.Location = New System.Drawing.Point(107, 70)
        Me.dtpickerfrom.Name = "dtpickerfrom"
        Me.dtpickerfrom.Size = New System.Drawing.Size(185, 20)
        Me.dtpickerfrom.TabIndex = 4
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.BackColor = System.Drawing.Color.Silver
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdClose.Location = New System.Drawing.Point(15, 352)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(140, 27)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdGetJobs
        '
        Me.cmdGetJobs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGetJobs.BackColor = System.Drawing.Color.DarkGray
        Me.cmdGetJobs.Image = CType(resources.GetObject("cmdGetJobs.Image"), System.Drawing.Image)
        Me.cmdGetJobs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGetJobs.Location = New System.Drawing.Point(499, 352)
        Me.cmdGetJobs.Name = "cmdGetJobs"
        Me.cmdGetJobs.Size = New System.Drawing.Size(140, 27)
        Me.cmdGetJobs.TabIndex = 12
        Me.cmdGetJobs.Text = "Get Jobs"
        Me.cmdGetJobs.UseVisualStyleBackColor = False
        '
        'lblTotalProjectValue
        '
        Me.lblTotalProjectValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalProjectValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotalProjectValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalProjectValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalProjectValue.Location = New System.Drawing.Point(222, 5)
        Me.lblTotalProjectValue.Name = "lblTotalProjectValue"
        Me.lblTotalProjectValue.Size = New System.Drawing.Size(197, 24)
        Me.lblTotalProjectValue.TabIndex = 13
        Me.lblTotalProjectValue.Text = "Value of projects"
        '
        'cmdGetProjectValue
        '
        Me.cmdGetProjectValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGetProjectValue.BackColor = System.Drawing.Color.Silver
        Me.cmdGetProjectValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetProjectValue.Image = CType(resources.GetObject("cmdGetProjectValue.Image"), System.Drawing.Image)
        Me.cmdGetProjectValue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGetProjectValue.Location = New System.Drawing.Point(444, 4)
        Me.cmdGetProjectValue.Name = "cmdGetProjectValue"
        Me.cmdGetProjectValue.Size = New System.Drawing.Size(183, 26)
        Me.cmdGetProjectValue.TabIndex = 14
        Me.cmdGetProjectValue.Text = "Get value of projects"
        Me.cmdGetProjectValue.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.cmdGetProjectValue)
        Me.Panel2.Controls.Add(Me.lblTotalProjectValue)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(14, 152)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(631, 38)
        Me.Panel2.TabIndex = 15
        '
        'ErrorProvider
        '
        Me.ErrorProvider.BlinkRate = 500
        Me.ErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.AlwaysBlink
        Me.ErrorProvider.ContainerControl = Me
        Me.ErrorProvider.Icon = CType(resources.GetObject("ErrorProvider.Icon"), System.Drawing.Icon)
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Silver
        Me.ErrorProvider.SetIconAlignment(Me.Button1, System.Windows.Forms.ErrorIconAlignment.TopLeft)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(177, 354)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 25)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Print Projects"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdExportToXero
        '
        Me.cmdExportToXero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExportToXero.BackColor = System.Drawing.Color.SteelBlue
        Me.cmdExportToXero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExportToXero.ForeColor = System.Drawing.Color.White
        Me.cmdExportToXero.Image = CType(resources.GetObject("cmdExportToXero.Image"), System.Drawing.Image)
        Me.cmdExportToXero.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExportToXero.Location = New System.Drawing.Point(335, 353)
        Me.cmdExportToXero.Name = "cmdExportToXero"
        Me.cmdExportToXero.Size = New System.Drawing.Size(140, 27)
        Me.cmdExportToXero.TabIndex = 17
        Me.cmdExportToXero.Text = "Export To Xero"
        Me.cmdExportToXero.UseVisualStyleBackColor = False
        '
        'frmExistingProject
        '
        Me.AcceptButton = Me.cmdGetJobs
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(657, 387)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdExportToXero)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lstviewProjects)
        Me.Controls.Add(Me.cmdGetJobs)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExistingProject"
        Me.Text = "Existing Project"
        Me.cntxtEdit.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbCompanies As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lstviewProjects As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cntxtEdit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RenameProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteThisProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ChangeStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dtpickerto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpickerfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdGetJobs As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdSearchbyReference As System.Windows.Forms.Button
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalProjectValue As System.Windows.Forms.Label
    Friend WithEvents cmdGetProjectValue As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ViewProjectJobsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFilterError As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents AssignThisProjectToADifferentCustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectPrintedOrSentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FalseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PrintToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdExportToXero As System.Windows.Forms.Button
End Class
