''' <summary>
''' Lets the user pick one employee from a Collection supplied by the caller and returns it through
''' SelectedEmployee after the form closes. Selecting a row stores it and shows its text in a label.
''' Double-clicking does the same and closes the form, OK closes keeping the last selection, and
''' Cancel clears it. The all button swaps the supplied list for the one from clsGetData.Employees
''' with True.
''' </summary>
Public Class frmSelectEmployee

    Public SelectedEmployee As clsEmployees

    Public Sub New(ByVal employeeCol As Collection)

        ' This call is required by the designer.
        InitializeComponent()

        ' Every element must convert to clsEmployees, since any other element makes this loop fail
        ' at run time.
        For Each employee As clsEmployees In employeeCol
            lstEmployees.Items.Add(employee)
        Next

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        SelectedEmployee = Nothing
        Close()
    End Sub

    Private Sub lstEmployees_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEmployees.DoubleClick
        Dim Employee As clsEmployees = lstEmployees.SelectedItem
        If Employee IsNot Nothing Then
            Me.SelectedEmployee = Employee

            lblEmployeeName.Text = Employee.ToString

            Me.Close()
        End If

    End Sub

    Private Sub lstEmployees_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEmployees.SelectedIndexChanged
        Dim Employee As clsEmployees = lstEmployees.SelectedItem
        If Employee IsNot Nothing Then
            Me.SelectedEmployee = Employee

            lblEmployeeName.Text = Employee.ToString
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub

    Private Sub cmdAllEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllEmployees.Click
        ' Drops the caller's entries so the full list replaces them rather than extending them.
        lstEmployees.Items.Clear()
        Dim dataGetter As New clsGetData
        For Each c As clsEmployees In dataGetter.Employees(True)
            lstEmployees.Items.Add(c)
        Next
    End Sub

End Class
