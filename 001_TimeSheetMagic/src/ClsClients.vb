Imports System.Data.SqlClient

''' <summary>
''' The class attribute carries "tblClients" and each property attribute carries a column name.
''' These names match the ones Data_ReadRow reads except for letter case, which DataRow lookup by
''' name ignores unless two columns differ only in case.
''' </summary>
<DataAware.Class("tblClients")> Public Class clsClients
    Private mClientID As String
    Private mCompanyName As String
    Private mAddress As String
    Private mCity As String
    Private mStateorProvince As String
    Private mPostalCode As String
    Private mCountry As String
    Private mContactFirstname As String
    Private mContactLastname As String
    Private mContactTitle As String
    Private mPhoneNumber As String
    Private mEmailAddress As String
    Private mFaxNumber As String
    Private mReferredby As String
    Private mNotes As String
    Private mWebSite As String
    ''' <summary>
    ''' Boolean field behind the string-typed Active property. It is False until a row or the setter
    ''' changes it.
    ''' </summary>
    Private mActive As Boolean
    ''' <summary>
    ''' Exposes the flag as text. Reading gives "True" or "False". Writing goes through CBool, so
    ''' "true", "False", "1" (True) and "0" (False) are accepted. An empty or non-boolean string
    ''' such as "yes" throws InvalidCastException and leaves the old value.
    ''' </summary>
    <DataAware.Property("active")> Public Property Active() As String
        Get
            Return Me.mActive.ToString
        End Get
        Set(ByVal Value As String)
            Me.mActive = CBool(Value)
        End Set
    End Property
    <DataAware.Property("website")> Public Property WebSite() As String
        Get
            Return mWebSite
        End Get
        Set(ByVal Value As String)
            Me.mWebSite = Value
        End Set
    End Property
    ''' <summary>
    ''' Key column for the record; the value is stored as given, with no trimming or check.
    ''' </summary>
    <DataAware.KeyProperty("ClientID", True, True)> Public Property ClientID() As String
        Get
            Return mClientID
        End Get
        Set(ByVal Value As String)
            Me.mClientID = Value
        End Set
    End Property
    <DataAware.Property("notes")> Public Property Notes() As String
        Get
            Return mNotes
        End Get
        Set(ByVal Value As String)
            Me.mNotes = Value
        End Set
    End Property
    <DataAware.Property("Referredby")> Public Property Referredby() As String
        Get
            Return mReferredby
        End Get
        Set(ByVal Value As String)
            Me.mReferredby = Value
        End Set
    End Property
    <DataAware.Property("FaxNumber")> Public Property FaxNumber() As String
        Get
            Return mFaxNumber
        End Get
        Set(ByVal Value As String)
            Me.mFaxNumber = Value
        End Set
    End Property
    <DataAware.Property("EmailAddress")> Public Property EmailAddress() As String
        Get
            Return Me.mEmailAddress
        End Get
        Set(ByVal Value As String)
            mEmailAddress = Value
        End Set
    End Property
    <DataAware.Property("PhoneNumber")> Public Property PhoneNumber() As String
        Get
            Return mPhoneNumber
        End Get
        Set(ByVal Value As String)
            mPhoneNumber = Value
        End Set
    End Property
    <DataAware.Property("ContactTitle")> Public Property ContactTitle() As String
        Get
            Return mContactTitle
        End Get
        Set(ByVal Value As String)
            mContactTitle = Value
        End Set
    End Property
    <DataAware.Property("contactlastname")> Public Property lastname() As String
        Get
            Return mContactLastname
        End Get
        Set(ByVal Value As String)
            mContactLastname = Value
        End Set
    End Property

    <DataAware.Property("contactfirstname")> Public Property Firstname() As String
        Get
            Return mContactFirstname
        End Get
        Set(ByVal Value As String)
           
            Me.mContactFirstname = Value
        End Set
    End Property

    <DataAware.Property("country")> Public Property Country() As String
        Get
            Return mCountry
        End Get
        Set(ByVal Value As String)
            Me.mCountry = Value
        End Set
    End Property

    <DataAware.Property("postalcode")> Public Property PostalCode() As String
        Get
            Return mPostalCode
        End Get
        Set(ByVal Value As String)
            mPostalCode = Value
        End Set
    End Property
    <DataAware.Property("stateorprovince")> Public Property StateorProvince() As String
        Get
            Return mStateorProvince
        End Get
        Set(ByVal Value As String)
            mStateorProvince = Value
        End Set
    End Property
    <DataAware.Property("city")> Public Property City() As String
        Get
            Return mCity
        End Get
        Set(ByVal Value As String)
            mCity = Value
        End Set
    End Property
    <DataAware.Property("companyname")> Public Property Companyname() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal Value As String)
            mCompanyName = value
        End Set
    End Property
    <DataAware.Property("address")> Public Property Address() As String
        Get
            Return mAddress
        End Get
        Set(ByVal Value As String)
            Me.mAddress = Value
        End Set
    End Property
    ''' <summary>
    ''' Leaves every string field Nothing and Active False, for a client that is then filled in
    ''' through the properties.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Builds a client from a row, which must hold every column that Data_ReadRow names.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        MyBase.New()
        Me.Data_ReadRow(dr)
    End Sub

    ''' <summary>
    ''' Copies each column straight into the fields, bypassing the property setters. Any missing
    ''' column name makes DataRow.Item throw ArgumentException, so the row must include all
    ''' seventeen columns named here.
    ''' </summary>
    Private Sub Data_ReadRow(ByVal dr As DataRow)
        ' A DBNull in any text column becomes "" rather than an exception. A non-null value is
        ' converted with CStr, so a numeric value such as 42 arrives as "42".
        mClientID = sCheckNull(dr.Item("clientid"))
        mCompanyName = sCheckNull(dr.Item("companyname"))
        mAddress = sCheckNull(dr.Item("Address"))
        mCity = sCheckNull(dr.Item("city"))
        mStateorProvince = sCheckNull(dr.Item("stateorprovince"))
        mPostalCode = sCheckNull(dr.Item("postalcode"))
        mCountry = sCheckNull(dr.Item("country"))
        mContactFirstname = sCheckNull(dr.Item("contactFirstname"))
        mContactLastname = sCheckNull(dr.Item("contactLastname"))
        mContactTitle = sCheckNull(dr.Item("contacttitle"))
        mPhoneNumber = sCheckNull(dr.Item("phonenumber"))
        mEmailAddress = sCheckNull(dr.Item("emailaddress"))
        mFaxNumber = sCheckNull(dr.Item("faxnumber"))
        mReferredby = sCheckNull(dr.Item("referredby"))
        mNotes = sCheckNull(dr.Item("notes"))
        mWebSite = sCheckNull(dr.Item("Website"))
        ' Active is Boolean, so it goes through the shared Boolean helper on clsSQLFormatter
        ' instead of the local string and date helpers.
        mActive = clsSQLFormatter.bCheckNull(dr.Item("active"))
    End Sub

    ''' <summary>
    ''' Gives the text of a client wherever it is turned into a string. It is "" when the column was
    ''' DBNull, and Nothing when the object was built with the parameterless constructor and
    ''' Companyname was never set.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Me.mCompanyName
    End Function
    ''' <summary>
    ''' Null guard used by Data_ReadRow: DBNull.Value maps to "", and anything else goes through
    ''' CStr.
    ''' </summary>
    Private Function sCheckNull(ByVal obj As Object) As String
        If IsDBNull(obj) Then
            Return ""
        End If
        Return CStr(obj)

    End Function
    ''' <summary>
    ''' Date counterpart of sCheckNull. DBNull maps to the current local date and time from Now, so
    ''' two calls give different values. Anything else goes through CDate, which throws on text that
    ''' is not a date.
    ''' </summary>
    Private Function dCheckNull(ByVal obj As Object) As Date
        If IsDBNull(obj) Then
            Return Now()
        End If
        Return CDate(obj)
    End Function

End Class
