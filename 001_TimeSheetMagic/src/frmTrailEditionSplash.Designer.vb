<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrailEditionSplash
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTrialEnded = New System.Windows.Forms.Label()
        Me.lnkUpgrade = New System.Windows.Forms.LinkLabel()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTrialEnded
        '
        Me.lblTrialEnded.Location = New System.Drawing.Point(12, 12)
        Me.lblTrialEnded.Size = New System.Drawing.Size(360, 50)
        Me.lblTrialEnded.Text = "Your 30 day trial of Time Sheet Magic has ended." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Upgrade to the Professional Edition to go on using it."
        Me.lblTrialEnded.Name = "lblTrialEnded"
        Me.lblTrialEnded.TabIndex = 0
        '
        'lnkUpgrade
        '
        Me.lnkUpgrade.Location = New System.Drawing.Point(12, 70)
        Me.lnkUpgrade.Size = New System.Drawing.Size(360, 18)
        Me.lnkUpgrade.Text = "Upgrade to the Professional Edition"
        Me.lnkUpgrade.Name = "lnkUpgrade"
        Me.lnkUpgrade.TabIndex = 1
        '
        'cmdOk
        '
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOk.Location = New System.Drawing.Point(297, 100)
        Me.cmdOk.Size = New System.Drawing.Size(75, 25)
        Me.cmdOk.Text = "OK"
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.TabIndex = 2
        '
        'frmTrailEditionSplash
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 137)
        Me.Controls.Add(Me.lblTrialEnded)
        Me.Controls.Add(Me.lnkUpgrade)
        Me.Controls.Add(Me.cmdOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrailEditionSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Time Sheet Magic"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTrialEnded As System.Windows.Forms.Label
    Friend WithEvents lnkUpgrade As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdOk As System.Windows.Forms.Button
End Class
