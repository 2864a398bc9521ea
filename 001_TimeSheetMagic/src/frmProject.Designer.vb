<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProject
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkPrintCompanyLogo As System.Windows.Forms.CheckBox
    Friend WithEvents chkProjectComment As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ViewThisJobToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents lblTaxValue As System.Windows.Forms.Label
    Friend WithEvents lblTotalplusTax As System.Windows.Forms.Label
    Friend WithEvents lblTotalPlusTaxName As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblCompany As System.Windows.Forms.LinkLabel
    Friend WithEvents cntxCompany As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditCompanyInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCustomize As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProject))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdCustomize = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lstViewJobCosts = New System.Windows.Forms.ListView
        Me.lstvwJobs = New System.Windows.Forms.ListView
        Me.cntxProject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewThisJobToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteThisJobToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAddJob = New System.Windows.Forms.Button
        Me.lblHourExp = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblJobExpenses = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblTotalplusTax = New System.Windows.Forms.Label
        Me.lblTotalPlusTaxName = New System.Windows.Forms.Label
        Me.lblTaxValue = New System.Windows.Forms.Label
        Me.lblTax = New System.Windows.Forms.Label
        Me.lblGrossCharge = New System.Windows.Forms.Label
        Me.lblTotalHours = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblCompany = New System.Windows.Forms.LinkLabel
        Me.cntxCompany = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditCompanyInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblReferenceNumber = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPrintPreview = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkPrintCompanyLogo = New System.Windows.Forms.CheckBox
        Me.chkProjectComment = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.cntxProject.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.cntxCompany.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Controls.Add(Me.cmdCustomize)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lstViewJobCosts)
        Me.Panel1.Controls.Add(Me.lstvwJobs)
        Me.Panel1.Controls.Add(Me.cmdAddJob)
        Me.Panel1.Location = New System.Drawing.Point(13, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(704, 305)
        Me.Panel1.TabIndex = 0
        '
        'cmdCustomize
        '
        Me.cmdCustomize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCustomize.BackColor = System.Drawing.Color.LightGray
        Me.cmdCustomize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCustomize.Image = CType(resources.GetObject("cmdCustomize.Image"), System.Drawing.Image)
        Me.cmdCustomize.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCustomize.Location = New System.Drawing.Point(358, 171)
        Me.cmdCustomize.Name = "cmdCustomize"
        Me.cmdCustomize.Size = New System.Drawing.Size(149, 32)
        Me.cmdCustomize.TabIndex = 15
        Me.cmdCustomize.Text = "Customize"
        Me.ToolTip1.SetToolTip(Me.cmdCustomize, "Customize your jobs")
        Me.cmdCustomize.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(409, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(225, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "*double click on job item to bring up job details"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(227, 21)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Jobs"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(227, 21)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Job Related Costs"
        '
        'lstViewJobCosts
        '
        Me.lstViewJobCosts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstViewJobCosts.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstViewJobCosts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstViewJobCosts.FullRowSelect = True
        Me.lstViewJobCosts.GridLines = True
        Me.lstViewJobCosts.Location = New System.Drawing.Point(3, 209)
        Me.lstViewJobCosts.Name = "lstViewJobCosts"
        Me.lstViewJobCosts.Size = New System.Drawing.Size(698, 93)
        Me.lstViewJobCosts.TabIndex = 5
        Me.lstViewJobCosts.UseCompatibleStateImageBehavior = False
        '
        'lstvwJobs
        '
        Me.lstvwJobs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstvwJobs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstvwJobs.ContextMenuStrip = Me.cntxProject
        Me.lstvwJobs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstvwJobs.FullRowSelect = True
        Me.lstvwJobs.GridLines = True
        Me.lstvwJobs.Location = New System.Drawing.Point(6, 28)
        Me.lstvwJobs.Name = "lstvwJobs"
        Me.lstvwJobs.Size = New System.Drawing.Size(685, 135)
        Me.lstvwJobs.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.lstvwJobs, "Double Click to edit existing job" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right click for more options")
        Me.lstvwJobs.UseCompatibleStateImageBehavior = False
        '
        'cntxProject
        '
        Me.cntxProject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewThisJobToolStripMenuItem, Me.DeleteThisJobToolStripMenuItem})
        Me.cntxProject.Name = "cntxProject"
        Me.cntxProject.Size = New System.Drawing.Size(155, 48)
        '
        'ViewThisJobToolStripMenuItem
        '
        Me.ViewThisJobToolStripMenuItem.Name = "ViewThisJobToolStripMenuItem"
        Me.ViewThisJobToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ViewThisJobToolStripMenuItem.Text = "Edit this job"
        '
        'DeleteThisJobToolStripMenuItem
        '
        Me.DeleteThisJobToolStripMenuItem.Name = "DeleteThisJobToolStripMenuItem"
        Me.DeleteThisJobToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DeleteThisJobToolStripMenuItem.Text = "Delete this job"
        '
        'cmdAddJob
        '
        Me.cmdAddJob.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddJob.BackColor = System.Drawing.Color.Silver
        Me.cmdAddJob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddJob.Image = CType(resources.GetObject("cmdAddJob.Image"), System.Drawing.Image)
        Me.cmdAddJob.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddJob.Location = New System.Drawing.Point(540, 169)
        Me.cmdAddJob.Name = "cmdAddJob"
        Me.cmdAddJob.Size = New System.Drawing.Size(151, 34)
        Me.cmdAddJob.TabIndex = 1
        Me.cmdAddJob.Text = "Add a new Job"
        Me.cmdAddJob.UseVisualStyleBackColor = False
        '
        'lblHourExp
        '
        Me.lblHourExp.AutoSize = True
        Me.lblHourExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHourExp.Location = New System.Drawing.Point(131, 62)
        Me.lblHourExp.Name = "lblHourExp"
        Me.lblHourExp.Size = New System.Drawing.Size(13, 13)
        Me.lblHourExp.TabIndex = 10
        Me.lblHourExp.Text = "0"
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(9, 63)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(46, 13)
        Me.lblTotal.TabIndex = 9
        Me.lblTotal.Text = "Subtotal"
        '
        'lblJobExpenses
        '
        Me.lblJobExpenses.AutoSize = True
        Me.lblJobExpenses.Location = New System.Drawing.Point(131, 42)
        Me.lblJobExpenses.Name = "lblJobExpenses"
        Me.lblJobExpenses.Size = New System.Drawing.Size(13, 13)
        Me.lblJobExpenses.TabIndex = 8
        Me.lblJobExpenses.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Job Expenses "
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.lblTotalplusTax)
        Me.Panel2.Controls.Add(Me.lblTotalPlusTaxName)
        Me.Panel2.Controls.Add(Me.lblTaxValue)
        Me.Panel2.Controls.Add(Me.lblTax)
        Me.Panel2.Controls.Add(Me.lblHourExp)
        Me.Panel2.Controls.Add(Me.lblJobExpenses)
        Me.Panel2.Controls.Add(Me.lblGrossCharge)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblTotalHours)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(14, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(232, 126)
        Me.Panel2.TabIndex = 11
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(12, 115)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(203, 2)
        Me.Panel7.TabIndex = 21
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(12, 98)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(203, 2)
        Me.Panel6.TabIndex = 20
        '
        'lblTotalplusTax
        '
        Me.lblTotalplusTax.AutoSize = True
        Me.lblTotalplusTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalplusTax.Location = New System.Drawing.Point(131, 101)
        Me.lblTotalplusTax.Name = "lblTotalplusTax"
        Me.lblTotalplusTax.Size = New System.Drawing.Size(14, 13)
        Me.lblTotalplusTax.TabIndex = 22
        Me.lblTotalplusTax.Text = "0"
        '
        'lblTotalPlusTaxName
        '
        Me.lblTotalPlusTaxName.AutoSize = True
        Me.lblTotalPlusTaxName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPlusTaxName.Location = New System.Drawing.Point(9, 101)
        Me.lblTotalPlusTaxName.Name = "lblTotalPlusTaxName"
        Me.lblTotalPlusTaxName.Size = New System.Drawing.Size(40, 13)
        Me.lblTotalPlusTaxName.TabIndex = 21
        Me.lblTotalPlusTaxName.Text = "Total "
        '
        'lblTaxValue
        '
        Me.lblTaxValue.AutoSize = True
        Me.lblTaxValue.Location = New System.Drawing.Point(131, 82)
        Me.lblTaxValue.Name = "lblTaxValue"
        Me.lblTaxValue.Size = New System.Drawing.Size(13, 13)
        Me.lblTaxValue.TabIndex = 20
        Me.lblTaxValue.Text = "0"
        '
        'lblTax
        '
        Me.lblTax.AutoSize = True
        Me.lblTax.Location = New System.Drawing.Point(9, 82)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(29, 13)
        Me.lblTax.TabIndex = 11
        Me.lblTax.Text = "GST"
        '
        'lblGrossCharge
        '
        Me.lblGrossCharge.AutoSize = True
        Me.lblGrossCharge.Location = New System.Drawing.Point(131, 23)
        Me.lblGrossCharge.Name = "lblGrossCharge"
        Me.lblGrossCharge.Size = New System.Drawing.Size(13, 13)
        Me.lblGrossCharge.TabIndex = 4
        Me.lblGrossCharge.Text = "0"
        '
        'lblTotalHours
        '
        Me.lblTotalHours.AutoSize = True
        Me.lblTotalHours.Location = New System.Drawing.Point(131, 4)
        Me.lblTotalHours.Name = "lblTotalHours"
        Me.lblTotalHours.Size = New System.Drawing.Size(13, 13)
        Me.lblTotalHours.TabIndex = 3
        Me.lblTotalHours.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Job Total"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Total Hours"
        '
        'lblProjectName
        '
        Me.lblProjectName.AutoSize = True
        Me.lblProjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.Location = New System.Drawing.Point(4, 8)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(123, 18)
        Me.lblProjectName.TabIndex = 2
        Me.lblProjectName.Text = "lblProjectName"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.lblCompany)
        Me.Panel4.Controls.Add(Me.lblProjectName)
        Me.Panel4.Location = New System.Drawing.Point(13, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(704, 35)
        Me.Panel4.TabIndex = 4
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.ContextMenuStrip = Me.cntxCompany
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.Location = New System.Drawing.Point(355, 8)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(116, 18)
        Me.lblCompany.TabIndex = 3
        Me.lblCompany.TabStop = True
        Me.lblCompany.Text = "Company Name"
        Me.ToolTip1.SetToolTip(Me.lblCompany, "Right Click for more options")
        '
        'cntxCompany
        '
        Me.cntxCompany.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditCompanyInformationToolStripMenuItem})
        Me.cntxCompany.Name = "cntxCompany"
        Me.cntxCompany.Size = New System.Drawing.Size(211, 26)
        '
        'EditCompanyInformationToolStripMenuItem
        '
        Me.EditCompanyInformationToolStripMenuItem.Name = "EditCompanyInformationToolStripMenuItem"
        Me.EditCompanyInformationToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.EditCompanyInformationToolStripMenuItem.Text = "Edit Company Information"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Time Sheet Work"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.txtNotes)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lblReferenceNumber)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Location = New System.Drawing.Point(128, 355)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(439, 164)
        Me.Panel3.TabIndex = 16
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(252, 59)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(173, 94)
        Me.txtNotes.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(255, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Project Comments"
        '
        'lblReferenceNumber
        '
        Me.lblReferenceNumber.AutoSize = True
        Me.lblReferenceNumber.Location = New System.Drawing.Point(249, 10)
        Me.lblReferenceNumber.Name = "lblReferenceNumber"
        Me.lblReferenceNumber.Size = New System.Drawing.Size(136, 13)
        Me.lblReferenceNumber.TabIndex = 15
        Me.lblReferenceNumber.Text = "Project Reference Number:"
        '
        'cmdPrintPreview
        '
        Me.cmdPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrintPreview.BackColor = System.Drawing.Color.Silver
        Me.cmdPrintPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintPreview.Image = CType(resources.GetObject("cmdPrintPreview.Image"), System.Drawing.Image)
        Me.cmdPrintPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrintPreview.Location = New System.Drawing.Point(9, 119)
        Me.cmdPrintPreview.Name = "cmdPrintPreview"
        Me.cmdPrintPreview.Size = New System.Drawing.Size(124, 34)
        Me.cmdPrintPreview.TabIndex = 17
        Me.cmdPrintPreview.Text = "Print Preview"
        Me.cmdPrintPreview.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.BackColor = System.Drawing.Color.DarkGray
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdClose.Location = New System.Drawing.Point(1, 480)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(121, 39)
        Me.cmdClose.TabIndex = 18
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.chkPrintCompanyLogo)
        Me.Panel5.Controls.Add(Me.chkProjectComment)
        Me.Panel5.Controls.Add(Me.cmdPrintPreview)
        Me.Panel5.Location = New System.Drawing.Point(576, 355)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(141, 164)
        Me.Panel5.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Print Options"
        '
        'chkPrintCompanyLogo
        '
        Me.chkPrintCompanyLogo.AutoSize = True
        Me.chkPrintCompanyLogo.Checked = True
        Me.chkPrintCompanyLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintCompanyLogo.Location = New System.Drawing.Point(17, 54)
        Me.chkPrintCompanyLogo.Name = "chkPrintCompanyLogo"
        Me.chkPrintCompanyLogo.Size = New System.Drawing.Size(121, 17)
        Me.chkPrintCompanyLogo.TabIndex = 19
        Me.chkPrintCompanyLogo.Text = "Print Company Logo"
        Me.chkPrintCompanyLogo.UseVisualStyleBackColor = True
        '
        'chkProjectComment
        '
        Me.chkProjectComment.AutoSize = True
        Me.chkProjectComment.Checked = True
        Me.chkProjectComment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProjectComment.Location = New System.Drawing.Point(17, 32)
        Me.chkProjectComment.Name = "chkProjectComment"
        Me.chkProjectComment.Size = New System.Drawing.Size(94, 17)
        Me.chkProjectComment.TabIndex = 18
        Me.chkProjectComment.Text = "Print Comment"
        Me.chkProjectComment.UseVisualStyleBackColor = True
        '
        'frmProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(729, 524)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProject"
        Me.Text = "Project"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.cntxProject.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.cntxCompany.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstvwJobs As System.Windows.Forms.ListView
    Friend WithEvents cmdAddJob As System.Windows.Forms.Button
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents lblGrossCharge As System.Windows.Forms.Label
    Friend WithEvents lblTotalHours As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstViewJobCosts As System.Windows.Forms.ListView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblJobExpenses As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblHourExp As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cntxProject As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteThisJobToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPrintPreview As System.Windows.Forms.Button
    Friend WithEvents lblReferenceNumber As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
