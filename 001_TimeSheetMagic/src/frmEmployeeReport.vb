Imports Microsoft.Reporting.WinForms

''' <summary>
''' The employee work report: the jobs it is given, through the report viewer.
''' </summary>
Public Class frmEmployeeReport
    Private mJobs As Collection

    Public Sub New(ByVal jobs As Collection)
        InitializeComponent()
        mJobs = jobs
    End Sub

    Private Sub frmEmployeeReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("TimeSheetMagic_clsJob", mJobs))
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
