''' <summary>
''' Holds one name and number string pair; the parameterless constructor leaves both Nothing.
''' </summary>
Public Class DenwaCho
    Public name As String
    Public number As String

    Public Sub New(ByVal name As String, ByVal number As String)
        Me.name = name
        Me.number = number
    End Sub

    Public Sub New()

    End Sub
End Class
