''' <summary>
''' Boxes an Integer, a Double and a String into one Object array, converts each back to a typed
''' variable, prints them, then waits for Enter.
''' </summary>
Module Module1
    Sub Main()
        ' Upper bound 3 gives four slots; slot 3 stays Nothing.
        Dim ObjArray(3) As Object
        Dim a As Integer = 123
        Dim b As Double = 3.14
        Dim c As String = "SAMPLEPRESS"
        Dim x As Integer
        Dim y As Double
        Dim z As String

        ObjArray(0) = a
        ObjArray(1) = b
        ObjArray(2) = c

        ' Implicit conversion from Object compiles only with Option Strict Off.
        x = ObjArray(0)
        y = ObjArray(1)
        z = ObjArray(2)

        Console.WriteLine(x)
        Console.WriteLine(y)
        Console.WriteLine(z)
        Console.ReadLine()

    End Sub

End Module
