Imports System.Data.OleDb
Public Class clsAgendaDA
    ''' <summary>
    ''' haalt alle activiteiten uit de opgegeven dag
    ''' </summary>
    ''' <param name="sDagId">DagId = geeft tblAgenda.DagId terug</param>
    Public Shared Function GetAgendaDag(ByVal sDatum As String, ByVal sDagId As String) As List(Of Data.clsAgenda)
        Dim sql As String
        sql = "SELECT * FROM tblSportcategorie INNER JOIN (tblLeraar INNER JOIN (tblActiviteit INNER JOIN (prmUur INNER JOIN (prmDag INNER JOIN tblAgenda ON prmDag.DagId = tblAgenda.DagId) ON prmUur.UurId = tblAgenda.UurId) ON tblActiviteit.ActiviteitId = tblAgenda.ActiviteitId) ON tblLeraar.LeraarId = tblAgenda.LeraarId) ON tblSportcategorie.SportcategorieId = tblActiviteit.SportcategorieId WHERE (((tblActiviteit.Begindatum)<=?) AND ((tblActiviteit.Einddatum)>=?) AND ((tblAgenda.DagId) = ?))"
        ' OleDb binds parameters by position and ignores their names, so these three must be
        ' passed in the same order as the three ? in the WHERE clause. The same sDatum fills both
        ' date slots, which keeps only activities with Begindatum on or before sDatum and
        ' Einddatum on or after it.
        Dim prmActiv_StartD As New OleDbParameter("tblActiviteit.Begindatum", sDatum)
        Dim prmActiv_EindD As New OleDbParameter("tblActiviteit.Einddatum", sDatum)
        Dim prmAgendaDag As New OleDbParameter("tblAgenda.DagId", sDagId)
        'StartDatum<=sDatum And EindDatum>=sDatum

        Dim dt As DataTable
        dt = clsDatabase.GetDT(sql, prmActiv_StartD, prmActiv_EindD, prmAgendaDag)

        '------lijst van dataclass opbouwen-----
        Dim aAgenda As New List(Of Data.clsAgenda)

        Dim oAgenda As Data.clsAgenda

        ' An empty result gives an empty list, not Nothing, so callers can loop over it without a
        ' check.
        For Each dr As DataRow In dt.Rows
            oAgenda = New Data.clsAgenda
            ' Columns that occur in more than one joined table are read with their table prefix.
            ' Convert.ToString turns a DBNull field into an empty string before Trim.
            oAgenda.Dag = Convert.ToString(dr("tblAgenda.DagId")).Trim()
            oAgenda.Uur = Convert.ToString(dr("tblAgenda.UurId")).Trim()
            oAgenda.ActiviteitId = Convert.ToString(dr("tblAgenda.ActiviteitId")).Trim()
            ' Hour, activity and teacher stay as trimmed id text. The joined names from prmUur,
            ' tblActiviteit, tblLeraar and tblSportcategorie are fetched but not copied.
            oAgenda.Id = Convert.ToString(dr("AgendaId")).Trim()
            oAgenda.LeraarId = Convert.ToString(dr("tblAgenda.LeraarId")).Trim()
            aAgenda.Add(oAgenda)
        Next

        Return aAgenda

    End Function
    ''' <summary>
    ''' Haalt alle agenda Id's met activiteitnummer gelijk aan sId
    ''' </summary>
    Public Shared Function GetAgendaId(ByVal sId As String) As List(Of Data.clsAgenda)
        Dim sql As String
        ' Unlike GetAgendaDag, this query has no day or date filter, so every agenda slot of the
        ' activity is returned.
        sql = "SELECT * FROM tblAgenda WHERE ActiviteitId=?"
        Dim prmActiviteit As New OleDbParameter("ActiviteitId", sId)

        Dim dt As DataTable
        dt = clsDatabase.GetDT(sql, prmActiviteit)

        '------lijst van dataclass opbouwen-----
        Dim aAgenda As New List(Of Data.clsAgenda)

        Dim oAgenda As Data.clsAgenda

        For Each dr As DataRow In dt.Rows
            oAgenda = New Data.clsAgenda
            ' Only Id is filled; the other clsAgenda fields are left at their defaults.
            oAgenda.Id = Convert.ToString(dr("AgendaId")).Trim()
            aAgenda.Add(oAgenda)
        Next

        Return aAgenda

    End Function


End Class
