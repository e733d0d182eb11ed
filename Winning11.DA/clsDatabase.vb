' Data access for one OLE DB database. clsDatabase opens a new connection on each call, binds the
' ? parameters, fills a DataTable and closes the connection again. Each DA class builds a SQL
' string, wraps its values in new OleDbParameter objects and passes them to GetDT. Reads turn
' every column into a trimmed string and build domain objects from the rows, while inserts,
' updates and deletes ignore the empty table that comes back. Lookups that expect a single row
' index Rows(0), so they throw when nothing matches.
Imports System.Data.OleDb
Imports Winning11.Data

''' <summary>
''' Runs one SQL statement against the database that My.Settings' ConnectionString names.
''' </summary>
Public Class clsDatabase
    ''' <summary>
    ''' Read again on every GetDT call, so a changed setting applies to the next statement without
    ''' any other step.
    ''' </summary>
    Private Shared Function GetConnectionString() As String
        Return My.Settings("ConnectionString")
    End Function

    ''' <summary>
    ''' Runs any statement, a SELECT as well as an INSERT, UPDATE or DELETE, with its ?
    ''' parameters bound in the order given, and returns the rows it gives back (none for the
    ''' others).
    ''' </summary>
    Public Shared Function GetDT(ByVal sSql As String, ByVal ParamArray aParameters() As OleDbParameter) As DataTable
        ' Declared outside the Try so the Finally block can see it. If the constructor or the
        ' connection string fails, conn stays Nothing and the Finally block skips Close, while the
        ' exception still reaches the caller because there is no Catch.
        Dim conn As OleDbConnection = Nothing
        Dim dt As New DataTable
        Try
            Dim sConnectionString As String = GetConnectionString()
            conn = New OleDbConnection(sConnectionString)
            conn.Open()
            Dim cmnd As OleDbCommand = conn.CreateCommand
            cmnd.CommandText = sSql
            cmnd.CommandType = CommandType.Text
            ' OLE DB binds ? placeholders by position, not by parameter name, so the order of
            ' aParameters must match the order of the ? marks in sSql. With no parameters the
            ' ParamArray is an empty array and this loop does nothing.
            For Each prm As OleDbParameter In aParameters
                cmnd.Parameters.Add(prm)
            Next

            ' Fill runs the command through the adapter. A statement that returns no result set,
            ' such as INSERT, UPDATE or DELETE, leaves dt with no rows and no columns.
            Dim da As New OleDbDataAdapter(cmnd)
            da.Fill(dt)
        Finally
            ' Runs on success and on failure, so the connection opened above is closed even when
            ' Open, the command or Fill throws.
            If Not (conn Is Nothing) Then
                conn.Close()
            End If
        End Try
        ' The DataTable holds no link to the closed connection, so callers can still read its rows
        ' after the connection is gone.
        Return dt
    End Function
End Class

''' <summary>
''' Reads, inserts and renames tournament teams (EKPloeg). Every text value read is trimmed.
''' </summary>
Public Class clsEKploegDA
    ''' <summary>
    ''' Returns every team sorted by Naam. Each object is built from the name, and its id is set
    ''' afterwards, so an empty table gives an empty list.
    ''' </summary>
    Public Shared Function GetEKploeg() As List(Of clsEKploeg)
        Dim oEKploeg As clsEKploeg
        Dim oRow As DataRow
        Dim oTabel As DataTable

        Dim sSql As String = "SELECT * FROM EKPloeg ORDER BY Naam"
        oTabel = clsDatabase.GetDT(sSql)

        ' Assigning to the function name sets the return value. The list is filled in the loop
        ' below and returned when the function ends.
        GetEKploeg = New List(Of clsEKploeg)

        For Each oRow In oTabel.Rows
            ' Convert.ToString turns a database NULL (DBNull) into an empty string, so a NULL
            ' column gives "" here instead of an exception.
            Dim sEKPloegId As String = Convert.ToString(oRow("EKPloegId")).Trim()
            Dim sNaam As String = Convert.ToString(oRow("Naam")).Trim()

            oEKploeg = New clsEKploeg(sNaam)
            oEKploeg.EKPloegId = sEKPloegId

            GetEKploeg.Add(oEKploeg)
        Next
    End Function

    Public Shared Sub VoegEKPloegToe(ByVal oEKPloeg As clsEKploeg)
        ' Only Naam is written, so any EKPloegId already set on oEKPloeg is not stored and the
        ' row's id comes from the database.
        Dim sSql As String = "INSERT INTO EKPloeg(Naam) Values (?)"
        Dim oNaam As New OleDbParameter("Naam", oEKPloeg.Ploegnaam)

        ' GetDT is used here only to run the insert.
        clsDatabase.GetDT(sSql, oNaam)
    End Sub

    ''' <summary>
    ''' Renames the row whose id matches oEKPloeg.EKPloegId. If no row matches, nothing changes and
    ''' no error is raised, because GetDT does not report how many rows were affected.
    ''' </summary>
    Public Shared Sub WijzigEKPloeg(ByVal oEKPloeg As clsEKploeg)
        ' Placeholders are bound by position: the new Naam first, then the id of the row.
        Dim sSql As String = "UPDATE EKPloeg SET Naam=? WHERE EKPloegId=?"
        Dim oNaam As New OleDbParameter("Naam", oEKPloeg.Ploegnaam)
        Dim oEKPloegId As New OleDbParameter("EKPloegId", oEKPloeg.EKPloegId)

        clsDatabase.GetDT(sSql, oNaam, oEKPloegId)
    End Sub
End Class

Public Class clsGemeenteDA
    ''' <summary>
    ''' Fills only the name and postcode, not GmnteId. It throws when no row has the given id.
    ''' </summary>
    Public Shared Function GetGemeente(ByVal sGemeenteId As String) As clsGemeente
        Dim sSql As String = "SELECT * FROM Gemeente WHERE GemeenteId =?"
        Dim oGemeenteId As New OleDbParameter("GemeenteId", sGemeenteId)

        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oGemeenteId)
        Dim oRijGemeente As DataRow = oTabel.Rows(0)

        GetGemeente = New clsGemeente
        GetGemeente.GmnteNaam = Convert.ToString(oRijGemeente("GemeenteNaam")).Trim()
        GetGemeente.GmntePostcode = Convert.ToString(oRijGemeente("Postcode")).Trim()
    End Function

    ''' <summary>
    ''' Unlike GetGemeente, this one also sets GmnteId. An unknown name throws at Rows(0), and with
    ''' duplicate names the first returned row is used.
    ''' </summary>
    Public Shared Function GetGemeenteByNaam(ByVal sGemeenteNaam As String) As clsGemeente
        Dim sSql As String = "SELECT * FROM Gemeente WHERE GemeenteNaam =?"
        Dim oGemeenteNaam As New OleDbParameter("GemeenteNaam", sGemeenteNaam)

        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oGemeenteNaam)
        Dim oRijGemeente As DataRow = oTabel.Rows(0)

        GetGemeenteByNaam = New clsGemeente
        GetGemeenteByNaam.GmnteNaam = Convert.ToString(oRijGemeente("GemeenteNaam")).Trim()
        GetGemeenteByNaam.GmntePostcode = Convert.ToString(oRijGemeente("Postcode")).Trim()
        GetGemeenteByNaam.GmnteId = Convert.ToString(oRijGemeente("GemeenteId")).Trim()
    End Function

    Public Shared Function GetAllGemeenten() As List(Of clsGemeente)
        Dim oGemeente As clsGemeente
        Dim oRow As DataRow
        Dim oTabel As DataTable

        ' There is no ORDER BY, so the list follows whatever order the database returns.
        Dim sSql As String = "SELECT * FROM Gemeente"
        oTabel = clsDatabase.GetDT(sSql)

        GetAllGemeenten = New List(Of clsGemeente)

        For Each oRow In oTabel.Rows
            Dim sGemeenteId As String = Convert.ToString(oRow("GemeenteId")).Trim()
            Dim sGemeenteNaam As String = Convert.ToString(oRow("GemeenteNaam")).Trim()
            Dim sPostcode As String = Convert.ToString(oRow("Postcode")).Trim()

            oGemeente = New clsGemeente(sGemeenteNaam, sPostcode)
            oGemeente.GmnteId = sGemeenteId

            GetAllGemeenten.Add(oGemeente)
        Next
    End Function
End Class

Public Class clsMCTPloegDA
    ''' <summary>
    ''' Returns every team of one participant, which may be none. All columns, AantalTransfers
    ''' included, are passed as trimmed strings.
    ''' </summary>
    Public Shared Function GetMCTPloeg(ByVal sDlnmrId As String) As List(Of clsMCTPloeg)

        Dim sSql As String = "SELECT * FROM MCTPloeg WHERE DeelnemerId =?"
        Dim oDeelnemerId As New OleDbParameter("DeelnemerId", sDlnmrId)
        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oDeelnemerId)

        GetMCTPloeg = New List(Of clsMCTPloeg)

        For Each oRowMCTPloeg As DataRow In oTabel.Rows
            Dim sId As String = Convert.ToString(oRowMCTPloeg("MCTPloegId")).Trim()
            Dim sNaam As String = Convert.ToString(oRowMCTPloeg("Naam")).Trim()
            Dim sPloegOpstellingId As String = Convert.ToString(oRowMCTPloeg("PloegOpstellingId")).Trim()
            Dim sDeelnemerId As String = Convert.ToString(oRowMCTPloeg("DeelnemerId")).Trim()
            Dim sVanafSpeeldagId As String = Convert.ToString(oRowMCTPloeg("VanafSpeeldagId")).Trim()
            Dim sAantalTransfers As String = Convert.ToString(oRowMCTPloeg("AantalTransfers")).Trim()
            ' The constructor takes Naam, PloegOpstellingId, DeelnemerId, VanafSpeeldagId and
            ' AantalTransfers in that order. MCTPlgId is not a constructor argument and is set on
            ' the next step.
            Dim oMCTPloeg As New clsMCTPloeg(sNaam, sPloegOpstellingId, sDeelnemerId, sVanafSpeeldagId, sAantalTransfers)

            oMCTPloeg.MCTPlgId = sId

            GetMCTPloeg.Add(oMCTPloeg)
        Next
    End Function

    ''' <summary>
    ''' Builds the same objects as GetMCTPloeg, but for every participant, sorted by team name.
    ''' </summary>
    Public Shared Function GetMCTPloegen() As List(Of clsMCTPloeg)
        Dim sSql As String = "SELECT * FROM MCTPLoeg ORDER BY Naam"
        Dim oTabel As DataTable = clsDatabase.GetDT(sSql)

        GetMCTPloegen = New List(Of clsMCTPloeg)
        For Each oRow As DataRow In oTabel.Rows
            Dim sMCTPloegId As String = Convert.ToString(oRow("MCTPloegId")).Trim()
            Dim sMCTPLoegNaam As String = Convert.ToString(oRow("Naam")).Trim()
            Dim sMCTPloegOpstellingId As String = Convert.ToString(oRow("PloegOpstellingId")).Trim()
            Dim sMCTPLoegDelnmrId As String = Convert.ToString(oRow("DeelnemerId")).Trim()
            Dim sMCTPloegVanafSpeeldag As String = Convert.ToString(oRow("VanafSpeeldagId")).Trim()
            Dim sMCTPloegAantalTransfers As String = Convert.ToString(oRow("AantalTransfers")).Trim()
            Dim oMCTPloeg As New clsMCTPloeg(sMCTPLoegNaam, sMCTPloegOpstellingId, sMCTPLoegDelnmrId, sMCTPloegVanafSpeeldag, sMCTPloegAantalTransfers)

            oMCTPloeg.MCTPlgId = sMCTPloegId

            GetMCTPloegen.Add(oMCTPloeg)
        Next
    End Function

    ''' <summary>
    ''' Removes every MCTPloeg row of the participant, not just one. Rows in MCTPloegSpeler that
    ''' refer to those teams are not touched here.
    ''' </summary>
    Public Shared Sub VerwijderMCTPloeg(ByVal sDeelnemerId As String)
        Dim sSql As String = "DELETE * FROM MCTPloeg WHERE DeelnemerId=?"
        Dim oDeelnemerId As New OleDbParameter("DeelnemerId", sDeelnemerId)

        clsDatabase.GetDT(sSql, oDeelnemerId)
    End Sub
    Public Shared Sub VoegMCTPloegToe(ByVal oMCTPloeg As clsMCTPloeg)
        ' The five parameters are passed to GetDT in the same order as this column list. Swapping
        ' two of them would store each value in the other's column without any error as long as
        ' the types fit.
        Dim sSql As String = "INSERT INTO MCTPloeg(Naam,PloegOpstellingId,DeelnemerId,VanafSpeeldagId,AantalTransfers) Values (?,?,?,?,?)"
        Dim oNaam As New OleDbParameter("Naam", oMCTPloeg.MCTPlgNaam)
        Dim oPloegOpstellingId As New OleDbParameter("PloegOpstellingId", oMCTPloeg.MCTPlgOpstellingId)
        Dim oDeelnemerId As New OleDbParameter("DeelnemerId", oMCTPloeg.MCTDlnmrId)
        Dim oVanafSpeeldag As New OleDbParameter("VanafSpeeldagId", oMCTPloeg.MCTPlgVanafSpeeldag)
        Dim oAantalTransfers As New OleDbParameter("AantalTransfers", oMCTPloeg.MCTPlgAantalTransfers)

        clsDatabase.GetDT(sSql, oNaam, oPloegOpstellingId, oDeelnemerId, oVanafSpeeldag, oAantalTransfers)
    End Sub

    ''' <summary>
    ''' Returns the highest MCTPloegId as trimmed text. On an empty table MAX still gives one row
    ''' holding NULL, so Rows(0) exists and the result is "" rather than an exception.
    ''' </summary>
    Public Shared Function GetLaatstePloegId() As String
        Dim sSql As String = "SELECT MAX(MCTPloegId) AS HoogsteId FROM MCTPloeg"
        Dim oTabel As DataTable = clsDatabase.GetDT(sSql)
        Dim oRow As DataRow = oTabel.Rows(0)

        GetLaatstePloegId = Convert.ToString(oRow("HoogsteId")).Trim()
    End Function

End Class

Public Class clsMCTPloegspelerDA
    ''' <summary>
    ''' Returns every player row of one team. Each object is built from the team id and the from and
    ''' to match days, and SpelerId is set after construction.
    ''' </summary>
    Public Shared Function GetSpelersByPloegId(ByVal sPloegId As String) As List(Of clsMCTPloegspeler)

        Dim sSql As String = "SELECT * FROM MCTPloegSpeler WHERE MCTPloegId =?"
        Dim oMCTPLoegId As New OleDbParameter("MCTPloegId", sPloegId)
        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oMCTPLoegId)

        GetSpelersByPloegId = New List(Of clsMCTPloegspeler)

        For Each oRowMCTPloegspeler As DataRow In oTabel.Rows
            Dim sPloegspelerPloegId As String = Convert.ToString(oRowMCTPloegspeler("MCTPloegId")).Trim()
            Dim sSpelerId As String = Convert.ToString(oRowMCTPloegspeler("SpelerId")).Trim()
            Dim sVanafspeeldag As String = Convert.ToString(oRowMCTPloegspeler("VanafSpeeldagId")).Trim()
            Dim sTotspeeldag As String = Convert.ToString(oRowMCTPloegspeler("TotSpeeldagId")).Trim()
            Dim oIngezetteSpeler As clsMCTPloegspeler = New clsMCTPloegspeler(sPloegspelerPloegId, sVanafspeeldag, sTotspeeldag)

            oIngezetteSpeler.SpelerId = sSpelerId
            GetSpelersByPloegId.Add(oIngezetteSpeler)
        Next
    End Function

    Public Shared Sub VoegMCTPloegspelerToe(ByVal oMCTPloegspeler As clsMCTPloegspeler)
        ' The bind order is MCTPloegId, SpelerId, VanafSpeeldagId, TotSpeeldagId, and the
        ' parameters below are passed in exactly that order.
        Dim sSql As String = "INSERT INTO MCTPloegSpeler(MCTPloegId,SpelerId,VanafSpeeldagId,TotSpeeldagId) Values (?,?,?,?)"
        Dim oMCTPloegId As New OleDbParameter("MCTPloegId", oMCTPloegspeler.MCTPloegId)
        Dim oMCTPSpelerId As New OleDbParameter("SpelerId", oMCTPloegspeler.SpelerId)
        Dim oMCTPVanafSpeeldag As New OleDbParameter("VanafSpeeldagId", oMCTPloegspeler.Vanafspeeldag)
        Dim oMCTPTotSpeeldag As New OleDbParameter("TotSpeeldagId", oMCTPloegspeler.Totspeeldag)

        clsDatabase.GetDT(sSql, oMCTPloegId, oMCTPSpelerId, oMCTPVanafSpeeldag, oMCTPTotSpeeldag)
    End Sub
End Class

Public Class clsPloegopstellingDA
    ''' <summary>
    ''' Returns the formation with the given id and fills both its id and name. It throws when no
    ''' row matches.
    ''' </summary>
    Public Shared Function GetPloegOpstelling(ByVal sPloegOpstellingId As String) As clsPloegopstelling
        Dim sSql As String = "SELECT * FROM PloegOpstelling WHERE PloegOpstellingId =?"
        Dim oPloegOpstellingId As New OleDbParameter("PloegOpstellingId", sPloegOpstellingId)

        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oPloegOpstellingId)
        Dim oRijPloegopstelling As DataRow = oTabel.Rows(0)

        GetPloegOpstelling = New clsPloegopstelling
        GetPloegOpstelling.OpstellingId = Convert.ToString(oRijPloegopstelling("PloegOpstellingId")).Trim()
        GetPloegOpstelling.OpstellingNaam = Convert.ToString(oRijPloegopstelling("Naam")).Trim()
    End Function

    Public Shared Function GetPloegOpstellingen() As List(Of clsPloegOpstelling)
        Dim oPloegOpstelling As clsPloegOpstelling
        Dim oRow As DataRow
        Dim oTabel As DataTable

        ' There is no ORDER BY, so the list keeps the database's order. Each object gets its id
        ' and name through the constructor, unlike the DA classes above that set the id
        ' afterwards.
        Dim sSql As String = "SELECT * FROM PloegOpstelling"
        oTabel = clsDatabase.GetDT(sSql)

        GetPloegOpstellingen = New List(Of clsPloegOpstelling)

        For Each oRow In oTabel.Rows
            Dim sPloegOpstellingId As String = Convert.ToString(oRow("PloegOpstellingId")).Trim()
            Dim sPloegOpstelling As String = Convert.ToString(oRow("Naam")).Trim()

            oPloegOpstelling = New clsPloegOpstelling(sPloegOpstellingId, sPloegOpstelling)

            GetPloegOpstellingen.Add(oPloegOpstelling)
        Next
    End Function

    ''' <summary>
    ''' The whole formation looked up by Naam. It throws when the name is unknown, and with
    ''' duplicate names it takes the first returned row.
    ''' </summary>
    Public Shared Function GetPloegOpstellingByNaam(ByVal sPloegOpstelling As String) As clsPloegOpstelling
        Dim sSql As String = "SELECT * FROM PloegOpstelling WHERE Naam =?"
        Dim oPloegOpstellingNaam As New OleDbParameter("Naam", sPloegOpstelling)

        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oPloegOpstellingNaam)
        Dim oRijPloegopstelling As DataRow = oTabel.Rows(0)

        ' Both fields come from the stored row after trimming, so the result carries the stored id
        ' and name even though the lookup used sPloegOpstelling.
        GetPloegOpstellingByNaam = New clsPloegopstelling
        GetPloegOpstellingByNaam.OpstellingId = Convert.ToString(oRijPloegopstelling("PloegOpstellingId")).Trim()
        GetPloegOpstellingByNaam.OpstellingNaam = Convert.ToString(oRijPloegopstelling("Naam")).Trim()
    End Function

End Class

Public Class clsPositieDA
    ''' <summary>
    ''' Only the Positie text is filled, so PositieId on the returned object is not set. An unknown
    ''' id throws at Rows(0).
    ''' </summary>
    Public Shared Function GetPositie(ByVal sPositieId As String) As clsPositie
        Dim sSql As String = "SELECT * FROM Positie WHERE PositieId =?"
        Dim oPositieId As New OleDbParameter("PositieId", sPositieId)

        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oPositieId)
        Dim oRijPositie As DataRow = oTabel.Rows(0)

        GetPositie = New clsPositie
        GetPositie.Positie = Convert.ToString(oRijPositie("Positie")).Trim()
    End Function

    Public Shared Function GetPosities() As List(Of clsPositie)
        Dim oPositie As clsPositie
        Dim oRow As DataRow
        Dim oTabel As DataTable

        ' Sorted by the position text. Each object is built from that text, and its id is assigned
        ' afterwards.
        Dim sSql As String = "SELECT * FROM Positie ORDER BY Positie"
        oTabel = clsDatabase.GetDT(sSql)

        GetPosities = New List(Of clsPositie)

        For Each oRow In oTabel.Rows
            Dim sPositieId As String = Convert.ToString(oRow("PositieId")).Trim()
            Dim sPositie As String = Convert.ToString(oRow("Positie")).Trim()

            oPositie = New clsPositie(sPositie)
            oPositie.PositieId = sPositieId

            GetPosities.Add(oPositie)
        Next
    End Function

    ''' <summary>
    ''' Selects just the id column for an exact match on the position text. An unknown name throws
    ''' at Rows(0), and with duplicate texts the first returned row's id is used.
    ''' </summary>
    Public Shared Function GetPositieIdByNaam(ByVal sPositie As String) As String
        Dim sSql As String = "SELECT PositieId FROM Positie WHERE Positie =?"
        Dim oPositie As New OleDbParameter("Positie", sPositie)
        Dim oTabel As DataTable = clsDatabase.GetDT(sSql, oPositie)
        Dim oRow As DataRow = oTabel.Rows(0)

        Return Convert.ToString(oRow("PositieId")).Trim()
    End Function
End Class
