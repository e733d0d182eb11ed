''' <summary>
''' A player's points on one match day. The combos show it by its match day id.
''' </summary>
Public Class clsScores
    Public Property SpelerId As String
    Public Property SpeeldagId As String
    Public Property PuntenGoal As String
    Public Property PuntenAanbieder As String
    Public Property Punten45Min As String
    Public Property PuntenCleanSheet As String
    Public Property Strafpunten As String

    Public Overrides Function ToString() As String
        Return SpeeldagId
    End Function
End Class
