''' <summary>
''' The data access that no screen calls, and the provider's behaviours the given SQL rests on,
''' each through the DA call that needs it.
''' </summary>
<TestFixture>
Public Class DATests
    ''' <summary>
    ''' Runs before every test, so each test starts from the same seeded rows and the ids it inserts
    ''' below start from known values.
    ''' </summary>
    <SetUp>
    Public Sub MaakDatabase()
        TestDatabase.NieuwGevuld()
    End Sub

    <Test>
    Public Sub GetAgendaDag_GeeftDeActiviteitenVanDieDag_MetDeGedeeldeKolommenAlsTabelPuntKolom()
        Voer("INSERT INTO tblSportcategorie DEFAULT VALUES")
        Voer("INSERT INTO tblLeraar DEFAULT VALUES")
        Voer("INSERT INTO tblLeraar DEFAULT VALUES")
        Voer("INSERT INTO prmUur DEFAULT VALUES")
        Voer("INSERT INTO prmDag DEFAULT VALUES")
        Voer("INSERT INTO prmDag DEFAULT VALUES")
        ' Activity 1 runs from 2026-09-01 to 2027-06-30 and so covers the date asked below;
        ' activity 2 ended on 2026-06-30, before that date.
        Voer("INSERT INTO tblActiviteit(SportcategorieId,Begindatum,Einddatum) VALUES (1,'2026-09-01','2027-06-30'),(1,'2025-09-01','2026-06-30')")
        ' Agenda 1: the running activity on day 2, with two members; 2: the same on day 1; 3: an
        ' activity that has ended; 4: the running activity on day 2, with no members yet.
        Voer("INSERT INTO tblAgenda(DagId,UurId,ActiviteitId,LeraarId) VALUES (2,1,1,2),(1,1,1,1),(2,1,2,1),(2,1,1,1)")
        ' Agenda 1 gets two member rows and agenda 4 none, so the query must neither repeat agenda
        ' 1 nor drop agenda 4.
        Voer("INSERT INTO tblAgendaLid(AgendaId) VALUES (1),(1),(2),(3)")

        ' For 2026-12-16 and day 2 only agendas 1 and 4 qualify: agenda 2 is on day 1 and agenda
        ' 3's activity has ended.
        Dim aAgenda As List(Of clsAgenda) = clsAgendaDA.GetAgendaDag("2026-12-16", "2")

        ' EquivalentTo ignores order, but it still fails if agenda 1 comes back once per member
        ' row.
        Assert.That(aAgenda.Select(Function(o) o.Id), Iz.EquivalentTo({"1", "4"}))
        Dim oEerste As clsAgenda = aAgenda.Single(Function(o) o.Id = "1")
        Assert.That(oEerste.Dag, Iz.EqualTo("2"))
        Assert.That(oEerste.Uur, Iz.EqualTo("1"))
        Assert.That(oEerste.ActiviteitId, Iz.EqualTo("1"))
        ' LeraarId 2 rather than 1 shows that each value is read from agenda 1's own row.
        Assert.That(oEerste.LeraarId, Iz.EqualTo("2"))
        ' GetAgendaId takes an activity id: agendas 1, 2 and 4 use activity 1, and EqualTo also
        ' requires them in ascending order.
        Assert.That(clsAgendaDA.GetAgendaId("1").Select(Function(o) o.Id), Iz.EqualTo({"1", "2", "4"}))
    End Sub

    <Test>
    Public Sub GetDeelnemerId_GeeftNothingVoorEenOnbekendeNaam()
        ' "Janssen" is a prefix of the seeded "Janssens", so the Nothing below shows the name must
        ' match exactly and that no match gives Nothing, not an empty object.
        Assert.That(clsDeelnemerDA.GetDeelnemerId("Janssens", "An").DlnmrId, Iz.EqualTo("2"))
        Assert.That(clsDeelnemerDA.GetDeelnemerId("Janssen", "An"), Iz.Null)
    End Sub

    <Test>
    Public Sub GetAlgemeneInfo_GeeftDeRijenOpStartDatum()
        ' The later start date is inserted first, so the order checked below must come from the
        ' query.
        Voer("INSERT INTO AlgemeneInfo(StartDatum,EindDatum,StartTransferDatum) VALUES ('2027-07-24','2028-05-20','2027-12-01'),('2026-07-25','2027-05-22','2026-12-01')")

        Dim aInfo As List(Of clsAlgemeneInfo) = clsAlgemeneInfoDA.GetAlgemeneInfo()

        Assert.That(aInfo.Select(Function(o) o.StartDatum), Iz.EqualTo({"2026-07-25", "2027-07-24"}))
        ' aInfo(0) is the 2026 row, so its other dates must come from that same row.
        Assert.That(aInfo(0).EindDatum, Iz.EqualTo("2027-05-22"))
        Assert.That(aInfo(0).StartTransferDatum, Iz.EqualTo("2026-12-01"))
    End Sub

    <Test>
    Public Sub VerwijderMCTPloeg_VerwijdertDePloegenVanDeDeelnemerMetHunSpelers()
        ' Participant 1 gets a second team, 'Tweede', next to the seeded one; 'Van An' belongs to
        ' participant 2 and gets id 3.
        Voer("INSERT INTO MCTPloeg(Naam,PloegOpstellingId,DeelnemerId,VanafSpeeldagId,AantalTransfers) VALUES ('Tweede',1,1,1,3),('Van An',1,2,1,3)")
        ' A player of team 3, which must survive the delete.
        Voer("INSERT INTO MCTPloegSpeler(MCTPloegId,SpelerId,VanafSpeeldagId,TotSpeeldagId) VALUES (3,1,1,34)")

        ' The argument is a participant id: both of participant 1's teams go, along with their
        ' players.
        clsMCTPloegDA.VerwijderMCTPloeg("1")

        Assert.That(Lees("SELECT group_concat(Naam) FROM MCTPloeg"), Iz.EqualTo("Van An"))
        Assert.That(Lees("SELECT group_concat(MCTPloegId) FROM MCTPloegSpeler"), Iz.EqualTo("3"))
    End Sub

    <Test>
    Public Sub VerwijderSpeler_WeigertEenSpelerDieInEenMCTPloegStaat()
        Dim sIngezet As String = clsSpelerDA.GetSpelerIdByNaam("Claes")
        Dim sVrij As String = clsSpelerDA.GetSpelerIdByNaam("Wouters")

        ' Claes is in a seeded MCT team, so the delete is expected to throw rather than return
        ' quietly.
        Assert.That(Sub() clsSpelerDA.VerwijderSpeler(sIngezet), Throws.Exception)
        clsSpelerDA.VerwijderSpeler(sVrij)

        ' Exactly one of the two players remains.
        Assert.That(Lees("SELECT count(*) FROM Speler WHERE SpelerId IN (?,?)", sIngezet, sVrij), Iz.EqualTo("1"))
        ' The remaining one is Claes, so the refused delete removed nothing.
        Assert.That(Lees("SELECT count(*) FROM Speler WHERE SpelerId=?", sIngezet), Iz.EqualTo("1"))
    End Sub
End Class
