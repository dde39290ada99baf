''' <summary>
''' A currency's names as ToWord writes them on a printed voucher: the main unit and its
''' hundredth part, each in singular and plural.
''' </summary>
Public Class CurrencyInfo
    Public Enum Currencies
        USD
    End Enum

    Public ReadOnly Currency As Currencies
    Public ReadOnly EnglishCurrencyName As String
    Public ReadOnly EnglishPluralCurrencyName As String
    Public ReadOnly EnglishCurrencyPartName As String
    Public ReadOnly EnglishPluralCurrencyPartName As String

    Public Sub New(ByVal currency As Currencies)
        Me.Currency = currency
        Select Case currency
            Case Currencies.USD
                EnglishCurrencyName = "US Dollar"
                EnglishPluralCurrencyName = "US Dollars"
                EnglishCurrencyPartName = "Cent"
                EnglishPluralCurrencyPartName = "Cents"
        End Select
    End Sub
End Class
