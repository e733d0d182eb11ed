''' <summary>
''' A municipality with its postcode. The combos show it by its name.
''' </summary>
Public Class clsGemeente
    Public Property GmnteId As String
    Public Property GmnteNaam As String
    Public Property GmntePostcode As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal sNaam As String, ByVal sPostcode As String)
        GmnteNaam = sNaam
        GmntePostcode = sPostcode
    End Sub

    Public Overrides Function ToString() As String
        Return GmnteNaam
    End Function
End Class
