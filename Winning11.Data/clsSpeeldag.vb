''' <summary>
''' A match day with its date. The combos show it by its id, and the code reads that text back
''' as the id.
''' </summary>
Public Class clsSpeeldag
    Public Property SpeeldagId As String
    Public Property StartDatum As String

    Public Overrides Function ToString() As String
        Return SpeeldagId
    End Function
End Class
