' Fills a DenwaList with three entries, prints each name and number in insertion order, then
' prints the entry count, and waits for Enter before exiting.
Option Strict On
Imports System


Module Module1

    Sub Main()

        Dim denwas As New DenwaList

        denwas.AddDenwa(New DenwaCho("翔泳太郎", "11-1111-1111"))
        denwas.AddDenwa(New DenwaCho("翔泳次郎", "22-2222-2222"))
        denwas.AddDenwa(New DenwaCho("翔泳花子", "33-3333-3333"))

        '電話帳オブジェクトを取り出して、電話番号を表示する。
        Dim den As DenwaCho
        ' The enumerator yields Object, which For Each converts to DenwaCho.
        For Each den In denwas
            Console.WriteLine(den.name & "：" & den.number)
        Next den

        Console.WriteLine(denwas.DenwaCount & "件のオブジェクトがあります。")

        Console.ReadLine()
    End Sub

End Module
