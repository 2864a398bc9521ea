''' <summary>
''' Represents a tblMyCompany row of company details: name, address, phone, fax, e-mail addresses
''' and website, each mapped to a column by a DataAware attribute. The DataRow constructor loads the
''' fields through Data_ReadRow, where sCheckNull turns database nulls into empty strings. The
''' parameterless constructor leaves the defaults, which are empty strings for every field except
''' the company id. Companyname is the only property that validates input, rejecting blank or
''' whitespace-only names with an exception.
''' </summary>
<DataAware.Class("tblMyCompany")> Public Class clsMyCompany

#Region "declarations"

    ''' <summary>
    ''' No default, unlike the other fields, so a company built with New() has a Nothing id until
    ''' CompanyID is set.
    ''' </summary>
    Private mCompanyId As String
    ''' <summary>
    ''' Empty defaults let an unloaded company's text properties be read without null checks.
    ''' </summary>
    Private mCompanyName As String = ""
    Private mAddress As String = ""
    Private mCity As String = ""
    Private mStateorProvince As String = ""
    Private mPostalCode As String = ""
    Private mCountry As String = ""
    Private mPhoneNumber As String = ""
    Private mEmailAddress As String = ""
    Private mFaxNumber As String = ""
    Private mAccountsEmail As String = ""
    Private mContactEmail As String = ""
    Private mContact As String = ""
    Private mWebSite As String = ""

#End Region

#Region "Constructors"

    Sub New()
    End Sub

    ''' <summary>
    ''' Any column missing from the row makes dr.Item throw, which aborts construction.
    ''' </summary>
    Sub New(ByVal dr As DataRow)
        Data_ReadRow(dr)
    End Sub

#End Region

#Region "Data Interface"

    ''' <summary>
    ''' reads a row form a datatable
    ''' </summary>
    ''' <param name="dr">a datarow containing user information</param>
    ''' <remarks>this function is called internall from the constuctor
    ''' assigning values from database fields to properties.</remarks>
    Private Sub Data_ReadRow(ByVal dr As DataRow)
        'code to read a row into the object

        mCompanyId = sCheckNull(dr.Item("companyid"))
        ' Assigned to the field directly, so the blank-name check in the Companyname setter does
        ' not run for loaded rows.
        mCompanyName = sCheckNull(dr.Item("companyname"))
        mAddress = sCheckNull(dr.Item("Address"))
        mCity = sCheckNull(dr.Item("city"))
        mStateorProvince = sCheckNull(dr.Item("stateorprovince"))
        mPostalCode = sCheckNull(dr.Item("postalcode"))
        mCountry = sCheckNull(dr.Item("country"))
        mPhoneNumber = sCheckNull(dr.Item("phonenumber"))
        ' EmailAddress is loaded from ContactEmail, the same column its DataAware attribute names.
        mEmailAddress = sCheckNull(dr.Item("contactEmail"))
        mFaxNumber = sCheckNull(dr.Item("faxnumber"))
        mContact = sCheckNull(dr.Item("contactEmail"))
        mAccountsEmail = sCheckNull(dr.Item("AccountsEmail"))
        mWebSite = sCheckNull(dr.Item("Website"))
    End Sub

#End Region

    <DataAware.KeyProperty("CompanyID", True, False)> Public Property CompanyID() As String
        Get
            Return mCompanyId
        End Get
        Set(ByVal Value As String)
            mCompanyId = Value
        End Set
    End Property

    <DataAware.Property("Website")> Public Property Website() As String
        Get
            Return mWebSite
        End Get
        Set(ByVal Value As String)
            mWebSite = Value
        End Set
    End Property

    <DataAware.Property("FaxNumber")> Public Property FaxNumber() As String
        Get
            Return mFaxNumber
        End Get
        Set(ByVal Value As String)
            mFaxNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' The property and column names differ: EmailAddress persists to ContactEmail.
    ''' </summary>
    <DataAware.Property("ContactEmail")> Public Property EmailAddress() As String
        Get
            Return mEmailAddress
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

    <DataAware.Property("country")> Public Property Country() As String
        Get
            Return mCountry
        End Get
        Set(ByVal Value As String)
            mCountry = Value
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
            ' Trim makes a name of only spaces count as blank, and Trim of Nothing returns an
            ' empty string, so Nothing is rejected too; the field keeps its previous value when
            ' the exception is thrown.
            If Trim(Value) = "" Then
                Throw New Exception("Must enter a valid Company Name")
            End If
            mCompanyName = Value
        End Set
    End Property
    <DataAware.Property("address")> Public Property Address() As String
        Get
            Return mAddress
        End Get
        Set(ByVal Value As String)
            mAddress = Value
        End Set
    End Property
    <DataAware.Property("AccountsEmail")> Public Property AccountsEmail() As String
        Get
            Return mAccountsEmail
        End Get
        Set(ByVal Value As String)
            mAccountsEmail = Value
        End Set
    End Property

    ''' <summary>
    ''' Converts a database null to an empty string; other values pass through implicit conversion
    ''' to String.
    ''' </summary>
    Private Function sCheckNull(ByVal obj As Object) As String
        If IsDBNull(obj) Then
            Return ("")
        Else
            Return obj
        End If
    End Function

    ''' <summary>
    ''' Returns the current time for a database null and otherwise converts the value to DateTime.
    ''' </summary>
    Private Function dCheckNull(ByVal obj As Object) As DateTime
        If IsDBNull(obj) Then
            Return Now
        Else
            Return obj
        End If
    End Function

End Class
