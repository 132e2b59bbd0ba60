''' <summary>
''' Reads integer lines from the console into an ArrayList until a blank line, then prints them back
''' in entry order and waits for Enter.
''' </summary>
Module Module1

    Sub Main()
        Dim sInput As String
        Dim iInput As Integer
        Dim oElement As Object
        Dim iElement As Integer

        Dim nums As ArrayList = New ArrayList

        Do
            sInput = Console.ReadLine()
            ' In VB a Nothing string equals "", so end of input also stops the loop.
            If sInput = "" Then Exit Do
            ' Non-numeric text throws FormatException here, ending the program before anything
            ' prints.
            iInput = Int32.Parse(sInput)
            nums.Add(iInput)
        Loop

        For Each oElement In nums
            iElement = oElement
            Console.WriteLine(iElement)
        Next

        Console.ReadLine()
    End Sub

End Module
