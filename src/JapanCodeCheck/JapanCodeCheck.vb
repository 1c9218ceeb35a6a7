Imports PostCodeCheck
Public Class JapanCodeCheck
    Inherits PostCodeChecker

    Public Overrides Function Check(ByVal code As String) As String
        Dim strCheckCode As String = "OK"
        Dim strCheck As String
        ' Exactly eight characters are required before any Substring call, because the fixed
        ' indexes below reach the eighth character.
        If code.Length = 8 Then
            'first three
            Dim firstThree As String = code.Substring(0, 3)
            Dim firstThreeNumI As Int32 = 0
            ' With NumberStyles.None, signs, spaces and other non-digits make TryParse fail and
            ' leave 0, so padding back to three digits exposes them: "12a" becomes "000" and
            ' mismatches, while "012" becomes 12, then "012", and matches.
            Int32.TryParse(firstThree, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, firstThreeNumI)
            strCheck = Convert.ToString(firstThreeNumI)
            strCheck = strCheck.PadLeft(3, "0"c)
            If firstThree <> strCheck Then
                strCheckCode = "Non numeric characters in first 3 digits"
            End If
            'last 4
            Dim lastFour As String = code.Substring(4, 4)
            Dim lastFourNumI As Int32 = 0
            ' The same round trip checks the four characters after the hyphen, so "0a12" gives
            ' "0000" and fails.
            Int32.TryParse(lastFour, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, lastFourNumI)
            strCheck = Convert.ToString(lastFourNumI)
            strCheck = strCheck.PadLeft(4, "0"c)
            If lastFour <> strCheck Then
                strCheckCode = "Non numeric characters in last 4 digits"
            End If

            'between first three and last four chars should be a -
            If code.Substring(3, 1) <> "-" Then
                ' This check runs last, so a missing hyphen replaces any digit message, because
                ' each failing check overwrites the previous result.
                strCheckCode = "Character between first 3 and last 4 is not -"
            End If

        Else
            strCheckCode = "invalid length"
        End If ' length

        Return strCheckCode
    End Function
End Class
