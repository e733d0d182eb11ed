Imports System.Data.OleDb
Public Class clsDeelnemerDA
    ''' <summary>
    ''' Reads the "ConnectionString" setting. Only the three write methods use it, each opening its
    ''' own connection; the read methods go through clsDatabase.GetDT instead.
    ''' </summary>
    Private Shared Function GetConnectionString() As String
        Return My.Settings("ConnectionString")
    End Function

    ''' <summary>
    ''' Returns all participants sorted by Naam, each with every column copied as trimmed text. A
    ''' null column becomes an empty string, and an empty table gives an empty list.
    ''' </summary>
    Public Shared Function GetDeelnemers() As List(Of Data.clsDeelnemer)
        Dim sql As String
        sql = "SELECT * FROM Deelnemer ORDER BY Naam"
        Dim dt As DataTable
        dt = clsDatabase.GetDT(sql)

        '------lijst van dataclass opbouwen-----
        Dim aDeelnemers As New List(Of Data.clsDeelnemer)

        Dim sNaam, sVnaam, sAdres, sEmail, sTel, sGebDat, sGeslacht, sGemeente, sId, sPswrd As Object
        Dim oDeelnemer As Data.clsDeelnemer

        For Each dr As DataRow In dt.Rows
            sNaam = Convert.ToString(dr("Naam")).Trim()
            sId = Convert.ToString(dr("DeelnemerId")).Trim()
            sVnaam = Convert.ToString(dr("Voornaam")).Trim()
            sTel = Convert.ToString(dr("Tel")).Trim()
            sGebDat = Convert.ToString(dr("Geboortedatum")).Trim()
            sGeslacht = Convert.ToString(dr("Geslacht")).Trim()
            sEmail = Convert.ToString(dr("Email")).Trim()
            sAdres = Convert.ToString(dr("Adres")).Trim()
            sGemeente = Convert.ToString(dr("GemeenteId")).Trim()
            sPswrd = Convert.ToString(dr("Passwoord")).Trim()

            ' The constructor receives its values in its own order (name, first name, birth date,
            ' address, phone, email, gender, password, gemeente), not the order they were read.
            ' Because all are Object, swapping two arguments would compile and silently mix
            ' fields.
            oDeelnemer = New Data.clsDeelnemer(sNaam, sVnaam, sGebDat, sAdres, sTel, sEmail, sGeslacht, sPswrd, sGemeente)
            ' The id is not a constructor argument, so it is set after construction.
            oDeelnemer.DlnmrId = sId
            aDeelnemers.Add(oDeelnemer)
        Next

        Return aDeelnemers

    End Function

    ''' <summary>
    ''' Looks up one participant by DeelnemerId and returns Nothing when no row matches. Only
    ''' DlnmrNaam and DlnmrVnaam are filled, so the result is not a complete participant.
    ''' </summary>
    Public Shared Function GetDeelnemerById(ByVal sDlnmrId As String) As Data.clsDeelnemer
        Dim sql As String
        sql = "SELECT * FROM Deelnemer WHERE DeelnemerId =?"

        Dim prmDlnmrId As New OleDbParameter("DeelnemerId", sDlnmrId)

        Dim dt As DataTable
        dt = clsDatabase.GetDT(sql, prmDlnmrId)
        ' Nobody has this id.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim dr As DataRow
        ' If several rows matched, only the first is used.
        dr = dt.Rows(0)

        Dim oDeelnemer As New Data.clsDeelnemer

        oDeelnemer.DlnmrNaam = Convert.ToString(dr("Naam")).Trim()
        oDeelnemer.DlnmrVnaam = Convert.ToString(dr("Voornaam")).Trim()

        Return oDeelnemer

    End Function

    ''' <summary>
    ''' Finds a participant by exact Naam and Voornaam and returns the names plus DlnmrId. If two
    ''' people share both names, only the first row returned is used.
    ''' </summary>
    Public Shared Function GetDeelnemerId(ByVal sNaam As String, ByVal sVNaam As String) As Data.clsDeelnemer
        Dim sql As String
        sql = "SELECT * FROM Deelnemer WHERE Naam =? AND Voornaam =?"

        Dim prmNaam As New OleDbParameter("Naam", sNaam)
        Dim prmVNaam As New OleDbParameter("Voornaam", sVNaam)

        Dim dt As DataTable
        dt = clsDatabase.GetDT(sql, prmNaam, prmVNaam)
        ' Nobody has this name.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim dr As DataRow
        dr = dt.Rows(0)

        Dim oDeelnemer As New Data.clsDeelnemer

        oDeelnemer.DlnmrNaam = Convert.ToString(dr("Naam")).Trim()
        oDeelnemer.DlnmrVnaam = Convert.ToString(dr("Voornaam")).Trim()
        oDeelnemer.DlnmrId = Convert.ToString(dr("DeelnemerId")).Trim()

        Return oDeelnemer

    End Function

    ''' <summary>
    ''' Inserts a participant from the nine fields of oDeelnemer. DeelnemerId is not in the column
    ''' list, so the new row's id comes from the database, not from oDeelnemer.DlnmrId.
    ''' </summary>
    Public Shared Sub VoegDeelnemerToe(ByVal oDeelnemer As Data.clsDeelnemer)
        Dim conn As OleDbConnection = Nothing
        Try
            Dim sConnectionString As String = GetConnectionString()
            conn = New OleDbConnection(sConnectionString)
            conn.Open()
            Dim cmnd As OleDbCommand = conn.CreateCommand
            cmnd.CommandText = "INSERT INTO Deelnemer(Voornaam,Naam,Adres,GemeenteId,Tel,Geboortedatum,Geslacht,Email,Passwoord) Values (?,?,?,?,?,?,?,?,?)"
            cmnd.CommandType = CommandType.Text

            Dim prmvnaam As New OleDbParameter("Voornaam", oDeelnemer.DlnmrVnaam)
            Dim prmnaam As New OleDbParameter("Naam", oDeelnemer.DlnmrNaam)
            Dim prmadres As New OleDbParameter("Adres", oDeelnemer.DlnmrAdres)
            Dim prmgemeenteid As New OleDbParameter("GemeenteId", oDeelnemer.DlnmrGemeenteId)
            Dim prmtel As New OleDbParameter("Tel", oDeelnemer.DlnmrTelNr)
            Dim prmgebdatum As New OleDbParameter("Geboortedatum", oDeelnemer.DlnmrGebDatum)
            Dim prmgeslacht As New OleDbParameter("Geslacht", oDeelnemer.DlnmrGeslacht)
            Dim prmemail As New OleDbParameter("Email", oDeelnemer.DlnmrEmail)
            Dim prmpwd As New OleDbParameter("Passwoord", oDeelnemer.DlnmrPasswoord)

            ' Parameters bind by position, so this Add order must match the column list above:
            ' Voornaam, Naam, Adres, GemeenteId, Tel, Geboortedatum, Geslacht, Email, Passwoord.
            cmnd.Parameters.Add(prmvnaam)
            cmnd.Parameters.Add(prmnaam)
            cmnd.Parameters.Add(prmadres)
            cmnd.Parameters.Add(prmgemeenteid)
            cmnd.Parameters.Add(prmtel)
            cmnd.Parameters.Add(prmgebdatum)
            cmnd.Parameters.Add(prmgeslacht)
            cmnd.Parameters.Add(prmemail)
            cmnd.Parameters.Add(prmpwd)

            cmnd.ExecuteNonQuery()
        Finally
            ' The Finally closes the connection even when the insert throws, and the exception
            ' still propagates. The Nothing check covers a failure in GetConnectionString or the
            ' constructor, before conn was assigned.
            If Not (conn Is Nothing) Then
                conn.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Deletes by DeelnemerId. When no row matches, ExecuteNonQuery affects zero rows, that count
    ''' is ignored, and no error is raised.
    ''' </summary>
    Public Shared Sub VerwijderDeelnemer(ByVal sId As String)
        Dim conn As OleDbConnection = Nothing
        Try
            Dim sConnectionString As String = GetConnectionString()
            conn = New OleDbConnection(sConnectionString)
            conn.Open()
            Dim cmnd As OleDbCommand
            cmnd = conn.CreateCommand
            cmnd.CommandText = "DELETE FROM Deelnemer WHERE DeelnemerId=?"
            cmnd.CommandType = CommandType.Text
            Dim prmid As New OleDbParameter("DeelnemerId", sId)
            cmnd.Parameters.Add(prmid)

            cmnd.ExecuteNonQuery()
        Finally
            If Not (conn Is Nothing) Then
                conn.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites all nine columns of the row whose DeelnemerId equals oDeelnemer.DlnmrId. The
    ''' object must therefore carry every field, not just the changed one; an object from
    ''' GetDeelnemerById holds only the names.
    ''' </summary>
    Public Shared Sub WijzigDeelnemer(ByVal oDeelnemer As Data.clsDeelnemer)
        Dim conn As OleDbConnection = Nothing
        Try
            Dim sConnectionString As String = GetConnectionString()
            conn = New OleDbConnection(sConnectionString)
            conn.Open()
            Dim cmnd As OleDbCommand
            cmnd = conn.CreateCommand
            cmnd.CommandText = "UPDATE Deelnemer SET Voornaam=?,Naam=?,Adres=?,GemeenteId=?,Tel=?,Geboortedatum=?,Geslacht=?,Email=?,Passwoord=? WHERE DeelnemerId=?"
            cmnd.CommandType = CommandType.Text

            Dim prmvnaam As New OleDbParameter("Voornaam", oDeelnemer.DlnmrVnaam)
            Dim prmnaam As New OleDbParameter("Naam", oDeelnemer.DlnmrNaam)
            Dim prmadres As New OleDbParameter("Adres", oDeelnemer.DlnmrAdres)
            Dim prmgemeenteid As New OleDbParameter("GemeenteId", oDeelnemer.DlnmrGemeenteId)
            Dim prmtel As New OleDbParameter("Tel", oDeelnemer.DlnmrTelNr)
            Dim prmgebdatum As New OleDbParameter("Geboortedatum", oDeelnemer.DlnmrGebDatum)
            Dim prmgeslacht As New OleDbParameter("Geslacht", oDeelnemer.DlnmrGeslacht)
            Dim prmemail As New OleDbParameter("Email", oDeelnemer.DlnmrEmail)
            Dim prmpwd As New OleDbParameter("Passwoord", oDeelnemer.DlnmrPasswoord)
            Dim prmid As New OleDbParameter("DeelnemerId", oDeelnemer.DlnmrId)

            cmnd.Parameters.Add(prmvnaam)
            cmnd.Parameters.Add(prmnaam)
            cmnd.Parameters.Add(prmadres)
            cmnd.Parameters.Add(prmgemeenteid)
            cmnd.Parameters.Add(prmtel)
            cmnd.Parameters.Add(prmgebdatum)
            cmnd.Parameters.Add(prmgeslacht)
            cmnd.Parameters.Add(prmemail)
            cmnd.Parameters.Add(prmpwd)
            ' The id goes last because its ? sits in the WHERE clause, after the nine SET
            ' placeholders. With positional binding, moving it earlier would shift every value one
            ' column over.
            cmnd.Parameters.Add(prmid)

            cmnd.ExecuteNonQuery()
        Finally
            If Not (conn Is Nothing) Then
                conn.Close()
            End If
        End Try
    End Sub

End Class
