<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimesheetReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimesheetReport))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.clsJobBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.clsExpJobsource = New System.Windows.Forms.BindingSource(Me.components)
        Me.clsTimeSheetObjects = New System.Windows.Forms.BindingSource(Me.components)
        Me.clsTimeSheetTotals = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.clsJobBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsExpJobsource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsTimeSheetObjects, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsTimeSheetTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "TimeSheetMagic.Timesheet.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(682, 536)
        Me.ReportViewer1.TabIndex = 0
        '
        'clsJobBindingSource
        '
        Me.clsJobBindingSource.DataSource = GetType(TimeSheetMagic.clsJob)
        '
        'clsExpJobsource
        '
        Me.clsExpJobsource.DataSource = GetType(TimeSheetMagic.clsExpJob)
        '
        'clsTimeSheetObjects
        '
        Me.clsTimeSheetObjects.DataSource = GetType(TimeSheetMagic.clsTimeSheetObjects)
        '
        'clsTimeSheetTotals
        '
        Me.clsTimeSheetTotals.DataSource = GetType(TimeSheetMagic.clsTimeSheetTotals)
        '
        'frmTimesheetReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 536)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTimesheetReport"
        Me.Text = "Time sheet Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.clsJobBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clsExpJobsource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clsTimeSheetObjects, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clsTimeSheetTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents clsJobBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents clsExpJobsource As System.Windows.Forms.BindingSource
    Friend WithEvents clsTimeSheetObjects As System.Windows.Forms.BindingSource
    Friend WithEvents clsTimeSheetTotals As System.Windows.Forms.BindingSource
End Class
