''' <summary>
''' Tests the postal code checks in two ways: through Form1, by typing into the "code" control,
''' clicking the named button and reading "errormessage", and by calling JapanCodeCheck.Check
''' directly with one input for each of its results.
''' </summary>
Public Class CheckerTests
    <Theory>
    <InlineData("CheckZip", "20500", "OK")>
    <InlineData("CheckZip", "2050A", "Non numeric characters in 5 digit code")>
    <InlineData("CheckJapan", "100-0001", "OK")>
    Public Sub ButtonWritesCheckersMessage(ByVal button As String, ByVal input As String, ByVal expected As String)
        Using form As New VBZipTest.Form1
            ' PerformClick only raises Click when the button can be selected, so the form must be
            ' shown first.
            form.Show()
            form.Controls("code").Text = input
            CType(form.Controls(button), Button).PerformClick()
            Assert.Equal(expected, form.Controls("errormessage").Text)
        End Using
    End Sub

    <Theory>
    <InlineData("100-0001", "OK")>
    <InlineData("100-001", "invalid length")>
    <InlineData("1a0-0001", "Non numeric characters in first 3 digits")>
    <InlineData("100-0a01", "Non numeric characters in last 4 digits")>
    <InlineData("1000-001", "Character between first 3 and last 4 is not -")>
    Public Sub JapanCodeCheckRules(ByVal code As String, ByVal expected As String)
        ' For "1000-001", "-001" also fails the digit check, but the hyphen message overwrites it.
        Assert.Equal(expected, New JapanCodeCheck.JapanCodeCheck().Check(code))
    End Sub
End Class
