''' <summary>
''' A team formation ("Klassiek", "Verdedigend", "Aanvallend"). The combos show it by its name.
''' </summary>
Public Class clsPloegopstelling
    Public Property OpstellingId As String
    Public Property OpstellingNaam As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal sOpstellingId As String, ByVal sOpstellingNaam As String)
        OpstellingId = sOpstellingId
        OpstellingNaam = sOpstellingNaam
    End Sub

    Public Overrides Function ToString() As String
        Return OpstellingNaam
    End Function
End Class
