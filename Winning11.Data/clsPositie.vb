''' <summary>
''' A player's position. The combos show it by its name.
''' </summary>
Public Class clsPositie
    Public Property PositieId As String
    Public Property Positie As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal sPositie As String)
        Positie = sPositie
    End Sub

    Public Overrides Function ToString() As String
        Return Positie
    End Function
End Class
