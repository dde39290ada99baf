''' <summary>
''' Writes an amount out in English words with its currency's names, for the printed vouchers:
''' 1250.5 in USD gives "One Thousand Two Hundred Fifty US Dollars and Fifty Cents". The
''' amount is rounded to cents first.
''' </summary>
Public Class ToWord
    Private ReadOnly Number As Decimal
    Private ReadOnly Currency As CurrencyInfo

    Private Shared ReadOnly Ones() As String = {"Zero", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten",
        "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
    Private Shared ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
    Private Shared ReadOnly Groups() As String = {"", " Thousand", " Million", " Billion", " Trillion", " Quadrillion", " Quintillion", " Sextillion", " Septillion", " Octillion"}

    Public Sub New(ByVal number As Decimal, ByVal currency As CurrencyInfo)
        Me.Number = number
        Me.Currency = currency
    End Sub

    Public Function ConvertToEnglish() As String
        Dim amount As Decimal = Math.Round(Math.Abs(Number), 2, MidpointRounding.AwayFromZero)
        Dim whole As Decimal = Decimal.Truncate(amount)
        Dim cents As Integer = CInt((amount - whole) * 100)

        Dim text As String = Words(whole) & " " & If(whole = 1, Currency.EnglishCurrencyName, Currency.EnglishPluralCurrencyName)
        If cents > 0 Then
            text &= " and " & Words(cents) & " " & If(cents = 1, Currency.EnglishCurrencyPartName, Currency.EnglishPluralCurrencyPartName)
        End If
        If Number < 0 And amount > 0 Then text = "Minus " & text
        Return text
    End Function

    ''' <summary>A whole number in words, read three digits at a time from the top group down.</summary>
    Private Shared Function Words(ByVal whole As Decimal) As String
        If whole = 0 Then Return Ones(0)
        Dim parts As New List(Of String)
        Dim group As Integer = 0
        Do While whole > 0
            Dim three As Integer = CInt(whole Mod 1000)
            If three > 0 Then parts.Insert(0, Hundreds(three) & Groups(group))
            whole = Decimal.Truncate(whole / 1000)
            group += 1
        Loop
        Return String.Join(" ", parts)
    End Function

    Private Shared Function Hundreds(ByVal three As Integer) As String
        Dim parts As New List(Of String)
        If three >= 100 Then parts.Add(Ones(three \ 100) & " Hundred")
        Dim rest As Integer = three Mod 100
        If rest >= 20 Then
            parts.Add(Tens(rest \ 10) & If(rest Mod 10 > 0, "-" & Ones(rest Mod 10), ""))
        ElseIf rest > 0 Then
            parts.Add(Ones(rest))
        End If
        Return String.Join(" ", parts)
    End Function
End Class
