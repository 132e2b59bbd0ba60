/*
 * Runs each demo program's Main with console input and output redirected, then compares the
 * printed lines with the expected text, and checks DenwaList indexing, removal and clearing
 * directly. Run swaps the global Console streams and culture before every invocation.
 */
using System;
using System.Globalization;
using System.IO;
using System.Reflection;
using Xunit;

public class ProgramTests
{
    static string[] Run(string program, string input)
    {
        var output = new StringWriter();
        Console.SetIn(new StringReader(input));
        Console.SetOut(output);
        // Invariant culture makes values such as 3.14 and 6.28 print with a dot on any machine.
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture;
        Assembly.Load(program).EntryPoint.Invoke(null, new object[] { new string[0] });
        return output.ToString().Split('\n', StringSplitOptions.RemoveEmptyEntries);
    }

    [Theory]
    [InlineData("NumberListPrinter", "1|-2|3")]
    [InlineData("IntegerQueuePrinter", "1|-2|3")]
    [InlineData("ReversePrinter", "3|-2|1")]
    [InlineData("BoxingDemo", "123|3.14|LORSAREX")]
    [InlineData("SomeClass", "246|6.28")]
    [InlineData("PhoneBookDemo", "見本太郎：11-1111-1111|見本次郎：22-2222-2222|見本花子：33-3333-3333|3件のオブジェクトがあります。")]
    public void ProgramPrintsItsLines(string program, string expected)
    {
        // Every program receives the same input, and '|' in expected marks line breaks.
        Assert.Equal(expected.Split('|'), Run(program, "1\n-2\n3\n\n4\n"));
    }

    [Fact]
    public void DenwaListGetsDeletesAndClearsByIndex()
    {
        var list = new DenwaList();
        list.AddDenwa(new DenwaCho("a", "1"));
        list.AddDenwa(new DenwaCho("b", "2"));
        list.AddDenwa(new DenwaCho("c", "3"));
        Assert.Equal("2", list.GetDenwa(1).number);
        Assert.Throws<ArgumentOutOfRangeException>(() => list.GetDenwa(3));

        list.DelDenwa(0);
        Assert.Equal(2, list.DenwaCount);
        // Removing index 0 shifts "b" and "c" down, so index 1 now holds "c".
        Assert.Equal("c", list.GetDenwa(1).name);

        list.ClearDenwa();
        Assert.Equal(0, list.DenwaCount);
    }
}
