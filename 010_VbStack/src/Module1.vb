''' <summary>
''' Reads integers from console lines until an empty line, then pops them off a stack to print them
''' in reverse order.
''' </summary>
Module Module1

    Sub Main()

        Dim stack As New System.Collections.Stack()
        Dim Value As Integer
        Dim InputStr As String

        'stackni purlan toltese
        Do
            InputStr = System.Console.ReadLine
            If (InputStr = "") Then
                Exit Do
            End If
            ' Non-numeric input throws a FormatException here.
            Value = Int32.Parse(InputStr)
            stack.Push(Value)
        Loop

        'stack kiiratasa

        Do While stack.Count > 0
            ' Input 1, 2, 3 prints 3, 2, 1.
            Value = CInt(stack.Pop())
            System.Console.WriteLine(Value)
        Loop
        System.Console.ReadLine()
    End Sub

End Module
