Module mod_terbilang_1
    ''' <summary>
    ''' Spells an amount as whole units followed by hundredths. For example, 1250.75 gives "One
    ''' Thousand Two Hundred Fifty Rupiah Seventy Five Sen".
    ''' </summary>
    Public Function DollarsToString(ByVal money As Double, _
        Optional ByVal after_dollars As String = " Rupiah ", Optional ByVal after_cents As String = " Sen") As String
        ' Get the dollars and cents.
        Dim dollars As Double = Int(money)
        ' Assigning to an Integer rounds the product rather than truncating it.
        Dim cents As Integer = 100 * (money - dollars)
        If cents = 100 Then dollars += 1 : cents = 0

        ' Get the text for each part.
        Dim dollars_text As String = NumberToString(dollars)
        Dim cents_text As String = NumberToString(cents)

        ' Combine the parts.
        Return dollars_text & after_dollars & cents_text & after_cents

    End Function

    Private Function NumberToString(ByVal num As Double) As String
        ' Only the whole part is spelled. Fractions are handled by the caller.
        num = Int(num)

        If num = 0 Then Return ""

        Dim group As Integer
        Dim remainder As Double
        Static groupName() As String = {""}

        ' The group names are rebuilt on every call, so a change of BahasaSpell applies at once.
        If BahasaSpell = False Then
            groupName = New String() _
                {"", "Thousand", "Million", "Billion", "Trillion", _
                 "Quadrillion", "?", "??", "???", "????"}
        Else
            groupName = New String() _
                {"", "Ribu", "Juta", "Miliar", "Triliun", _
                 "Milion Lipat Empat", "?", "??", "???", "????"}
        End If

        Dim num_text As String = ""
        group = 0

        Do While num > 0
            ' Split off the bottom three digits.
            remainder = Int(num / 1000)
            ' For 1250, remainder is 1 and three_digits is 250, so groups are read from the lowest
            ' upward.
            Dim three_digits As Integer = Int(num - remainder * 1000)
            num = remainder

            ' Convert the bottom three digits into text.
            If three_digits > 0 Then num_text = GroupToWords(three_digits) & _
                " " & groupName(group) & " " & num_text

            ' Move to the next group.
            group += 1
        Loop

        ' Remove a trailing comma.
        If num_text.EndsWith(", ") Then _
            num_text = num_text.Substring(0, num_text.Length - 2)

        ' Return the result without extra spaces.
        Return num_text.Trim()
    End Function

    ''' <summary>
    ''' Spells 0 to 999. Zero yields no words, so an empty group adds nothing of its own.
    ''' </summary>
    Private Function GroupToWords(ByVal num As Integer) As String
        Static one_to_19() As String
        Static tens() As String
        Dim hundred As String = ""

        Dim result As String = ""
        Dim tens_digit As Integer
        Dim ones_digit As Integer

        ' The word tables are rebuilt on every call so the current BahasaSpell language is always
        ' used.
        If BahasaSpell = False Then
            one_to_19 = New String() _
           {"Zero", "One", "Two", "Three", "Four", "Five", _
           "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", _
           "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", _
           "Seventeen", "Eighteen", "Nineteen"}
            tens = New String() _
                        {"Twenty", "Thirty", "Forty", "Fifty", "Sixty", _
                         "Seventy", "Eighty", "Ninety"}
            hundred = " Hundred"
        Else
            one_to_19 = New String() _
           {"Kosong", "Satu", "Dua", "Tiga", "Empat", "Lima", _
           "Enam", "Tujuh", "Delapan", "Sembilan", "Sepuluh", "Sebelas", _
           "Dua Belas", "Tiga Belas", "Empat Belas", "Lima Belas", "Enam Belas", _
           "Tujuh Belas", "Delapan Belas", "Sembilan Belas"}
            tens = New String() _
                        {"Dua Puluh", "Tiga Puluh", "Empat Puluh", "Lima Puluh", "Enam Puluh", _
                         "Tujuh Puluh", "Delapan Puluh", "Sembilan Puluh"}
            hundred = " Ratus"
        End If

        ' See if the number is zero.
        If num = 0 Then Return ""

        ' See if we have a hundreds digit.
        If num > 99 Then
            ' Since num is at most 999, the hundreds digit is 1 to 9 and indexes the
            ' one-to-nineteen table.
            tens_digit = num \ 100
            num = num Mod 100
            result = one_to_19(tens_digit) & hundred
        End If

        ' See if the number is zero now.
        If num = 0 Then Return result.Trim()

        ' Add the tens and ones digits.
        If num < 20 Then
            ' The number is between 1 and 19.
            result = result & " " & one_to_19(num)
        Else
            ' The number is between 20 and 99.
            tens_digit = num \ 10
            ' The tens table starts at twenty, so index tens_digit - 2 maps 2 to "Twenty".
            num = num Mod 10

            ' Add the tens' digit.
            result = result & " " & tens(tens_digit - 2)

            ' Add the ones' digit.
            If num > 0 Then _
                result = result & " " & one_to_19(num)
        End If

        Return result.Trim()
    End Function

End Module
