<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeWork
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployeeWork))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.lstvwJobs = New System.Windows.Forms.ListView
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdGetData = New System.Windows.Forms.Button
        Me.pnlProjectSearch = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbProject = New System.Windows.Forms.ComboBox
        Me.cmbSearchByProject = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpFTime = New System.Windows.Forms.DateTimePicker
        Me.dtpSTime = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlCustomerSearch = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbCustomer = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbSearchByCustomer = New System.Windows.Forms.ComboBox
        Me.cmbEmployees = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdPrintReport = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblHourExp = New System.Windows.Forms.Label
        Me.lblGrossCharge = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblTotalHours = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlProjectSearch.SuspendLayout()
        Me.pnlCustomerSearch.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lstvwJobs)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.cmbEmployees)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(608, 435)
        Me.Panel1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(27, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Project Jobs"
        '
        'lstvwJobs
        '
        Me.lstvwJobs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstvwJobs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstvwJobs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstvwJobs.FullRowSelect = True
        Me.lstvwJobs.GridLines = True
        Me.lstvwJobs.Location = New System.Drawing.Point(17, 233)
        Me.lstvwJobs.Name = "lstvwJobs"
        Me.lstvwJobs.Size = New System.Drawing.Size(574, 173)
        Me.lstvwJobs.TabIndex = 4
        Me.lstvwJobs.UseCompatibleStateImageBehavior = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.cmdGetData)
        Me.Panel2.Controls.Add(Me.pnlProjectSearch)
        Me.Panel2.Controls.Add(Me.cmbSearchByProject)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.dtpFTime)
        Me.Panel2.Controls.Add(Me.dtpSTime)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.pnlCustomerSearch)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cmbSearchByCustomer)
        Me.Panel2.Location = New System.Drawing.Point(17, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(577, 167)
        Me.Panel2.TabIndex = 3
        '
        'cmdGetData
        '
        Me.cmdGetData.BackColor = System.Drawing.Color.DarkGray
        Me.cmdGetData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetData.Location = New System.Drawing.Point(432, 135)
        Me.cmdGetData.Name = "cmdGetData"
        Me.cmdGetData.Size = New System.Drawing.Size(137, 28)
        Me.cmdGetData.TabIndex = 7
        Me.cmdGetData.Text = "&Get Jobs"
        Me.cmdGetData.UseVisualStyleBackColor = False
        '
        'pnlProjectSearch
        '
        Me.pnlProjectSearch.Controls.Add(Me.Label7)
        Me.pnlProjectSearch.Controls.Add(Me.cmbProject)
        Me.pnlProjectSearch.Location = New System.Drawing.Point(256, 83)
        Me.pnlProjectSearch.Name = "pnlProjectSearch"
        Me.pnlProjectSearch.Size = New System.Drawing.Size(318, 49)
        Me.pnlProjectSearch.TabIndex = 14
        Me.pnlProjectSearch.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(35, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Project"
        '
        'cmbProject
        '
        Me.cmbProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProject.Location = New System.Drawing.Point(35, 15)
        Me.cmbProject.Name = "cmbProject"
        Me.cmbProject.Size = New System.Drawing.Size(263, 21)
        Me.cmbProject.TabIndex = 6
        '
        'cmbSearchByProject
        '
        Me.cmbSearchByProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchByProject.Items.AddRange(New Object() {"All Projects", "Project"})
        Me.cmbSearchByProject.Location = New System.Drawing.Point(73, 99)
        Me.cmbSearchByProject.Name = "cmbSearchByProject"
        Me.cmbSearchByProject.Size = New System.Drawing.Size(183, 21)
        Me.cmbSearchByProject.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Search by"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(262, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "to"
        '
        'dtpFTime
        '
        Me.dtpFTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFTime.Location = New System.Drawing.Point(291, 53)
        Me.dtpFTime.Name = "dtpFTime"
        Me.dtpFTime.Size = New System.Drawing.Size(183, 20)
        Me.dtpFTime.TabIndex = 4
        '
        'dtpSTime
        '
        Me.dtpSTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSTime.Location = New System.Drawing.Point(73, 56)
        Me.dtpSTime.Name = "dtpSTime"
        Me.dtpSTime.Size = New System.Drawing.Size(183, 20)
        Me.dtpSTime.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Dated from"
        '
        'pnlCustomerSearch
        '
        Me.pnlCustomerSearch.Controls.Add(Me.Label3)
        Me.pnlCustomerSearch.Controls.Add(Me.cmbCustomer)
        Me.pnlCustomerSearch.Location = New System.Drawing.Point(256, 2)
        Me.pnlCustomerSearch.Name = "pnlCustomerSearch"
        Me.pnlCustomerSearch.Size = New System.Drawing.Size(318, 51)
        Me.pnlCustomerSearch.TabIndex = 4
        Me.pnlCustomerSearch.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Customer"
        '
        'cmbCustomer
        '
        Me.cmbCustomer.Location = New System.Drawing.Point(35, 15)
        Me.cmbCustomer.Name = "cmbCustomer"
        Me.cmbCustomer.Size = New System.Drawing.Size(263, 21)
        Me.cmbCustomer.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Search by"
        '
        'cmbSearchByCustomer
        '
        Me.cmbSearchByCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearchByCustomer.Items.AddRange(New Object() {"All Customers", "Customer"})
        Me.cmbSearchByCustomer.Location = New System.Drawing.Point(73, 17)
        Me.cmbSearchByCustomer.Name = "cmbSearchByCustomer"
        Me.cmbSearchByCustomer.Size = New System.Drawing.Size(183, 21)
        Me.cmbSearchByCustomer.TabIndex = 1
        '
        'cmbEmployees
        '
        Me.cmbEmployees.Location = New System.Drawing.Point(84, 16)
        Me.cmbEmployees.Name = "cmbEmployees"
        Me.cmbEmployees.Size = New System.Drawing.Size(299, 21)
        Me.cmbEmployees.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Employee"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdCancel.BackColor = System.Drawing.Color.Silver
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(12, 570)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(151, 33)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "Cl&ose"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdPrintReport
        '
        Me.cmdPrintReport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdPrintReport.BackColor = System.Drawing.Color.Silver
        Me.cmdPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintReport.Image = CType(resources.GetObject("cmdPrintReport.Image"), System.Drawing.Image)
        Me.cmdPrintReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdPrintReport.Location = New System.Drawing.Point(469, 570)
        Me.cmdPrintReport.Name = "cmdPrintReport"
        Me.cmdPrintReport.Size = New System.Drawing.Size(151, 33)
        Me.cmdPrintReport.TabIndex = 8
        Me.cmdPrintReport.Text = "&Show Report"
        Me.cmdPrintReport.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(127, 455)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(362, 110)
        Me.Panel3.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 16)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Time Sheet Work"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.lblHourExp)
        Me.Panel4.Controls.Add(Me.lblGrossCharge)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.lblTotalHours)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Location = New System.Drawing.Point(14, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(177, 74)
        Me.Panel4.TabIndex = 11
        '
        'lblHourExp
        '
        Me.lblHourExp.AutoSize = True
        Me.lblHourExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHourExp.Location = New System.Drawing.Point(109, 52)
        Me.lblHourExp.Name = "lblHourExp"
        Me.lblHourExp.Size = New System.Drawing.Size(14, 13)
        Me.lblHourExp.TabIndex = 10
        Me.lblHourExp.Text = "0"
        '
        'lblGrossCharge
        '
        Me.lblGrossCharge.AutoSize = True
        Me.lblGrossCharge.Location = New System.Drawing.Point(110, 28)
        Me.lblGrossCharge.Name = "lblGrossCharge"
        Me.lblGrossCharge.Size = New System.Drawing.Size(13, 13)
        Me.lblGrossCharge.TabIndex = 4
        Me.lblGrossCharge.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Total"
        '
        'lblTotalHours
        '
        Me.lblTotalHours.AutoSize = True
        Me.lblTotalHours.Location = New System.Drawing.Point(110, 7)
        Me.lblTotalHours.Name = "lblTotalHours"
        Me.lblTotalHours.Size = New System.Drawing.Size(13, 13)
        Me.lblTotalHours.TabIndex = 3
        Me.lblTotalHours.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Job Total"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Total Hours"
        '
        'frmEmployeeWork
        '
        Me.AcceptButton = Me.cmdGetData
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(632, 615)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdPrintReport)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEmployeeWork"
        Me.Text = "Work Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlProjectSearch.ResumeLayout(False)
        Me.pnlProjectSearch.PerformLayout()
        Me.pnlCustomerSearch.ResumeLayout(False)
        Me.pnlCustomerSearch.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlCustomerSearch As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchByCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEmployees As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstvwJobs As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSearchByProject As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpFTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlProjectSearch As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbProject As System.Windows.Forms.ComboBox
    Friend WithEvents cmdGetData As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdPrintReport As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblHourExp As System.Windows.Forms.Label
    Friend WithEvents lblGrossCharge As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTotalHours As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
