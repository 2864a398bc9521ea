<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXeroExport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXeroExport))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbItems = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdXeroLink = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbInvoiceDueDate = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkUseProjectDate = New System.Windows.Forms.CheckBox()
        Me.cmbTaxType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAccountCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmdExportXeroAccounts = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkListProjects = New System.Windows.Forms.CheckedListBox()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.tbItems.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(554, 39)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(26, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(245, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Output your accounts to Xero"
        '
        'tbItems
        '
        Me.tbItems.Controls.Add(Me.TabPage1)
        Me.tbItems.Controls.Add(Me.TabPage2)
        Me.tbItems.Location = New System.Drawing.Point(12, 58)
        Me.tbItems.Name = "tbItems"
        Me.tbItems.SelectedIndex = 0
        Me.tbItems.Size = New System.Drawing.Size(554, 300)
        Me.tbItems.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.cmbInvoiceDueDate)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.chkUseProjectDate)
        Me.TabPage1.Controls.Add(Me.cmbTaxType)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtAccountCode)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(546, 274)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.cmdXeroLink)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(6, 216)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(534, 52)
        Me.Panel2.TabIndex = 8
        '
        'cmdXeroLink
        '
        Me.cmdXeroLink.BackColor = System.Drawing.Color.SteelBlue
        Me.cmdXeroLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdXeroLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdXeroLink.ForeColor = System.Drawing.Color.White
        Me.cmdXeroLink.Location = New System.Drawing.Point(232, 25)
        Me.cmdXeroLink.Name = "cmdXeroLink"
        Me.cmdXeroLink.Size = New System.Drawing.Size(164, 22)
        Me.cmdXeroLink.TabIndex = 1
        Me.cmdXeroLink.Text = "Click here for more information"
        Me.cmdXeroLink.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(22, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(485, 42)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Xero is an easy to use online accounting system that can be used anytime you need" & _
            " it, anywhere in the world."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(38, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(260, 18)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Please fill in the following options"
        '
        'cmbInvoiceDueDate
        '
        Me.cmbInvoiceDueDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInvoiceDueDate.FormattingEnabled = True
        Me.cmbInvoiceDueDate.Items.AddRange(New Object() {"Cash on delivery", "7 days from invoice", "30 days from Invoice", "20th Month following invoice"})
        Me.cmbInvoiceDueDate.Location = New System.Drawing.Point(331, 143)
        Me.cmbInvoiceDueDate.Name = "cmbInvoiceDueDate"
        Me.cmbInvoiceDueDate.Size = New System.Drawing.Size(192, 21)
        Me.cmbInvoiceDueDate.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(162, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Invoice payment due date"
        '
        'chkUseProjectDate
        '
        Me.chkUseProjectDate.AutoSize = True
        Me.chkUseProjectDate.Image = CType(resources.GetObject("chkUseProjectDate.Image"), System.Drawing.Image)
        Me.chkUseProjectDate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseProjectDate.Location = New System.Drawing.Point(25, 118)
        Me.chkUseProjectDate.Name = "chkUseProjectDate"
        Me.chkUseProjectDate.Size = New System.Drawing.Size(203, 17)
        Me.chkUseProjectDate.TabIndex = 4
        Me.chkUseProjectDate.Text = "Use project date as invoice date        "
        Me.chkUseProjectDate.UseVisualStyleBackColor = True
        '
        'cmbTaxType
        '
        Me.cmbTaxType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaxType.FormattingEnabled = True
        Me.cmbTaxType.Items.AddRange(New Object() {"No GST", "VAT on sales exempt from VAT (UK only)", "GST/VAT on sales", "Sales made from overseas (UK only)", "Reduced rate VAT on sales (UK Only)", "Zero-rated supplies/sales from overseas (NZ Only)"})
        Me.cmbTaxType.Location = New System.Drawing.Point(331, 86)
        Me.cmbTaxType.Name = "cmbTaxType"
        Me.cmbTaxType.Size = New System.Drawing.Size(192, 21)
        Me.cmbTaxType.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Please select a Tax Type."
        '
        'txtAccountCode
        '
        Me.txtAccountCode.Location = New System.Drawing.Point(331, 49)
        Me.txtAccountCode.Name = "txtAccountCode"
        Me.txtAccountCode.Size = New System.Drawing.Size(100, 20)
        Me.txtAccountCode.TabIndex = 1
        Me.txtAccountCode.Text = "200"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(286, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Please enter an account code for your invoices"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage2.Controls.Add(Me.cmdExportXeroAccounts)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.chkListProjects)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(546, 274)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        '
        'cmdExportXeroAccounts
        '
        Me.cmdExportXeroAccounts.BackColor = System.Drawing.Color.LightBlue
        Me.cmdExportXeroAccounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExportXeroAccounts.Image = CType(resources.GetObject("cmdExportXeroAccounts.Image"), System.Drawing.Image)
        Me.cmdExportXeroAccounts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExportXeroAccounts.Location = New System.Drawing.Point(371, 233)
        Me.cmdExportXeroAccounts.Name = "cmdExportXeroAccounts"
        Me.cmdExportXeroAccounts.Size = New System.Drawing.Size(153, 35)
        Me.cmdExportXeroAccounts.TabIndex = 2
        Me.cmdExportXeroAccounts.Text = "Export Now"
        Me.cmdExportXeroAccounts.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Projects to exported"
        '
        'chkListProjects
        '
        Me.chkListProjects.FormattingEnabled = True
        Me.chkListProjects.Location = New System.Drawing.Point(6, 43)
        Me.chkListProjects.Name = "chkListProjects"
        Me.chkListProjects.Size = New System.Drawing.Size(534, 184)
        Me.chkListProjects.TabIndex = 0
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.LightGreen
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(400, 364)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(140, 32)
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.Text = "Next >"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Silver
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdClose.Location = New System.Drawing.Point(20, 364)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(124, 32)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DarkGray
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(254, 364)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 32)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "< Back"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'frmXeroExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(589, 404)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.tbItems)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmXeroExport"
        Me.Text = "Xero Export"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tbItems.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbItems As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAccountCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTaxType As System.Windows.Forms.ComboBox
    Friend WithEvents chkUseProjectDate As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbInvoiceDueDate As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkListProjects As System.Windows.Forms.CheckedListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdExportXeroAccounts As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdXeroLink As System.Windows.Forms.Button
End Class
