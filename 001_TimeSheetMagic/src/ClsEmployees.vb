Imports System.Data.SqlClient
Imports System.Data.SqlTypes

''' <summary>
''' Follows the same pattern as the client class: attribute names mirror the column names read in
''' Data_ReadRow, and most setters trim their input.
''' </summary>
<DataAware.Class("tblEmployees")> Public Class clsEmployees
    Private mActive As Boolean
    Private mBillingRate As Decimal = 0.0
    Private mWorkPhone As String
    Private mHomePhone As String
    Private mCountry As String
    Private mPostalCode As String
    Private mStateorprovince As String
    Private mCity As String
    Private mExtension As String
    Private mEmailName As String
    Private mTitle As String
    Private mAddress As String
    Private mLastName As String
    Private mFirstname As String
    Private mEmployeeID As String
    ''' <summary>
    ''' Same text-to-Boolean conversion as in the client class: "True" or "False" out, CBool in. An
    ''' empty or non-boolean string throws InvalidCastException.
    ''' </summary>
    <DataAware.Property("active")> Public Property Active() As String
        Get
            Return Me.mActive.ToString
        End Get
        Set(ByVal Value As String)
            Me.mActive = CBool(Value)
        End Set
    End Property
    <DataAware.Property("billingrate")> Public Property BillingRate() As Decimal
        Get
            Return Me.mBillingRate
        End Get
        Set(ByVal Value As Decimal)
            ' The decimal is turned into text, trimmed and parsed back under the same culture, so
            ' 12.50 comes back as 12.50 and the stored value equals the one passed in.
            Me.mBillingRate = CDec(Trim(CStr(Value)))
        End Set
    End Property
    <DataAware.Property("workphone")> Public Property WorkPhone() As String
        Get
            Return Me.mWorkPhone
        End Get
        Set(ByVal Value As String)
            ' Strings.Trim strips leading and trailing spaces, so " 555 0100 " is stored as "555
            ' 0100", and Nothing is stored as "". The other trimming setters behave the same way.
            Me.mWorkPhone = Trim(Value)
        End Set
    End Property
    <DataAware.Property("homephone")> Public Property HomePhone() As String
        Get
            Return Me.mHomePhone
        End Get
        Set(ByVal Value As String)
            Me.mHomePhone = Trim(Value)
        End Set
    End Property
    <DataAware.Property("country")> Public Property Country() As String
        Get
            Return Me.mCountry
        End Get
        Set(ByVal Value As String)
            Me.mCountry = Trim(Value)
        End Set
    End Property
    <DataAware.Property("postalcode")> Public Property PostalCode() As String
        Get
            Return Me.mPostalCode
        End Get
        Set(ByVal Value As String)
            Me.mPostalCode = Trim(Value)
        End Set
    End Property
    <DataAware.Property("stateorprovince")> Public Property stateorprovince() As String
        Get
            Return Me.mStateorprovince
        End Get
        Set(ByVal Value As String)
            Me.mStateorprovince = Trim(Value)
        End Set
    End Property
    <DataAware.Property("city")> Public Property city() As String
        Get
            Return Me.mCity
        End Get
        Set(ByVal Value As String)
            Me.mCity = Trim(Value)
        End Set
    End Property
    <DataAware.Property("address")> Public Property Address() As String
        Get
            Return Me.mAddress
        End Get
        Set(ByVal Value As String)
            Me.mAddress = Trim(Value)
        End Set
    End Property
    <DataAware.Property("extension")> Public Property Extension() As String
        Get
            Return Me.mExtension
        End Get
        Set(ByVal Value As String)
            ' Unlike the neighbouring setters, this one stores the extension untrimmed.
            Me.mExtension = Value
        End Set
    End Property
    <DataAware.Property("emailname")> Public Property EmailName() As String
        Get
            Return Me.mEmailName
        End Get
        Set(ByVal Value As String)
            Me.mEmailName = Trim(Value)
        End Set
    End Property
    <DataAware.Property("title")> Public Property title() As String
        Get
            Return Me.mTitle
        End Get
        Set(ByVal Value As String)
            Me.mTitle = Trim(Value)
        End Set
    End Property
    <DataAware.Property("lastname")> Public Property lastname() As String
        Get
            Return Me.mLastName
        End Get
        Set(ByVal Value As String)
            Me.mLastName = Trim(Value)
        End Set
    End Property
    <DataAware.Property("firstname")> Public Property firstname() As String
        Get
            Return Me.mFirstname
        End Get
        Set(ByVal Value As String)
            ' Blank or all-space input throws before assignment, so the previous first name stays.
            ' The check runs only in this setter, not when a row is read.
            If Trim(Value) = "" Then Throw New Exception("First name is a required field")
            Me.mFirstname = Trim(Value)
        End Set
    End Property
    <DataAware.KeyProperty("EmployeeID", True, True)> Public Property EmployeeId() As String
        Get
            Return Me.mEmployeeID
        End Get
        Set(ByVal Value As String)
            ' The key is stored exactly as given, without trimming.
            Me.mEmployeeID = Value
        End Set
    End Property


    ''' <summary>
    ''' Leaves the strings Nothing, Active False and the billing rate zero.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New()
        Me.Data_ReadRow(dr)

    End Sub
    ''' <summary>
    ''' Joins first and last name with one space, so "A" and "B" give "A B". With both names empty
    ''' the result is a single space.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return mFirstname & " " & mLastName
    End Function
    ''' <summary>
    ''' Assigns fields directly, so trimming and the first-name check are skipped. A row with a null
    ''' first name yields "" without error, and spaces in the stored data are kept. Each of the
    ''' fifteen named columns must exist in the row, or DataRow.Item throws ArgumentException.
    ''' </summary>
    Private Sub Data_ReadRow(ByVal dr As DataRow)
        mActive = clsSQLFormatter.bCheckNull(dr.Item("Active"))
        ' Boolean and Decimal columns use the shared helpers on clsSQLFormatter; text columns use
        ' the local sCheckNull.
        mBillingRate = clsSQLFormatter.decCheckNull(dr.Item("BillingRate"))
        mWorkPhone = sCheckNull(dr.Item("WorkPhone"))
        mHomePhone = sCheckNull(dr.Item("HomePhone"))
        mCountry = sCheckNull(dr.Item("Country"))
        mPostalCode = sCheckNull(dr.Item("PostalCode"))
        mStateorprovince = sCheckNull(dr.Item("Stateorprovince"))
        mCity = sCheckNull(dr.Item("City"))
        mExtension = sCheckNull(dr.Item("Extension"))
        mEmailName = sCheckNull(dr.Item("EmailName"))
        mTitle = sCheckNull(dr.Item("Title"))
        mAddress = sCheckNull(dr.Item("Address"))
        mLastName = sCheckNull(dr.Item("LastName"))
        mFirstname = sCheckNull(dr.Item("Firstname"))
        mEmployeeID = sCheckNull(dr.Item("EmployeeID"))


    End Sub

    ''' <summary>
    ''' DBNull becomes ""; any other value is converted with CStr.
    ''' </summary>
    Private Function sCheckNull(ByVal obj As Object) As String
        If IsDBNull(obj) Then
            Return ""
        End If
        Return CStr(obj)

    End Function
    ''' <summary>
    ''' DBNull becomes the current time from Now; other values go through CDate, which throws on
    ''' non-date text.
    ''' </summary>
    Private Function dCheckNull(ByVal obj As Object) As Date
        If IsDBNull(obj) Then
            Return Now()
        End If
        Return CDate(obj)
    End Function
End Class
