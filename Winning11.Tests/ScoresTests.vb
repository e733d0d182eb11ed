''' <summary>
''' The Scores tab, driven through frmWinning11 as a user drives it. Claes (player 1) has scores
''' on match days 1 and 3.
''' </summary>
<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class ScoresTests
    Inherits SchermTests

    ''' <summary>
    ''' Every test opens the form on the Scores tab.
    ''' </summary>
    Public Sub New()
        MyBase.New("tabScores")
    End Sub

    ''' <summary>
    ''' Vul runs after the seed and before the form opens, so the form's lists already contain these
    ''' two scores; the points are stored as text.
    ''' </summary>
    Protected Overrides Sub Vul()
        Voer("INSERT INTO Scores(SpelerId,SpeeldagId,PuntenGoal,PuntenAanbieder,Punten45Min,PuntenCleanSheet,Strafpunten) VALUES (1,1,'0','0','2','3','0'),(1,3,'5','2','2','0','-1')")
    End Sub

    ''' <summary>
    ''' The player list depends on the chosen team and the match-day list on the chosen player, so
    ''' the order matters.
    ''' </summary>
    Private Sub KiesScore(ByVal sSpeeldag As String)
        oScherm.Kies(f.cboAlleploegen, "Blauw-Zwart")
        oScherm.Kies(f.cboAllespelers, "Claes")
        oScherm.Kies(f.cboScoresSpeeldagen, sSpeeldag)
    End Sub

    ''' <summary>
    ''' The fields are in the column order PuntenGoal, PuntenAanbieder, Punten45Min,
    ''' PuntenCleanSheet, Strafpunten.
    ''' </summary>
    Private Function Punten() As String()
        Return {f.txtPuntenGoal.Text, f.txtPuntenAanbieder.Text, f.txtPunten45min.Text, f.txtPuntenCleansheet.Text, f.txtStrafpuntenTegen.Text}
    End Function

    ''' <summary>
    ''' Takes five values, in the same order as Punten.
    ''' </summary>
    Private Sub VulPuntenIn(ByVal ParamArray aPunten() As String)
        Dim aVelden() As TextBox = {f.txtPuntenGoal, f.txtPuntenAanbieder, f.txtPunten45min, f.txtPuntenCleansheet, f.txtStrafpuntenTegen}
        For i As Integer = 0 To aVelden.Length - 1
            aVelden(i).Text = aPunten(i)
        Next
    End Sub

    ''' <summary>
    ''' A new score for Smets of Paars-Wit on match day 7; the day is chosen in
    ''' cboScoresSpeeldagen2, the list used for a new score.
    ''' </summary>
    Private Sub VoegToe(ByVal ParamArray aPunten() As String)
        oScherm.Nieuw()
        oScherm.Kies(f.cboScoresSpeeldagen2, "7")
        oScherm.Kies(f.cboAlleploegen, "Paars-Wit")
        oScherm.Kies(f.cboAllespelers, "Smets")
        VulPuntenIn(aPunten)
    End Sub

    <Test>
    Public Sub KiesPloegSpelerEnSpeeldag_ToontBudgetSpelerEnPunten()
        oScherm.Kies(f.cboAlleploegen, "Blauw-Zwart")
        ' Only Blauw-Zwart's players are listed, sorted; the budget shown for that team is
        ' expected to be 44.
        Assert.That(oScherm.Teksten(f.cboAllespelers), Iz.EqualTo({"Aerts", "Claes", "Goossens", "Hermans", "Lambert", "Maes", "Martens", "Mertens"}))
        Assert.That(f.txtBudget.Text, Iz.EqualTo("44"))

        oScherm.Kies(f.cboAllespelers, "Claes")
        ' The value is shown followed by " Miljoen".
        Assert.That({f.txtScoresSpelerId.Text, f.txtScoreWaarde.Text, f.txtScorePositie.Text}, Iz.EqualTo({"1", "5 Miljoen", "Doelman"}))
        ' Only the match days that have a score for Claes are offered.
        Assert.That(oScherm.Teksten(f.cboScoresSpeeldagen), Iz.EqualTo({"1", "3"}))

        oScherm.Kies(f.cboScoresSpeeldagen, "3")
        ' The date of match day 3 is shown as dd/mm/yyyy.
        Assert.That(f.txtSpeeldatum.Text, Iz.EqualTo("08/08/2026"))
        Assert.That(Punten(), Iz.EqualTo({"5", "2", "2", "0", "-1"}))
    End Sub

    <Test>
    Public Sub Nieuw_SlaatDeScoreOpVoorDieSpelerEnSpeeldag_EnHerhaaltDePloeglijstNiet()
        VoegToe("1", "0", "2", "0", "0")
        ' Choosing match day 7 already shows its date.
        Assert.That(f.txtSpeeldatum.Text, Iz.EqualTo("05/09/2026"))

        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de score toevoegen?", "Score is toegevoegd"}))

        ' Smets is SpelerId 13; the five points 1, 0, 2, 0, 0 joined together read "10200".
        Assert.That(Lees("SELECT PuntenGoal || PuntenAanbieder || Punten45Min || PuntenCleanSheet || Strafpunten FROM Scores WHERE SpelerId=13 AND SpeeldagId=7"), Iz.EqualTo("10200"))
        ' Annuleren reloads the lists, and the team list must not end up with its entries twice.
        f.btnAnnuleren4.PerformClick()
        Assert.That(oScherm.Teksten(f.cboAlleploegen), Iz.EqualTo({"Blauw-Zwart", "Paars-Wit"}))
    End Sub

    <Test>
    Public Sub Bewerken_WijzigtDeScore()
        KiesScore("1")
        oScherm.Bewerken()
        VulPuntenIn("3", "1", "2", "3", "-2")

        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de wijzigingen opslaan?", "Score is gewijzigd"}))

        ' Only the day 1 row changed, to 3, 1, 2, 3 and -2; the day 3 row is untouched.
        Assert.That(Lees("SELECT group_concat(SpeeldagId || ':' || PuntenGoal || PuntenAanbieder || Punten45Min || PuntenCleanSheet || Strafpunten) FROM Scores"), Iz.EqualTo("1:3123-2,3:5220-1"))
    End Sub

    <Test>
    Public Sub Verwijderen_VerwijdertDeScore()
        KiesScore("3")

        Assert.That(oScherm.Verwijderen(), Iz.EqualTo({"Wilt u de score verwijderen? (De ploegen van deze deelnemer zullen ook verwijderd worden.)", "Score is verwijderd"}))

        ' Only the day 1 score remains.
        Assert.That(Lees("SELECT group_concat(SpeeldagId) FROM Scores"), Iz.EqualTo("1"))
    End Sub

    <Test>
    Public Sub Opslaan_WeigertEenLeegVeldEnPuntenDieGeenGetalZijn()
        VoegToe("1", "0", "", "0", "0")
        ' The empty Punten45Min field is reported as missing.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Niet alle velden zijn ingevuld."}))

        VulPuntenIn("1", "twee", "2", "0", "nul")
        ' Both non-numeric fields are listed by name, in field order.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & vbCrLf & "Punten aanbieder waarde" & vbCrLf & "Strafpunten tegen waarde"}))

        Assert.That(Lees("SELECT count(*) FROM Scores"), Iz.EqualTo("2"))
    End Sub

    <Test>
    Public Sub BewerkenEnVerwijderen_ZonderGekozenScore_GevenEenBericht()
        oScherm.Kies(f.cboAlleploegen, "Blauw-Zwart")
        ' A player is chosen but no match day, so no score is selected.
        oScherm.Kies(f.cboAllespelers, "Claes")

        Assert.That(oScherm.Bewerken(), Iz.EqualTo({"Kies eerst een speler om zijn score te bewerken."}))
        Assert.That(oScherm.Verwijderen(), Iz.EqualTo({"U heeft geen score geselecteerd"}))
        ' Neither refused action changed the two scores.
        Assert.That(Lees("SELECT count(*) FROM Scores"), Iz.EqualTo("2"))
    End Sub
End Class
