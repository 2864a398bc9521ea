''' <summary>
''' The header data of the charge-out sheet: the client, the user's company and the project's
''' totals, set by clsPrintProject and frmProject.
''' </summary>
Public Class clsTimeSheetObjects
    Public Sub New(ByVal client As clsClients, ByVal myCompany As clsMyCompany)
        Me.Client = client
        Me.MyCompany = myCompany
    End Sub

    Public Property Client As clsClients
    Public Property MyCompany As clsMyCompany
    Public Property TimeSheetMagicHeader As String
    Public Property TimeSheetReference As Integer
    Public Property Notes As String
    Public Property TotalHours As Decimal
    Public Property jobtotal As Decimal
    Public Property JobExpenses As Decimal
    Public Property Tax As clsTax
    Public Property Total As Decimal
End Class

''' <summary>
''' The totals data source of the report; the program hands it Nothing.
''' </summary>
Public Class clsTimeSheetTotals
End Class
