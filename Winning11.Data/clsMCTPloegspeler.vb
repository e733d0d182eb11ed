''' <summary>
''' A player in a fantasy team, from one match day up to another.
''' </summary>
Public Class clsMCTPloegspeler
    Public Property MCTPloegId As String
    Public Property SpelerId As String
    Public Property Vanafspeeldag As String
    Public Property Totspeeldag As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal sMCTPloegId As String, ByVal sVanafspeeldag As String, ByVal sTotspeeldag As String)
        MCTPloegId = sMCTPloegId
        Vanafspeeldag = sVanafspeeldag
        Totspeeldag = sTotspeeldag
    End Sub
End Class
