Imports System.Data.OleDb
Imports Winning11.Data

''' <summary>
''' Reads, inserts, changes and deletes the players' points per match day (Scores).
''' </summary>
Public Class clsScoresDA
    ''' <summary>
    ''' The match days that hold scores, each as a clsScores with only its SpeeldagId.
    ''' </summary>
    Public Shared Function GetSpeeldag() As List(Of clsScores)
        ' DISTINCT gives one row per match day that has at least one score, so a match day with no
        ' scores is absent from the result.
        Dim sSql As String = "SELECT DISTINCT SpeeldagId FROM Scores ORDER BY SpeeldagId"

        ' Assigning to the function name makes this list the return value, so with no rows an
        ' empty list is returned rather than Nothing.
        GetSpeeldag = New List(Of clsScores)
        For Each oRow As DataRow In clsDatabase.GetDT(sSql).Rows
            Dim oScore As New clsScores
            ' Only SpeeldagId is filled and the other properties stay Nothing; Convert.ToString
            ' turns a DBNull into an empty string before Trim.
            oScore.SpeeldagId = Convert.ToString(oRow("SpeeldagId")).Trim()
            GetSpeeldag.Add(oScore)
        Next
    End Function

    Public Shared Function GetScoresBySPLRId(ByVal sSpelerId As String, ByVal sSpeeldagId As String) As List(Of clsScores)
        ' The OleDb placeholders are bound by position, so oSpelerId must come before oSpeeldagId
        ' in the GetDT call.
        Dim sSql As String = "SELECT * FROM Scores WHERE SpelerId =? AND SpeeldagId =?"
        Dim oSpelerId As New OleDbParameter("SpelerId", sSpelerId)
        Dim oSpeeldagId As New OleDbParameter("SpeeldagId", sSpeeldagId)

        GetScoresBySPLRId = New List(Of clsScores)
        ' Every row for this player and match day becomes one entry; no match gives an empty list,
        ' and if the pair occurs twice both rows are returned.
        For Each oRow As DataRow In clsDatabase.GetDT(sSql, oSpelerId, oSpeeldagId).Rows
            Dim oScore As New clsScores
            oScore.SpelerId = Convert.ToString(oRow("SpelerId")).Trim()
            oScore.SpeeldagId = Convert.ToString(oRow("SpeeldagId")).Trim()
            ' All points are kept as trimmed text whatever the column type, and a null column
            ' becomes an empty string.
            oScore.PuntenGoal = Convert.ToString(oRow("PuntenGoal")).Trim()
            oScore.PuntenAanbieder = Convert.ToString(oRow("PuntenAanbieder")).Trim()
            oScore.Punten45Min = Convert.ToString(oRow("Punten45Min")).Trim()
            oScore.PuntenCleanSheet = Convert.ToString(oRow("PuntenCleanSheet")).Trim()
            oScore.Strafpunten = Convert.ToString(oRow("Strafpunten")).Trim()
            GetScoresBySPLRId.Add(oScore)
        Next
    End Function

    Public Shared Sub VoegScoreToe(ByVal oScore As clsScores)
        ' Placeholders are bound by position, so the parameters keep the column order.
        Dim sSql As String = "INSERT INTO Scores(SpelerId,SpeeldagId,PuntenGoal,PuntenAanbieder,Punten45Min,PuntenCleanSheet,Strafpunten) Values (?,?,?,?,?,?,?)"
        Dim oSpelerId As New OleDbParameter("SpelerId", oScore.SpelerId)
        Dim oSpeeldagId As New OleDbParameter("SpeeldagId", oScore.SpeeldagId)
        Dim oPuntenGoal As New OleDbParameter("PuntenGoal", oScore.PuntenGoal)
        Dim oPuntenAanbieder As New OleDbParameter("PuntenAanbieder", oScore.PuntenAanbieder)
        Dim oPunten45Min As New OleDbParameter("Punten45Min", oScore.Punten45Min)
        Dim oPuntenCleanSheet As New OleDbParameter("PuntenCleanSheet", oScore.PuntenCleanSheet)
        Dim oStrafpunten As New OleDbParameter("Strafpunten", oScore.Strafpunten)

        ' The returned table is ignored here.
        clsDatabase.GetDT(sSql, oSpelerId, oSpeeldagId, oPuntenGoal, oPuntenAanbieder, oPunten45Min, oPuntenCleanSheet, oStrafpunten)
    End Sub

    Public Shared Sub WijzigScore(ByVal oScore As clsScores)
        ' The SET values come first and the key columns last, and the GetDT call below passes the
        ' parameters in that same order; passing the ids first would write them into PuntenGoal
        ' and PuntenAanbieder and match the WHERE against the last two point values.
        Dim sSql As String = "UPDATE Scores SET PuntenGoal=?,PuntenAanbieder=?,Punten45Min=?,PuntenCleanSheet=?,Strafpunten=? WHERE SpelerId=? AND SpeeldagId=?"
        Dim oPuntenGoal As New OleDbParameter("PuntenGoal", oScore.PuntenGoal)
        Dim oPuntenAanbieder As New OleDbParameter("PuntenAanbieder", oScore.PuntenAanbieder)
        Dim oPunten45Min As New OleDbParameter("Punten45Min", oScore.Punten45Min)
        Dim oPuntenCleanSheet As New OleDbParameter("PuntenCleanSheet", oScore.PuntenCleanSheet)
        Dim oStrafpunten As New OleDbParameter("Strafpunten", oScore.Strafpunten)
        Dim oSpelerId As New OleDbParameter("SpelerId", oScore.SpelerId)
        Dim oSpeeldagId As New OleDbParameter("SpeeldagId", oScore.SpeeldagId)

        clsDatabase.GetDT(sSql, oPuntenGoal, oPuntenAanbieder, oPunten45Min, oPuntenCleanSheet, oStrafpunten, oSpelerId, oSpeeldagId)
    End Sub

    Public Shared Sub VerwijderScore(ByVal sSpelerId As String, ByVal sSpeeldagId As String)
        ' Removes every row with this player and match day pair, so all duplicates for that pair
        ' go at once.
        Dim sSql As String = "DELETE FROM Scores WHERE SpelerId=? AND SpeeldagId=?"
        Dim oSpelerId As New OleDbParameter("SpelerId", sSpelerId)
        Dim oSpeeldagId As New OleDbParameter("SpeeldagId", sSpeeldagId)

        clsDatabase.GetDT(sSql, oSpelerId, oSpeeldagId)
    End Sub
End Class
