<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRef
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRef))
        Me.lstRef = New System.Windows.Forms.ListBox
        Me.cntxRef = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAddRef = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdOk = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cntxRef.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstRef
        '
        Me.lstRef.ContextMenuStrip = Me.cntxRef
        Me.lstRef.FormattingEnabled = True
        Me.lstRef.Location = New System.Drawing.Point(8, 23)
        Me.lstRef.Name = "lstRef"
        Me.lstRef.Size = New System.Drawing.Size(252, 69)
        Me.lstRef.TabIndex = 0
        '
        'cntxRef
        '
        Me.cntxRef.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveReferenceToolStripMenuItem})
        Me.cntxRef.Name = "cntxRef"
        Me.cntxRef.Size = New System.Drawing.Size(193, 26)
        '
        'RemoveReferenceToolStripMenuItem
        '
        Me.RemoveReferenceToolStripMenuItem.Name = "RemoveReferenceToolStripMenuItem"
        Me.RemoveReferenceToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.RemoveReferenceToolStripMenuItem.Text = "Remove this Category"
        '
        'cmdAddRef
        '
        Me.cmdAddRef.BackColor = System.Drawing.Color.DarkGray
        Me.cmdAddRef.Location = New System.Drawing.Point(266, 39)
        Me.cmdAddRef.Name = "cmdAddRef"
        Me.cmdAddRef.Size = New System.Drawing.Size(126, 30)
        Me.cmdAddRef.TabIndex = 1
        Me.cmdAddRef.Text = "Add New Category"
        Me.cmdAddRef.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Right Click for more options"
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.Color.DarkGray
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(272, 135)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(110, 31)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lstRef)
        Me.Panel1.Controls.Add(Me.cmdAddRef)
        Me.Panel1.Location = New System.Drawing.Point(6, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 118)
        Me.Panel1.TabIndex = 5
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.DarkGray
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(19, 135)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(110, 31)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'frmRef
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(416, 178)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRef"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Category"
        Me.cntxRef.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstRef As System.Windows.Forms.ListBox
    Friend WithEvents cmdAddRef As System.Windows.Forms.Button
    Friend WithEvents cntxRef As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
