<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportData))
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cmdContinue = New System.Windows.Forms.Button
        Me.lnkExportData = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdDeSelectAll = New System.Windows.Forms.Button
        Me.cmdSelectAll = New System.Windows.Forms.Button
        Me.cmdDeSelect = New System.Windows.Forms.Button
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.lstUserSelect = New System.Windows.Forms.ListBox
        Me.lstTags = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdSaveCSV = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.banner = New System.Windows.Forms.Panel
        Me.tbMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbMain.Controls.Add(Me.TabPage1)
        Me.tbMain.Controls.Add(Me.TabPage2)
        Me.tbMain.Location = New System.Drawing.Point(12, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.Size = New System.Drawing.Size(409, 316)
        Me.tbMain.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.cmdContinue)
        Me.TabPage1.Controls.Add(Me.lnkExportData)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(401, 290)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'cmdContinue
        '
        Me.cmdContinue.BackColor = System.Drawing.Color.Silver
        Me.cmdContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContinue.Image = CType(resources.GetObject("cmdContinue.Image"), System.Drawing.Image)
        Me.cmdContinue.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdContinue.Location = New System.Drawing.Point(203, 237)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.Size = New System.Drawing.Size(159, 34)
        Me.cmdContinue.TabIndex = 5
        Me.cmdContinue.Text = "Co&ntinue"
        Me.cmdContinue.UseVisualStyleBackColor = False
        '
        'lnkExportData
        '
        Me.lnkExportData.AutoSize = True
        Me.lnkExportData.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkExportData.Location = New System.Drawing.Point(147, 190)
        Me.lnkExportData.Name = "lnkExportData"
        Me.lnkExportData.Size = New System.Drawing.Size(82, 20)
        Me.lnkExportData.TabIndex = 3
        Me.lnkExportData.TabStop = True
        Me.lnkExportData.Text = "Announce"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(335, 77)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "This tool will allow you to export your client database in universal CSV format t" & _
            "hat can be imported into mailing databases."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(255, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 37)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Welcome to Easy Export"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(335, 46)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "For online email marketing be sure to check out our product"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cmdDeSelectAll)
        Me.TabPage2.Controls.Add(Me.cmdSelectAll)
        Me.TabPage2.Controls.Add(Me.cmdDeSelect)
        Me.TabPage2.Controls.Add(Me.cmdSelect)
        Me.TabPage2.Controls.Add(Me.lstUserSelect)
        Me.TabPage2.Controls.Add(Me.lstTags)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(401, 290)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 24)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Select data"
        '
        'cmdDeSelectAll
        '
        Me.cmdDeSelectAll.BackColor = System.Drawing.Color.DarkGray
        Me.cmdDeSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeSelectAll.Location = New System.Drawing.Point(177, 196)
        Me.cmdDeSelectAll.Name = "cmdDeSelectAll"
        Me.cmdDeSelectAll.Size = New System.Drawing.Size(37, 27)
        Me.cmdDeSelectAll.TabIndex = 9
        Me.cmdDeSelectAll.Text = "<<"
        Me.cmdDeSelectAll.UseVisualStyleBackColor = False
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.BackColor = System.Drawing.Color.DarkGray
        Me.cmdSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectAll.Location = New System.Drawing.Point(177, 168)
        Me.cmdSelectAll.Name = "cmdSelectAll"
        Me.cmdSelectAll.Size = New System.Drawing.Size(37, 27)
        Me.cmdSelectAll.TabIndex = 8
        Me.cmdSelectAll.Text = ">>"
        Me.cmdSelectAll.UseVisualStyleBackColor = False
        '
        'cmdDeSelect
        '
        Me.cmdDeSelect.BackColor = System.Drawing.Color.DarkGray
        Me.cmdDeSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeSelect.Location = New System.Drawing.Point(177, 123)
        Me.cmdDeSelect.Name = "cmdDeSelect"
        Me.cmdDeSelect.Size = New System.Drawing.Size(37, 27)
        Me.cmdDeSelect.TabIndex = 7
        Me.cmdDeSelect.Text = "<"
        Me.cmdDeSelect.UseVisualStyleBackColor = False
        '
        'cmdSelect
        '
        Me.cmdSelect.BackColor = System.Drawing.Color.DarkGray
        Me.cmdSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelect.Location = New System.Drawing.Point(177, 95)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(37, 27)
        Me.cmdSelect.TabIndex = 6
        Me.cmdSelect.Text = ">"
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'lstUserSelect
        '
        Me.lstUserSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstUserSelect.FormattingEnabled = True
        Me.lstUserSelect.Location = New System.Drawing.Point(230, 80)
        Me.lstUserSelect.Name = "lstUserSelect"
        Me.lstUserSelect.Size = New System.Drawing.Size(140, 197)
        Me.lstUserSelect.TabIndex = 5
        '
        'lstTags
        '
        Me.lstTags.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTags.FormattingEnabled = True
        Me.lstTags.Location = New System.Drawing.Point(22, 80)
        Me.lstTags.Name = "lstTags"
        Me.lstTags.Size = New System.Drawing.Size(140, 197)
        Me.lstTags.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(335, 54)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Select which items you would like to export, they will be exported in the order y" & _
            "ou select in."
        '
        'cmdSaveCSV
        '
        Me.cmdSaveCSV.BackColor = System.Drawing.Color.Silver
        Me.cmdSaveCSV.Enabled = False
        Me.cmdSaveCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveCSV.Image = CType(resources.GetObject("cmdSaveCSV.Image"), System.Drawing.Image)
        Me.cmdSaveCSV.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSaveCSV.Location = New System.Drawing.Point(268, 327)
        Me.cmdSaveCSV.Name = "cmdSaveCSV"
        Me.cmdSaveCSV.Size = New System.Drawing.Size(149, 32)
        Me.cmdSaveCSV.TabIndex = 11
        Me.cmdSaveCSV.Text = "Export Data"
        Me.cmdSaveCSV.UseVisualStyleBackColor = False
        Me.cmdSaveCSV.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.LightGray
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdClose.Location = New System.Drawing.Point(16, 325)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(137, 34)
        Me.cmdClose.TabIndex = 12
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'banner
        '
        Me.banner.Location = New System.Drawing.Point(7, 0)
        Me.banner.Name = "banner"
        Me.banner.Size = New System.Drawing.Size(58, 21)
        Me.banner.TabIndex = 13
        '
        'frmExportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(436, 376)
        Me.Controls.Add(Me.banner)
        Me.Controls.Add(Me.cmdSaveCSV)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.tbMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportData"
        Me.Text = "Export Data"
        Me.tbMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lnkExportData As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdContinue As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdSelectAll As System.Windows.Forms.Button
    Friend WithEvents cmdDeSelect As System.Windows.Forms.Button
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents lstUserSelect As System.Windows.Forms.ListBox
    Friend WithEvents lstTags As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeSelectAll As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdSaveCSV As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents banner As System.Windows.Forms.Panel
End Class
