''' <summary>
''' Writes values into SQL text and reads nullable column values back. Text is quoted with its
''' quotes doubled, numbers use the invariant form and dates the quoted 'yyyy-MM-dd HH:mm:ss' text,
''' a form that Jet and SQLite both compare correctly, so dbType changes nothing.
''' </summary>
Public Class clsSQLFormatter

    Public Sub New(ByVal dbType As String)
    End Sub

    Public Function objFormat(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return "NULL"
        If TypeOf value Is Date Then Return "'" & CDate(value).ToString("yyyy-MM-dd HH:mm:ss") & "'"
        If TypeOf value Is String OrElse TypeOf value Is Boolean Then Return "'" & value.ToString.Replace("'", "''") & "'"
        Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The first second of the day.
    ''' </summary>
    Public Function dateMinShort(ByVal d As Date) As String
        Return objFormat(d.Date)
    End Function

    ''' <summary>
    ''' The last second of the day.
    ''' </summary>
    Public Function dateMaxShort(ByVal d As Date) As String
        Return objFormat(d.Date.AddDays(1).AddSeconds(-1))
    End Function

    Public Function BracketsItem(ByVal col As String) As String
        Return "[" & col & "]"
    End Function

    Public Shared Function sCheckNull(ByVal obj As Object) As String
        If obj Is Nothing OrElse IsDBNull(obj) Then Return ""
        Return CStr(obj)
    End Function

    Public Shared Function iCheckNull(ByVal obj As Object) As Integer
        If obj Is Nothing OrElse IsDBNull(obj) Then Return 0
        Return CInt(obj)
    End Function

    Public Shared Function decCheckNull(ByVal obj As Object) As Decimal
        If obj Is Nothing OrElse IsDBNull(obj) Then Return 0D
        Return CDec(obj)
    End Function

    ''' <summary>
    ''' A null date gives the current time, as the classes' own dCheckNull do.
    ''' </summary>
    Public Shared Function dateCheckNull(ByVal obj As Object) As Date
        If obj Is Nothing OrElse IsDBNull(obj) Then Return Now
        Return CDate(obj)
    End Function

    Public Shared Function bCheckNull(ByVal obj As Object) As Boolean
        If obj Is Nothing OrElse IsDBNull(obj) Then Return False
        Return CBool(obj)
    End Function
End Class
