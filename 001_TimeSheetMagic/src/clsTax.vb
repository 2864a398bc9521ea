''' <summary>
''' Holds one tax setting. The DataRow constructor loads it through the shared SQL formatter's
''' null-checking helpers, and the DataAware attributes map its properties to tblTax columns for SQL
''' generation. TaxAmount and the two Information properties have no attribute, so
''' DataProperty.Parse returns Nothing for them and they only hold values that callers set.
''' </summary>
<TimeSheetMagic.DataAware.Class("tblTax")> Public Class clsTax

    Private mTaxId As Integer = 0
    Private mTaxName As String = ""
    ''' <summary>
    ''' A tax built without a row starts as a disabled "Percentage" tax with empty name, number and
    ''' other text.
    ''' </summary>
    Private mTaxType As String = "Percentage"
    Private mTaxValue As Decimal
    Private mTaxEnabled As Boolean = False
    Private mTaxNumber As String = ""
    Private mTaxOther As String = ""
    Private sqlf As clsSQLFormatter = My.Application.SqlFormatter
    Private mTaxAmount As Decimal
    Private mTaxValueInformation As String
    Private mTaxNameInformation As String

    ''' <summary>
    ''' TaxId stays 0 here because only the DataRow constructor sets it and the property is
    ''' read-only.
    ''' </summary>
    Public Sub New(ByVal taxname As String, ByVal taxtype As String, _
                   ByVal taxvalue As Decimal, ByVal Enabled As Boolean)
        mTaxName = taxname
        mTaxType = taxtype
        mTaxValue = taxvalue
        mTaxEnabled = Enabled
    End Sub

    Public Sub New(ByVal dr As DataRow)
        With sqlf
            mTaxId = .iCheckNull(dr("TaxId"))
            mTaxName = .sCheckNull(dr("TaxName"))
            mTaxType = .sCheckNull(dr("TaxType"))
            ' The column text is converted to Boolean by Visual Basic's implicit conversion, which
            ' accepts "True" or "False" in any case and numeric text; any other text throws.
            mTaxEnabled = .sCheckNull(dr("TaxEnabled"))
            mTaxValue = .decCheckNull(dr("TaxValue"))
            mTaxNumber = .sCheckNull(dr("TaxNumber"))
            ' DataRow lookups by name fall back to a case-insensitive match, so "taxOther" still
            ' finds the TaxOther column.
            mTaxOther = .sCheckNull(dr("taxOther"))
        End With
    End Sub

    Public Property TaxNameInformation() As String
        Get
            Return mTaxNameInformation
        End Get
        Set(ByVal value As String)
            mTaxNameInformation = value
        End Set
    End Property

    Public Property TaxValueInformation() As String
        Get
            Return mTaxValueInformation
        End Get
        Set(ByVal value As String)
            mTaxValueInformation = value
        End Set
    End Property

    Public Property TaxAmount() As Decimal
        Get
            Return mTaxAmount
        End Get
        Set(ByVal value As Decimal)
            mTaxAmount = value
        End Set
    End Property

    ''' <summary>
    ''' The key flags mark TaxID as written on insert but not on update.
    ''' </summary>
    <TimeSheetMagic.DataAware.KeyProperty("TaxID", True, False)> _
    Public ReadOnly Property TaxId() As Integer
        Get
            Return mTaxId
        End Get
    End Property

    <TimeSheetMagic.DataAware.Property("TaxName")> _
    Public Property TaxName() As String
        Get
            Return mTaxName
        End Get
        Set(ByVal value As String)
            mTaxName = value
        End Set
    End Property

    <TimeSheetMagic.DataAware.Property("TaxEnabled")> _
    Public Property TaxEnabled() As String
        Get
            Return mTaxEnabled.ToString()
        End Get
        Set(ByVal value As String)
            mTaxEnabled = value
        End Set
    End Property

    <TimeSheetMagic.DataAware.Property("TaxType")> _
    Public Property TaxType() As String
        Get
            Return mTaxType
        End Get
        Set(ByVal value As String)
            mTaxType = value
        End Set
    End Property

    <TimeSheetMagic.DataAware.Property("TaxValue")> _
    Public Property TaxValue() As Decimal
        Get
            Return mTaxValue
        End Get
        Set(ByVal value As Decimal)
            mTaxValue = value
        End Set
    End Property

    <TimeSheetMagic.DataAware.Property("TaxNumber")> _
    Public Property TaxNumber() As String
        Get
            Return mTaxNumber
        End Get
        Set(ByVal value As String)
            mTaxNumber = value
        End Set
    End Property

    <TimeSheetMagic.DataAware.Property("TaxOther")> _
    Public Property TaxOther() As String
        Get
            Return mTaxOther
        End Get
        Set(ByVal value As String)
            mTaxOther = value
        End Set
    End Property
End Class
