' Keeps DenwaCho entries in a private ArrayList in insertion order and hands out that list's
' enumerator, so For Each walks them in the same order.
Imports System.Collections

Public Class DenwaList
    Implements IEnumerable

    Private col As New ArrayList

    Public Sub AddDenwa(ByVal den As DenwaCho)
        col.Add(den)
    End Sub

    Public Function GetDenwa(ByVal index As Integer) As DenwaCho
        ' An index outside 0 to DenwaCount-1 throws ArgumentOutOfRangeException.
        Return CType(col(index), DenwaCho)
    End Function

    Public Sub DelDenwa(ByVal index As Integer)
        ' Later entries shift down one index, so saved indexes go stale.
        col.RemoveAt(index)
    End Sub

    ReadOnly Property DenwaCount() As Integer
        Get
            Return col.Count
        End Get
    End Property

    Public Sub ClearDenwa()
        col.Clear()
    End Sub

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return col.GetEnumerator
    End Function
End Class
