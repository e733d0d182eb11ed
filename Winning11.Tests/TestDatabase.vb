Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' A fresh database made from db/Winning11.sql, in a folder of this test run that becomes the
''' current folder: the DA's connection string (Data Source=Winning11.db) points there.
''' </summary>
Friend Module TestDatabase
    Public Sub Nieuw()
        Dim sMap As String = Path.Combine(Path.GetTempPath(), "Winning11Tests-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(sMap)
        Directory.SetCurrentDirectory(sMap)
        File.Delete("Winning11.db")
        Voer(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Winning11.sql")))
    End Sub

    ''' <summary>
    ''' Participants, EK teams, fourteen players over the five positions and one MCT team
    ''' (De Winnaars, Klassiek) with eleven of them.
    ''' </summary>
    Public Sub NieuwGevuld()
        Nieuw()
        Voer("INSERT INTO Deelnemer(Voornaam,Naam,Adres,GemeenteId,Tel,Geboortedatum,Geslacht,Email,Passwoord) VALUES " &
             "('Jan','Peeters','Kerkstraat 1',2,'050/12.34.56','25/06/1985','M','jan@voorbeeld.be','geheim')," &
             "('An','Janssens','Dorp 5',3,'09/123.45.67','01/02/1990','V','an@voorbeeld.be','ww')")
        Voer("INSERT INTO EKPloeg(Naam) VALUES ('Blauw-Zwart'),('Paars-Wit')")
        Voer("INSERT INTO Speler(Naam,Waarde,PositieId,EKPloegId) VALUES " &
             "('Claes','5',1,1),('Wouters','4',1,2),('Maes','3',2,1),('Jacobs','3',2,2),('Mertens','4',3,1),('Willems','4',3,2)," &
             "('Goossens','6',4,1),('Dubois','5',4,2),('Lambert','5',4,1),('Dupont','7',4,2),('Martens','6',4,1)," &
             "('Hermans','8',5,1),('Smets','9',5,2),('Aerts','7',5,1)")
        Voer("INSERT INTO MCTPloeg(Naam,PloegOpstellingId,DeelnemerId,VanafSpeeldagId,AantalTransfers) VALUES ('De Winnaars',1,1,1,3)")
        Voer("INSERT INTO MCTPloegSpeler(MCTPloegId,SpelerId,VanafSpeeldagId,TotSpeeldagId) " &
             "SELECT 1,SpelerId,1,34 FROM Speler WHERE Naam IN ('Claes','Maes','Jacobs','Mertens','Willems','Goossens','Dubois','Lambert','Dupont','Hermans','Smets')")
    End Sub

    Public Sub Voer(ByVal sSql As String, ByVal ParamArray aWaarden() As Object)
        Using conn As New SqliteConnection("Data Source=Winning11.db")
            conn.Open()
            Commando(conn, sSql, aWaarden).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The first column of the first row as text, "" when there is none.
    ''' </summary>
    Public Function Lees(ByVal sSql As String, ByVal ParamArray aWaarden() As Object) As String
        Using conn As New SqliteConnection("Data Source=Winning11.db")
            conn.Open()
            Return Convert.ToString(Commando(conn, sSql, aWaarden).ExecuteScalar())
        End Using
    End Function

    Private Function Commando(ByVal conn As SqliteConnection, ByVal sSql As String, ByVal aWaarden() As Object) As SqliteCommand
        Dim cmnd As New SqliteCommand(sSql, conn)
        For Each oWaarde As Object In aWaarden
            Dim prm As New SqliteParameter()
            prm.Value = oWaarde
            cmnd.Parameters.Add(prm)
        Next
        Return cmnd
    End Function
End Module
