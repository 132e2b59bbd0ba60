''' <summary>
''' Reads integers from the console until an empty line, then prints them back first-in first-out,
''' so input 3 then 1 prints 3 then 1.
''' </summary>
Module Module1

    Sub Main()

        Dim queue As New System.Collections.Queue()
        Dim wert As Integer
        Dim enqueueWert As Integer
        Dim strEnqueueWert As String

        Do

            strEnqueueWert = System.Console.ReadLine()
            If strEnqueueWert = "" Then Exit Do
            ' Non-numeric input throws here.
            enqueueWert = Integer.Parse(strEnqueueWert)
            queue.Enqueue(enqueueWert)

        Loop

        Do While (queue.Count > 0)
            wert = queue.Dequeue()
            System.Console.WriteLine(wert)

        Loop
        ' Waits for Enter before exiting.
        System.Console.ReadLine()

    End Sub

End Module
