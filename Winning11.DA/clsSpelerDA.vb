Imports System.Data.OleDb
Imports Winning11.Data

''' <summary>
''' Reads, inserts, changes and deletes the players of the EK teams.
''' </summary>
Public Class clsSpelerDA
    ''' <summary>
    ''' Shared mapper for the queries below: the columns Naam and Waarde fill SpelerNaam and
    ''' SpelerWaarde, and every value is kept as trimmed text, a null becoming an empty string.
    ''' </summary>
    Private Shared Function GetSpelers(ByVal oTabel As DataTable) As List(Of clsSpeler)
        GetSpelers = New List(Of clsSpeler)

        For Each oRow As DataRow In oTabel.Rows
            Dim oSpeler As New clsSpeler
            oSpeler.SpelerId = Convert.ToString(oRow("SpelerId")).Trim()
            oSpeler.SpelerNaam = Convert.ToString(oRow("Naam")).Trim()
            oSpeler.SpelerWaarde = Convert.ToString(oRow("Waarde")).Trim()
            oSpeler.PositieId = Convert.ToString(oRow("PositieId")).Trim()
            oSpeler.EKploegId = Convert.ToString(oRow("EKPloegId")).Trim()

            GetSpelers.Add(oSpeler)
        Next
    End Function

    Public Shared Function GetSpelersByEKId(ByVal sEKPloegId As String) As List(Of clsSpeler)
        ' Sorted by Naam so the team's players come out in name order; an unknown team id gives an
        ' empty list.
        Dim sSql As String = "SELECT * FROM Speler WHERE EKPloegId =? ORDER BY Naam"
        Dim oEKPloegId As New OleDbParameter("EKPloegId", sEKPloegId)

        Return GetSpelers(clsDatabase.GetDT(sSql, oEKPloegId))
    End Function

    ''' <summary>
    ''' Wrapped in a list like the other lookups, so the caller gets an empty list when no player
    ''' has this id.
    ''' </summary>
    Public Shared Function GetSpelerById(ByVal sSpelerId As String) As List(Of clsSpeler)
        Dim sSql As String = "SELECT * FROM Speler WHERE SpelerId =?"
        Dim oSpelerId As New OleDbParameter("SpelerId", sSpelerId)

        Return GetSpelers(clsDatabase.GetDT(sSql, oSpelerId))
    End Function

    Public Shared Function GetSpelersByPosId(ByVal sPositieId As String) As List(Of clsSpeler)
        Dim sSql As String = "SELECT * FROM Speler WHERE PositieId =? ORDER BY Naam"
        Dim oPositieId As New OleDbParameter("PositieId", sPositieId)

        Return GetSpelers(clsDatabase.GetDT(sSql, oPositieId))
    End Function

    ''' <summary>
    ''' Throws when no player has this name. With duplicate names, the first returned row's id is
    ''' used.
    ''' </summary>
    Public Shared Function GetSpelerIdByNaam(ByVal sNaam As String) As String
        Dim sSql As String = "SELECT SpelerId FROM Speler WHERE Naam =?"
        Dim oNaam As New OleDbParameter("Naam", sNaam)
        ' The query has no ORDER BY, so with duplicate names which row comes first is up to the
        ' database.
        Dim oRow As DataRow = clsDatabase.GetDT(sSql, oNaam).Rows(0)

        Return Convert.ToString(oRow("SpelerId")).Trim()
    End Function

    ''' <summary>
    ''' The summed value of the team's players, each value read as a number in the current culture.
    ''' </summary>
    Public Shared Function GetSpelersWaardes(ByVal sEKPloegId As String) As String
        Dim sSql As String = "SELECT Waarde FROM Speler WHERE EKPloegId =?"
        Dim oEKPloegId As New OleDbParameter("EKPloegId", sEKPloegId)
        Dim dTotaal As Double = 0

        For Each oRow As DataRow In clsDatabase.GetDT(sSql, oEKPloegId).Rows
            ' CDbl throws on a null or non-numeric Waarde, so one bad row stops the whole sum; for
            ' example, values 1.5 and 2.25 give 3.75.
            dTotaal += CDbl(oRow("Waarde"))
        Next
        ' ToString also uses the current culture, so 3.75 comes back as "3,75" under a
        ' comma-decimal culture, and a team with no players gives "0".
        Return dTotaal.ToString()
    End Function

    ''' <summary>
    ''' SpelerId is not among the inserted columns, so the new player's id is left to the database.
    ''' </summary>
    Public Shared Sub VoegSpelerToe(ByVal oSpeler As clsSpeler)
        ' Placeholders are bound by position, so the parameters keep the column order.
        Dim sSql As String = "INSERT INTO Speler(Naam,Waarde,PositieId,EKPloegId) Values (?,?,?,?)"
        Dim oNaam As New OleDbParameter("Naam", oSpeler.SpelerNaam)
        Dim oWaarde As New OleDbParameter("Waarde", oSpeler.SpelerWaarde)
        Dim oPositieId As New OleDbParameter("PositieId", oSpeler.PositieId)
        Dim oEKPloegId As New OleDbParameter("EKPloegId", oSpeler.EKploegId)

        clsDatabase.GetDT(sSql, oNaam, oWaarde, oPositieId, oEKPloegId)
    End Sub

    Public Shared Sub WijzigSpeler(ByVal oSpeler As clsSpeler)
        ' The key SpelerId is bound last because its placeholder comes after the four SET
        ' placeholders, and the GetDT call keeps that order; all four columns are written back, so
        ' the object must hold the full player and not only the changed field.
        Dim sSql As String = "UPDATE Speler SET Naam=?,Waarde=?,PositieId=?,EKPloegId=? WHERE SpelerId=?"
        Dim oNaam As New OleDbParameter("Naam", oSpeler.SpelerNaam)
        Dim oWaarde As New OleDbParameter("Waarde", oSpeler.SpelerWaarde)
        Dim oPositieId As New OleDbParameter("PositieId", oSpeler.PositieId)
        Dim oEKPloegId As New OleDbParameter("EKPloegId", oSpeler.EKploegId)
        Dim oSpelerId As New OleDbParameter("SpelerId", oSpeler.SpelerId)

        clsDatabase.GetDT(sSql, oNaam, oWaarde, oPositieId, oEKPloegId, oSpelerId)
    End Sub

    ''' <summary>
    ''' Throws when the player is still in an MCT team: the database refuses the delete.
    ''' </summary>
    Public Shared Sub VerwijderSpeler(ByVal sSpelerId As String)
        Dim sSql As String = "DELETE FROM Speler WHERE SpelerId=?"
        ' Only the Speler row is targeted; rows in Scores for this SpelerId are not touched by
        ' this statement.
        Dim oSpelerId As New OleDbParameter("SpelerId", sSpelerId)

        clsDatabase.GetDT(sSql, oSpelerId)
    End Sub
End Class
