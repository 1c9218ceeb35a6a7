/*
 * Each test compares the exact strings the checkers return. The first redirects the console, runs
 * the program's entry point through reflection and splits its printed output into lines. The
 * theories pair sample codes with expected messages for each checker, and the last fact calls Test
 * through the base type.
 */
using System;
using System.IO;
using System.Reflection;
using CanadaCodeCheck;
using PostCodeCheck;
using Xunit;

public class CheckerTests
{
    [Fact]
    public void ConsoleProgramPrintsEachCodeThenItsResult()
    {
        StringWriter output = new StringWriter();
        Console.SetOut(output);
        // Empty input makes the program's final ReadLine return at once instead of waiting.
        Console.SetIn(new StringReader(""));
        Assembly.Load("CSZipTest").EntryPoint.Invoke(null, new object[] { new string[0] });
        // The trailing empty element comes from the newline after the last result line.
        Assert.Equal(new[] { "Checking 46290-1097", "OK", "Checking 20500", "OK",
            "Checking for Canada M5W 1E6", "OK", "Checking for Canada 04112-0001", "Invalid length", "" },
            output.ToString().Split(new[] { Environment.NewLine }, StringSplitOptions.None));
    }

    /// <summary>
    /// Messages are compared exactly, so case differences and the trailing space in one message
    /// matter.
    /// </summary>
    [Theory]
    [InlineData("01234", "OK")]
    [InlineData("01234-0567", "OK")]
    [InlineData("2050A", "Non numeric characters in 5 digit code")]
    [InlineData("12A45-6789", "Non numeric characters in first 5 digits of zip+4 code")]
    [InlineData("12345-67B9", "Non numeric characters in last 4 digits of zip+4 code ")]
    [InlineData("+1234+5678", "Character between first 5 and last 4 is not -")]
    [InlineData("1234", "invalid length")]
    [InlineData("", "invalid length")]
    public void ZipCheckRules(string code, string expected)
    {
        Assert.Equal(expected, new ZipCheck.ZipCheck().Check(code));
    }

    [Theory]
    [InlineData("M5W 1E6", "OK")]
    [InlineData("M5W1E6", "Invalid length")]
    [InlineData("15W 1E6", "Character 0 must be a letter")]
    [InlineData("MAW 1E6", "Character 1 must be a numeric digit")]
    [InlineData("M5W-1E6", "Character 3 must be a space")]
    [InlineData("1A1 A1A", "Character 6 must be a numeric digit")]
    public void CanadaCodeCheckerRules(string code, string expected)
    {
        Assert.Equal(expected, new CanadaCodeChecker().Check(code));
    }

    [Fact]
    public void TestPassesOnlyWhereCheckSaysOK()
    {
        Assert.True(new PostCodeChecker().Test("any code"));
        // Assigning to PostCodeChecker shows CanadaCodeChecker derives from it.
        PostCodeChecker canada = new CanadaCodeChecker();
        Assert.True(canada.Test("M5W 1E6"));
        Assert.False(canada.Test("M5W"));
    }
}
