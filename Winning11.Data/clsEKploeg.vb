''' <summary>
''' A first-division team. The combos show it by its Ploegnaam.
''' </summary>
Public Class clsEKploeg
    Public Property EKPloegId As String
    Public Property Ploegnaam As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal sPloegnaam As String)
        Ploegnaam = sPloegnaam
    End Sub

    Public Overrides Function ToString() As String
        Return Ploegnaam
    End Function
End Class
