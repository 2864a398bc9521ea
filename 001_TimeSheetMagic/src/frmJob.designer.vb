<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJob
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJob))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdClock1 = New System.Windows.Forms.Button
        Me.cmdAddEmployee = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblNumberofHours = New System.Windows.Forms.Label
        Me.lblJobCost = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lstvwExp = New System.Windows.Forms.ListView
        Me.cntxtJobExp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditExpenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveExpenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAddExpense = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdAddRef = New System.Windows.Forms.Button
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.dPickerFtime = New System.Windows.Forms.DateTimePicker
        Me.dtpSTime = New System.Windows.Forms.DateTimePicker
        Me.txtftime = New System.Windows.Forms.TextBox
        Me.txtsTime = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbRef = New System.Windows.Forms.ComboBox
        Me.txtDescriptionOfWork = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbEmployees = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtJobDate = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdApplyChanges = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.cntxtJobExp.SuspendLayout()
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.LightSlateGray
        Me.Panel1.Controls.Add(Me.cmdClock1)
        Me.Panel1.Controls.Add(Me.cmdAddEmployee)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.cmdAddRef)
        Me.Panel1.Controls.Add(Me.txtRate)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.dPickerFtime)
        Me.Panel1.Controls.Add(Me.dtpSTime)
        Me.Panel1.Controls.Add(Me.txtftime)
        Me.Panel1.Controls.Add(Me.txtsTime)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cmbRef)
        Me.Panel1.Controls.Add(Me.txtDescriptionOfWork)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cmbEmployees)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dtJobDate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(12, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(501, 491)
        Me.Panel1.TabIndex = 0
        '
        'cmdClock1
        '
        Me.cmdClock1.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdClock1.Image = CType(resources.GetObject("cmdClock1.Image"), System.Drawing.Image)
        Me.cmdClock1.Location = New System.Drawing.Point(118, 227)
        Me.cmdClock1.Name = "cmdClock1"
        Me.cmdClock1.Size = New System.Drawing.Size(29, 29)
        Me.cmdClock1.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.cmdClock1, "Tip: You can use duration clock to set your job time.")
        Me.cmdClock1.UseVisualStyleBackColor = False
        '
        'cmdAddEmployee
        '
        Me.cmdAddEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddEmployee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdAddEmployee.Location = New System.Drawing.Point(424, 82)
        Me.cmdAddEmployee.Name = "cmdAddEmployee"
        Me.cmdAddEmployee.Size = New System.Drawing.Size(40, 19)
        Me.cmdAddEmployee.TabIndex = 27
        Me.cmdAddEmployee.Text = "..."
        Me.ToolTip1.SetToolTip(Me.cmdAddEmployee, "Add a new category")
        Me.cmdAddEmployee.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblNumberofHours)
        Me.Panel3.Controls.Add(Me.lblJobCost)
        Me.Panel3.Location = New System.Drawing.Point(151, 279)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(313, 41)
        Me.Panel3.TabIndex = 26
        '
        'lblNumberofHours
        '
        Me.lblNumberofHours.AutoSize = True
        Me.lblNumberofHours.Location = New System.Drawing.Point(3, 3)
        Me.lblNumberofHours.Name = "lblNumberofHours"
        Me.lblNumberofHours.Size = New System.Drawing.Size(145, 13)
        Me.lblNumberofHours.TabIndex = 17
        Me.lblNumberofHours.Text = "Number of decimal hours: 0.0"
        '
        'lblJobCost
        '
        Me.lblJobCost.AutoSize = True
        Me.lblJobCost.Location = New System.Drawing.Point(3, 19)
        Me.lblJobCost.Name = "lblJobCost"
        Me.lblJobCost.Size = New System.Drawing.Size(81, 13)
        Me.lblJobCost.TabIndex = 21
        Me.lblJobCost.Text = "Job Cost: $0.00"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.lstvwExp)
        Me.Panel2.Controls.Add(Me.cmdAddExpense)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(3, 326)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(495, 158)
        Me.Panel2.TabIndex = 25
        '
        'lstvwExp
        '
        Me.lstvwExp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstvwExp.BackColor = System.Drawing.Color.White
        Me.lstvwExp.ContextMenuStrip = Me.cntxtJobExp
        Me.lstvwExp.FullRowSelect = True
        Me.lstvwExp.GridLines = True
        Me.lstvwExp.Location = New System.Drawing.Point(15, 22)
        Me.lstvwExp.Name = "lstvwExp"
        Me.lstvwExp.Size = New System.Drawing.Size(462, 79)
        Me.lstvwExp.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.lstvwExp, "Right click for more options")
        Me.lstvwExp.UseCompatibleStateImageBehavior = False
        '
        'cntxtJobExp
        '
        Me.cntxtJobExp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditExpenseToolStripMenuItem, Me.RemoveExpenseToolStripMenuItem})
        Me.cntxtJobExp.Name = "cntxtJobExp"
        Me.cntxtJobExp.Size = New System.Drawing.Size(169, 48)
        '
        'EditExpenseToolStripMenuItem
        '
        Me.EditExpenseToolStripMenuItem.Name = "EditExpenseToolStripMenuItem"
        Me.EditExpenseToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.EditExpenseToolStripMenuItem.Text = "Edit Expense"
        '
        'RemoveExpenseToolStripMenuItem
        '
        Me.RemoveExpenseToolStripMenuItem.Name = "RemoveExpenseToolStripMenuItem"
        Me.RemoveExpenseToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.RemoveExpenseToolStripMenuItem.Text = "Remove Expense"
        '
        'cmdAddExpense
        '
        Me.cmdAddExpense.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddExpense.BackColor = System.Drawing.Color.DarkGray
        Me.cmdAddExpense.Image = CType(resources.GetObject("cmdAddExpense.Image"), System.Drawing.Image)
        Me.cmdAddExpense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAddExpense.Location = New System.Drawing.Point(314, 105)
        Me.cmdAddExpense.Name = "cmdAddExpense"
        Me.cmdAddExpense.Size = New System.Drawing.Size(164, 33)
        Me.cmdAddExpense.TabIndex = 9
        Me.cmdAddExpense.Text = "Add &new Expense"
        Me.ToolTip1.SetToolTip(Me.cmdAddExpense, "Add an expense to this job")
        Me.cmdAddExpense.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Job Expenses"
        '
        'cmdAddRef
        '
        Me.cmdAddRef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddRef.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmdAddRef.Location = New System.Drawing.Point(424, 10)
        Me.cmdAddRef.Name = "cmdAddRef"
        Me.cmdAddRef.Size = New System.Drawing.Size(40, 19)
        Me.cmdAddRef.TabIndex = 1
        Me.cmdAddRef.Text = "..."
        Me.ToolTip1.SetToolTip(Me.cmdAddRef, "Add a new category")
        Me.cmdAddRef.UseVisualStyleBackColor = False
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(154, 189)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(125, 20)
        Me.txtRate.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtRate, "The charge out rate for this job")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 197)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Rate"
        '
        'dPickerFtime
        '
        Me.dPickerFtime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dPickerFtime.Location = New System.Drawing.Point(308, 252)
        Me.dPickerFtime.Name = "dPickerFtime"
        Me.dPickerFtime.Size = New System.Drawing.Size(155, 20)
        Me.dPickerFtime.TabIndex = 8
        '
        'dtpSTime
        '
        Me.dtpSTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpSTime.Location = New System.Drawing.Point(309, 214)
        Me.dtpSTime.Name = "dtpSTime"
        Me.dtpSTime.Size = New System.Drawing.Size(155, 20)
        Me.dtpSTime.TabIndex = 6
        '
        'txtftime
        '
        Me.txtftime.Location = New System.Drawing.Point(153, 249)
        Me.txtftime.Name = "txtftime"
        Me.txtftime.Size = New System.Drawing.Size(125, 20)
        Me.txtftime.TabIndex = 7
        Me.txtftime.Tag = "Date"
        Me.txtftime.Text = "12:00"
        Me.ToolTip1.SetToolTip(Me.txtftime, "Finish time as 24 hour time")
        '
        'txtsTime
        '
        Me.txtsTime.Location = New System.Drawing.Point(154, 214)
        Me.txtsTime.Name = "txtsTime"
        Me.txtsTime.Size = New System.Drawing.Size(125, 20)
        Me.txtsTime.TabIndex = 5
        Me.txtsTime.Tag = "Date"
        Me.txtsTime.Text = "12:00"
        Me.ToolTip1.SetToolTip(Me.txtsTime, "Start time as 24 hour time")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 253)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Finish time 24hr"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Start Time 24hr"
        '
        'cmbRef
        '
        Me.cmbRef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbRef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbRef.FormattingEnabled = True
        Me.cmbRef.Location = New System.Drawing.Point(154, 10)
        Me.cmbRef.Name = "cmbRef"
        Me.cmbRef.Size = New System.Drawing.Size(258, 21)
        Me.cmbRef.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cmbRef, "Select a category that best describes this job")
        '
        'txtDescriptionOfWork
        '
        Me.txtDescriptionOfWork.AcceptsReturn = True
        Me.txtDescriptionOfWork.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescriptionOfWork.Location = New System.Drawing.Point(154, 116)
        Me.txtDescriptionOfWork.MaxLength = 200
        Me.txtDescriptionOfWork.Multiline = True
        Me.txtDescriptionOfWork.Name = "txtDescriptionOfWork"
        Me.txtDescriptionOfWork.Size = New System.Drawing.Size(289, 63)
        Me.txtDescriptionOfWork.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtDescriptionOfWork, "Enter the description of the work that you completed")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Description of work"
        '
        'cmbEmployees
        '
        Me.cmbEmployees.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbEmployees.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEmployees.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEmployees.FormattingEnabled = True
        Me.cmbEmployees.Location = New System.Drawing.Point(153, 79)
        Me.cmbEmployees.Name = "cmbEmployees"
        Me.cmbEmployees.Size = New System.Drawing.Size(259, 21)
        Me.cmbEmployees.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cmbEmployees, "Select an employee name")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Employee"
        '
        'dtJobDate
        '
        Me.dtJobDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtJobDate.Location = New System.Drawing.Point(153, 42)
        Me.dtJobDate.Name = "dtJobDate"
        Me.dtJobDate.Size = New System.Drawing.Size(260, 20)
        Me.dtJobDate.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.dtJobDate, "Date of the job")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Job Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Job Category"
        '
        'cmdApplyChanges
        '
        Me.cmdApplyChanges.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdApplyChanges.BackColor = System.Drawing.Color.Gray
        Me.cmdApplyChanges.Image = CType(resources.GetObject("cmdApplyChanges.Image"), System.Drawing.Image)
        Me.cmdApplyChanges.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdApplyChanges.Location = New System.Drawing.Point(314, 528)
        Me.cmdApplyChanges.Name = "cmdApplyChanges"
        Me.cmdApplyChanges.Size = New System.Drawing.Size(171, 36)
        Me.cmdApplyChanges.TabIndex = 10
        Me.cmdApplyChanges.Text = "&Apply Changes"
        Me.ToolTip1.SetToolTip(Me.cmdApplyChanges, "Add your job to the system")
        Me.cmdApplyChanges.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.Color.Gray
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(30, 530)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(137, 35)
        Me.cmdCancel.TabIndex = 11
        Me.cmdCancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.cmdCancel, "Close the form")
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(20, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(180, 24)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Time Sheet - Jobs"
        '
        'ErrorProvider
        '
        Me.ErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider.ContainerControl = Me
        '
        'frmJob
        '
        Me.AcceptButton = Me.cmdApplyChanges
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(525, 576)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdApplyChanges)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmJob"
        Me.Text = "Jobs"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.cntxtJobExp.ResumeLayout(False)
        CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbEmployees As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtJobDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dPickerFtime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtftime As System.Windows.Forms.TextBox
    Friend WithEvents txtsTime As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbRef As System.Windows.Forms.ComboBox
    Friend WithEvents txtDescriptionOfWork As System.Windows.Forms.TextBox
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblNumberofHours As System.Windows.Forms.Label
    Friend WithEvents cmdAddRef As System.Windows.Forms.Button
    Friend WithEvents lblJobCost As System.Windows.Forms.Label
    Friend WithEvents cmdApplyChanges As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAddExpense As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstvwExp As System.Windows.Forms.ListView
    Friend WithEvents cntxtJobExp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveExpenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmdAddEmployee As System.Windows.Forms.Button
    Friend WithEvents EditExpenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdClock1 As System.Windows.Forms.Button

End Class
