''' <summary>
''' Main builds a SomeClass, calls its two interface methods, each of which doubles its argument,
''' prints the results (246 and 6.28), and waits for Enter.
''' </summary>
Module Module1

    Sub Main()
        Dim x As New SomeClass
        Dim i As Integer
        Dim d As Double

        i = x.MyFuncA(123)

        d = x.MyFuncB(3.14)

        System.Console.WriteLine(i.ToString)
        System.Console.WriteLine(d.ToString)
        ' Blocks until a line is entered, keeping the console window open to show output.
        System.Console.ReadLine()
    End Sub

End Module

Interface IMyInterface
    Function MyFuncA(ByVal a As Integer) As Integer
    Function MyFuncB(ByVal b As Double) As Double
End Interface

Class SomeClass
    Implements IMyInterface

    Function MyFuncA(ByVal a As Integer) As Integer Implements IMyInterface.MyFuncA
        Return a * 2
    End Function
    Function MyFuncB(ByVal b As Double) As Double Implements IMyInterface.MyFuncB
        Return b * 2
    End Function
End Class
