<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomisePrintOut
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomisePrintOut))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSheetHeader = New System.Windows.Forms.TextBox
        Me.cmdCompanyLogo = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.chkPrintCompanyLogo = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkFinishInfo = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.chkStartInfo = New System.Windows.Forms.CheckBox
        Me.chkCategoryInfo = New System.Windows.Forms.CheckBox
        Me.chkEmployeeInfo = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.pnlPercentageMarkup = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtOtherInfo = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtTaxNumber = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.txtPercentage = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTaxName = New System.Windows.Forms.TextBox
        Me.chkPercentageBased = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtStandardComment = New System.Windows.Forms.TextBox
        Me.cmdApplyChanges = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.infoProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.chkPrintComment = New System.Windows.Forms.CheckBox
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlPercentageMarkup.SuspendLayout()
        CType(Me.infoProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Enter a name for your charge out sheets"
        '
        'txtSheetHeader
        '
        Me.txtSheetHeader.Location = New System.Drawing.Point(14, 43)
        Me.txtSheetHeader.Name = "txtSheetHeader"
        Me.txtSheetHeader.Size = New System.Drawing.Size(233, 20)
        Me.txtSheetHeader.TabIndex = 2
        Me.txtSheetHeader.Text = "Charge Out Sheet"
        '
        'cmdCompanyLogo
        '
        Me.cmdCompanyLogo.BackColor = System.Drawing.Color.DarkGray
        Me.cmdCompanyLogo.Image = CType(resources.GetObject("cmdCompanyLogo.Image"), System.Drawing.Image)
        Me.cmdCompanyLogo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCompanyLogo.Location = New System.Drawing.Point(14, 69)
        Me.cmdCompanyLogo.Name = "cmdCompanyLogo"
        Me.cmdCompanyLogo.Size = New System.Drawing.Size(127, 34)
        Me.cmdCompanyLogo.TabIndex = 3
        Me.cmdCompanyLogo.Text = "Upload your logo"
        Me.cmdCompanyLogo.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(11, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 18)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Print Options"
        '
        'chkPrintCompanyLogo
        '
        Me.chkPrintCompanyLogo.AutoSize = True
        Me.chkPrintCompanyLogo.Checked = True
        Me.chkPrintCompanyLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintCompanyLogo.Location = New System.Drawing.Point(14, 114)
        Me.chkPrintCompanyLogo.Name = "chkPrintCompanyLogo"
        Me.chkPrintCompanyLogo.Size = New System.Drawing.Size(121, 17)
        Me.chkPrintCompanyLogo.TabIndex = 4
        Me.chkPrintCompanyLogo.Text = "Print Company Logo"
        Me.chkPrintCompanyLogo.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(282, 20)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Customise your charge out sheets"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.chkPrintComment)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.pnlPercentageMarkup)
        Me.Panel2.Controls.Add(Me.chkPercentageBased)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtStandardComment)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtSheetHeader)
        Me.Panel2.Controls.Add(Me.cmdCompanyLogo)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.chkPrintCompanyLogo)
        Me.Panel2.Location = New System.Drawing.Point(12, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(406, 522)
        Me.Panel2.TabIndex = 34
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkFinishInfo)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.chkStartInfo)
        Me.GroupBox1.Controls.Add(Me.chkCategoryInfo)
        Me.GroupBox1.Controls.Add(Me.chkEmployeeInfo)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(376, 90)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        '
        'chkFinishInfo
        '
        Me.chkFinishInfo.AutoSize = True
        Me.chkFinishInfo.Location = New System.Drawing.Point(185, 53)
        Me.chkFinishInfo.Name = "chkFinishInfo"
        Me.chkFinishInfo.Size = New System.Drawing.Size(75, 17)
        Me.chkFinishInfo.TabIndex = 4
        Me.chkFinishInfo.Text = "Finish time"
        Me.chkFinishInfo.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(24, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(335, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Exclude the following columns from printing on your charge out sheets" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'chkStartInfo
        '
        Me.chkStartInfo.AutoSize = True
        Me.chkStartInfo.Location = New System.Drawing.Point(185, 30)
        Me.chkStartInfo.Name = "chkStartInfo"
        Me.chkStartInfo.Size = New System.Drawing.Size(70, 17)
        Me.chkStartInfo.TabIndex = 2
        Me.chkStartInfo.Text = "Start time"
        Me.chkStartInfo.UseVisualStyleBackColor = True
        '
        'chkCategoryInfo
        '
        Me.chkCategoryInfo.AutoSize = True
        Me.chkCategoryInfo.Location = New System.Drawing.Point(24, 53)
        Me.chkCategoryInfo.Name = "chkCategoryInfo"
        Me.chkCategoryInfo.Size = New System.Drawing.Size(122, 17)
        Me.chkCategoryInfo.TabIndex = 1
        Me.chkCategoryInfo.Text = "Category information"
        Me.chkCategoryInfo.UseVisualStyleBackColor = True
        '
        'chkEmployeeInfo
        '
        Me.chkEmployeeInfo.AutoSize = True
        Me.chkEmployeeInfo.Location = New System.Drawing.Point(24, 30)
        Me.chkEmployeeInfo.Name = "chkEmployeeInfo"
        Me.chkEmployeeInfo.Size = New System.Drawing.Size(126, 17)
        Me.chkEmployeeInfo.TabIndex = 0
        Me.chkEmployeeInfo.Text = "Employee information"
        Me.chkEmployeeInfo.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(13, 208)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 13)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "Charge out columns"
        '
        'pnlPercentageMarkup
        '
        Me.pnlPercentageMarkup.BackColor = System.Drawing.Color.Silver
        Me.pnlPercentageMarkup.Controls.Add(Me.Label14)
        Me.pnlPercentageMarkup.Controls.Add(Me.txtOtherInfo)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label11)
        Me.pnlPercentageMarkup.Controls.Add(Me.txtTaxNumber)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label13)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label10)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label12)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label8)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label7)
        Me.pnlPercentageMarkup.Controls.Add(Me.cmbType)
        Me.pnlPercentageMarkup.Controls.Add(Me.txtPercentage)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label6)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label5)
        Me.pnlPercentageMarkup.Controls.Add(Me.Label2)
        Me.pnlPercentageMarkup.Controls.Add(Me.txtTaxName)
        Me.pnlPercentageMarkup.Enabled = False
        Me.pnlPercentageMarkup.Location = New System.Drawing.Point(11, 353)
        Me.pnlPercentageMarkup.Name = "pnlPercentageMarkup"
        Me.pnlPercentageMarkup.Size = New System.Drawing.Size(380, 157)
        Me.pnlPercentageMarkup.TabIndex = 37
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(252, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 13)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "e.g. GST No. 54-235-234"
        '
        'txtOtherInfo
        '
        Me.txtOtherInfo.Location = New System.Drawing.Point(108, 122)
        Me.txtOtherInfo.Name = "txtOtherInfo"
        Me.txtOtherInfo.Size = New System.Drawing.Size(138, 20)
        Me.txtOtherInfo.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(252, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "e.g. 12.5"
        '
        'txtTaxNumber
        '
        Me.txtTaxNumber.Location = New System.Drawing.Point(108, 79)
        Me.txtTaxNumber.Multiline = True
        Me.txtTaxNumber.Name = "txtTaxNumber"
        Me.txtTaxNumber.Size = New System.Drawing.Size(138, 37)
        Me.txtTaxNumber.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 122)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 13)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Other information"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(252, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "e.g. Percentage"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Tax number"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(252, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "e.g. GST"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Value"
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Percentage", "Fixed"})
        Me.cmbType.Location = New System.Drawing.Point(108, 27)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(138, 21)
        Me.cmbType.TabIndex = 1
        '
        'txtPercentage
        '
        Me.txtPercentage.Location = New System.Drawing.Point(108, 53)
        Me.txtPercentage.Name = "txtPercentage"
        Me.txtPercentage.Size = New System.Drawing.Size(55, 20)
        Me.txtPercentage.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Tax Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(170, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 1
        '
        'txtTaxName
        '
        Me.txtTaxName.Location = New System.Drawing.Point(108, 2)
        Me.txtTaxName.MaxLength = 50
        Me.txtTaxName.Name = "txtTaxName"
        Me.txtTaxName.Size = New System.Drawing.Size(138, 20)
        Me.txtTaxName.TabIndex = 0
        '
        'chkPercentageBased
        '
        Me.chkPercentageBased.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPercentageBased.Location = New System.Drawing.Point(12, 317)
        Me.chkPercentageBased.Name = "chkPercentageBased"
        Me.chkPercentageBased.Size = New System.Drawing.Size(307, 34)
        Me.chkPercentageBased.TabIndex = 6
        Me.chkPercentageBased.Text = "Add a fixed or percentage based tax to be shown on printout reports. "
        Me.chkPercentageBased.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Enter a standard comment for your reports"
        '
        'txtStandardComment
        '
        Me.txtStandardComment.Location = New System.Drawing.Point(14, 148)
        Me.txtStandardComment.Multiline = True
        Me.txtStandardComment.Name = "txtStandardComment"
        Me.txtStandardComment.Size = New System.Drawing.Size(376, 38)
        Me.txtStandardComment.TabIndex = 5
        '
        'cmdApplyChanges
        '
        Me.cmdApplyChanges.BackColor = System.Drawing.Color.Gray
        Me.cmdApplyChanges.Image = CType(resources.GetObject("cmdApplyChanges.Image"), System.Drawing.Image)
        Me.cmdApplyChanges.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdApplyChanges.Location = New System.Drawing.Point(227, 558)
        Me.cmdApplyChanges.Name = "cmdApplyChanges"
        Me.cmdApplyChanges.Size = New System.Drawing.Size(175, 36)
        Me.cmdApplyChanges.TabIndex = 7
        Me.cmdApplyChanges.Text = "Apply Changes"
        Me.cmdApplyChanges.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.DarkGray
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(16, 558)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(128, 36)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'infoProvider
        '
        Me.infoProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.infoProvider.ContainerControl = Me
        Me.infoProvider.Icon = CType(resources.GetObject("infoProvider.Icon"), System.Drawing.Icon)
        '
        'chkPrintComment
        '
        Me.chkPrintComment.AutoSize = True
        Me.chkPrintComment.Checked = True
        Me.chkPrintComment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintComment.Location = New System.Drawing.Point(179, 114)
        Me.chkPrintComment.Name = "chkPrintComment"
        Me.chkPrintComment.Size = New System.Drawing.Size(167, 17)
        Me.chkPrintComment.TabIndex = 41
        Me.chkPrintComment.Text = "Print Comment on your reports"
        Me.chkPrintComment.UseVisualStyleBackColor = True
        '
        'frmCustomisePrintOut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(428, 606)
        Me.Controls.Add(Me.cmdApplyChanges)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomisePrintOut"
        Me.Text = "Customise Print Out"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlPercentageMarkup.ResumeLayout(False)
        Me.pnlPercentageMarkup.PerformLayout()
        CType(Me.infoProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSheetHeader As System.Windows.Forms.TextBox
    Friend WithEvents cmdCompanyLogo As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkPrintCompanyLogo As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdApplyChanges As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtStandardComment As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents infoProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents pnlPercentageMarkup As System.Windows.Forms.Panel
    Friend WithEvents txtTaxName As System.Windows.Forms.TextBox
    Friend WithEvents chkPercentageBased As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPercentage As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents txtOtherInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCategoryInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmployeeInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkFinishInfo As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkStartInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintComment As System.Windows.Forms.CheckBox
End Class
