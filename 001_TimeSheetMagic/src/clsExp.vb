' Wraps one expense-code row's id and code as strings, and shows the code when displayed as text.
Imports System.Drawing.Printing
Public Class clsExp

    Public expenseCodeId As String
    Public ExpenseCode As String

    Public Sub New(ByVal dr As DataRow)

        expenseCodeId = CStr(dr("expensecodeId"))
        ExpenseCode = CStr(dr("expensecode"))
    End Sub

    Public Overrides Function ToString() As String
        Return ExpenseCode
    End Function
End Class
