''' <summary>
''' Reads every AlgemeneInfo row ordered by StartDatum and returns each as a clsAlgemeneInfo holding
''' StartDatum, EindDatum and StartTransferDatum as trimmed text. A null column becomes an empty
''' string, and an empty table gives an empty list. The values pass through Object variables before
''' they are assigned.
''' </summary>
Public Class clsAlgemeneInfoDA

    ''' <summary>
    ''' Geef een lijst terug van de algemene info
    ''' </summary>
    Public Shared Function GetAlgemeneInfo() As List(Of Data.clsAlgemeneInfo)
        Dim sql As String
        sql = "SELECT * FROM AlgemeneInfo ORDER BY StartDatum"
        Dim dt As DataTable
        dt = clsDatabase.GetDT(sql)
        Dim aAlgemeneInfo As New List(Of Data.clsAlgemeneInfo)
        Dim oAlgemeneInfo As Data.clsAlgemeneInfo

        Dim sStartD, sEindD, sTransD As Object

        For Each dr As DataRow In dt.Rows
            sStartD = Convert.ToString(dr("StartDatum")).Trim()
            sEindD = Convert.ToString(dr("EindDatum")).Trim()
            sTransD = Convert.ToString(dr("StartTransferDatum")).Trim()

            oAlgemeneInfo = New Data.clsAlgemeneInfo
            oAlgemeneInfo.StartDatum = sStartD
            oAlgemeneInfo.EindDatum = sEindD
            oAlgemeneInfo.StartTransferDatum = sTransD
            aAlgemeneInfo.Add(oAlgemeneInfo)
        Next

        Return aAlgemeneInfo
    End Function


End Class
