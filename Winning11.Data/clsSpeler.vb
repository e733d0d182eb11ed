''' <summary>
''' A player of a first-division team. The combos show it by its name, and the code looks the
''' player up again by that text.
''' </summary>
Public Class clsSpeler
    Public Property SpelerId As String
    Public Property SpelerNaam As String
    Public Property SpelerWaarde As String
    Public Property PositieId As String
    Public Property EKploegId As String

    Public Overrides Function ToString() As String
        Return SpelerNaam
    End Function
End Class
