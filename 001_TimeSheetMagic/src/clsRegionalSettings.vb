''' <summary>
''' Builds a fixed list of five regional locales with ids 1 to 5, defaulting to the British entry,
''' and formats currency and dates. Both formatters choose their output from the regional id on the
''' application's data link, not from this instance.
''' </summary>
Public Class clsRegionalSettings

    Private mRegionalCollection As New Collection
    Private mDefaultRegion As clsRegionalLocale

    Sub New()
        Dim enUs As New clsRegionalLocale("English (United States)", 1)
        Dim enGb As New clsRegionalLocale("English (British)", 2)
        Dim en1Eur As New clsRegionalLocale("English (Euro)", 3)
        Dim es1Eur As New clsRegionalLocale("Spanish (Euro)", 4)
        Dim br As New clsRegionalLocale("Brazil (BRL)", 5)

        mDefaultRegion = enGb
        With mRegionalCollection
            .Add(enUs)
            .Add(enGb)
            .Add(en1Eur)
            .Add(es1Eur)
            .Add(br)
        End With
    End Sub

    ''' <summary>
    ''' Ids 2 to 5 round to two places and convert the decimal to text under the current culture
    ''' before adding a symbol; ids 3 to 5 then swap a point for a comma, so 1234.567 with id 3
    ''' gives "€1234,57" when the culture writes a point. Id 1 and unknown ids use FormatCurrency,
    ''' which follows system currency settings.
    ''' </summary>
    Public Function format_Currency(ByVal n As Decimal) As String
        Select Case My.Application.DataLink.RegionalId
            Case 1
                Return FormatCurrency(n)
            Case 2
                Dim s As String = System.Math.Round(n, 2)
                Return "£" & s
            Case 3
                Dim s As String
                s = System.Math.Round(n, 2)
                s = s.Replace(".", ",")
                Return "€" & s
            Case 4
                Dim s As String
                s = System.Math.Round(n, 2)
                s = s.Replace(".", ",")
                Return s & " €"
            Case 5
                Dim s As String
                s = System.Math.Round(n, 2)
                s = s.Replace(".", ",")
                Return "R$" & s
            Case Else
                Return FormatCurrency(n)
        End Select
    End Function

    Public Function returnFormattedDate(ByVal dDate As Object) As String

        Select Case My.Application.DataLink.RegionalId
            Case 1
                Return CType(dDate, Date).ToString("dd-MMM-yyyy")
            Case 2
                Return CType(dDate, Date).ToString("MMM-dd-yyyy")
            Case Else
                Return CType(dDate, Date).ToString("dd-MMM-yyyy")
        End Select


    End Function

    Public Function getRegionalLocale(ByVal id As Integer) As clsRegionalLocale
        Dim regionalLocale As clsRegionalLocale


        For Each regionalLocale In mRegionalCollection
            If regionalLocale.RegionalID = id Then Return regionalLocale
        Next

        ' Unknown ids fall back to the British locale, id 2, rather than returning Nothing.
        Return mDefaultRegion
    End Function

    Public ReadOnly Property returnRegionalCollection() As Collection
        Get
            Return mRegionalCollection
        End Get
    End Property

End Class
