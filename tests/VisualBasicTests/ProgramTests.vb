Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class ProgramTests

    ''' <summary>
    ''' Redirects console input and output, sets invariant culture, runs the named assembly's entry
    ''' point with no arguments, and returns its output split on line feeds with empty lines
    ''' dropped.
    ''' </summary>
    Private Shared Function Run(ByVal program As String, ByVal input As String) As String()
        Dim output As New StringWriter()
        Console.SetIn(New StringReader(input))
        Console.SetOut(output)
        ' With invariant culture, decimal values print with a dot, which is what the expected
        ' "3.14" and "6.28" assume.
        CultureInfo.CurrentCulture = CultureInfo.InvariantCulture
        Assembly.Load(program).EntryPoint.Invoke(Nothing, Nothing)
        Return output.ToString().Split(ControlChars.Lf, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Theory>
    <InlineData("VbArrayList", "1|-2|3")>
    <InlineData("VbQueue", "1|-2|3")>
    <InlineData("VbStack", "3|-2|1")>
    <InlineData("VbObjArray", "123|3.14|SAMPLEPRESS")>
    <InlineData("VbInterface", "246|6.28")>
    <InlineData("VbCollection", "翔泳太郎：11-1111-1111|翔泳次郎：22-2222-2222|翔泳花子：33-3333-3333|3件のオブジェクトがあります。")>
    Public Sub ProgramPrintsItsLines(ByVal program As String, ByVal expected As String)
        ' The input is 1, -2 and 3, then a blank line, then 4; no expected output contains 4.
        Assert.Equal(expected.Split("|"c), Run(program, "1" & vbLf & "-2" & vbLf & "3" & vbLf & vbLf & "4" & vbLf))
    End Sub

    <Fact>
    Public Sub DenwaListGetsDeletesAndClearsByIndex()
        Dim list As New VbCollection.DenwaList
        list.AddDenwa(New VbCollection.DenwaCho("a", "1"))
        list.AddDenwa(New VbCollection.DenwaCho("b", "2"))
        list.AddDenwa(New VbCollection.DenwaCho("c", "3"))
        Assert.Equal("2", list.GetDenwa(1).number)
        ' Three entries occupy indexes 0 to 2, so index 3 is out of range.
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() list.GetDenwa(3))

        ' Deleting index 0 shifts the later entries down, so "c" moves from index 2 to index 1.
        list.DelDenwa(0)
        Assert.Equal(2, list.DenwaCount)
        Assert.Equal("c", list.GetDenwa(1).name)

        list.ClearDenwa()
        Assert.Equal(0, list.DenwaCount)
    End Sub

End Class
