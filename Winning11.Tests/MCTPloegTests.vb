''' <summary>
''' The MCTPloeg tab, driven through frmWinning11 as a user drives it.
''' </summary>
<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class MCTPloegTests
    Inherits SchermTests

    ''' <summary>
    ''' Every test opens the form on the MCTPloeg tab.
    ''' </summary>
    Public Sub New()
        MyBase.New("tabMCTPloeg")
    End Sub

    ''' <summary>
    ''' Nieuw, then an Aanvallend team of Janssens from match day 5, with the players given for
    ''' GK, LB, RB, CB, CB2, LM, RM, MC3, ST2, ST and ST3.
    ''' </summary>
    Private Sub StelOp(ByVal ParamArray aSpelers() As String)
        oScherm.Nieuw()
        f.txtMCTPloeg.Text = "Aanval"
        ' Choosing Janssens fills in the participant's first name, which a test checks as An.
        oScherm.Kies(f.cboMCTNaam, "Janssens")
        ' Aanvallend is the formation whose eleven positions are the lists in aLijsten.
        oScherm.Kies(f.cboMCTOpstelling, "Aanvallend")
        oScherm.Kies(f.cboMCTVnfSpeeldag, "5")
        ' The list order matches the order of aSpelers, so StelOp needs exactly eleven names.
        Dim aLijsten() As ComboBox = {f.cboGK, f.cboLB, f.cboRB, f.cboCB, f.cboCB2, f.cboLM, f.cboRM, f.cboMC3, f.cboST2, f.cboST, f.cboST3}
        For i As Integer = 0 To aLijsten.Length - 1
            ' An empty name leaves that position unchosen, for the test of a missing position.
            If aSpelers(i) <> "" Then oScherm.Kies(aLijsten(i), aSpelers(i))
        Next
    End Sub

    <Test>
    Public Sub KiesPloeg_ToontDeelnemerOpstellingEnDeElfSpelers()
        oScherm.Kies(f.cboMCTPloeg, "De Winnaars")

        ' The seeded team De Winnaars belongs to Peeters, plays Klassiek from match day 1, has 3
        ' transfers and id 1.
        Assert.That({f.txtMCTNaam.Text, f.txtMCTVnaam.Text, f.txtMCTOpstelling.Text, f.txtMCTVnfSpeeldag.Text, f.txtMCTTransfer.Text, f.txtMCTId.Text},
                    Iz.EqualTo({"Peeters", "Jan", "Klassiek", "1", "3", "1"}))
        ' Klassiek shows the 4-4-2 boxes and hides the boxes of other formations.
        Assert.That({f.txtGK.Visible, f.txt442ST2.Visible, f.txtLM.Visible, f.txt433CM.Visible, f.txt451DM.Visible}, Iz.EqualTo({True, True, True, False, False}))
        Assert.That(f.lstOpstelling.Items.Count, Iz.EqualTo(11))
        Dim oClaes As ListViewItem = f.lstOpstelling.Items.Cast(Of ListViewItem)().Single(Function(o) o.Text = "Claes")
        ' Each of the eleven list rows shows the player's position and value; Claes is the
        ' goalkeeper with value 5.
        Assert.That({oClaes.SubItems(1).Text, oClaes.SubItems(2).Text}, Iz.EqualTo({"Doelman", "5"}))
    End Sub

    <Test>
    Public Sub Nieuw_SlaatDePloegEnHaarElfSpelersOp()
        StelOp("Wouters", "Maes", "Jacobs", "Mertens", "Willems", "Goossens", "Dubois", "Dupont", "Hermans", "Smets", "Aerts")
        Assert.That(f.txtMCTVnaam.Text, Iz.EqualTo("An"))

        ' The team is saved first and its players after it, and each step reports on its own.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de MCTPloeg aanmaken?", "Ploeg is toegevoegd", "Spelers zijn toegevoegd"}))

        ' Formation 3 is Aanvallend and participant 2 is Janssens; the new team starts with 3
        ' transfers.
        Assert.That(Lees("SELECT PloegOpstellingId || '|' || DeelnemerId || '|' || VanafSpeeldagId || '|' || AantalTransfers FROM MCTPloeg WHERE Naam='Aanval'"), Iz.EqualTo("3|2|5|3"))
        ' The new team is id 2; every one of its eleven players runs from match day 5 to match day
        ' 34.
        Assert.That(Lees("SELECT count(*) || '|' || min(VanafSpeeldagId) || '|' || max(TotSpeeldagId) FROM MCTPloegSpeler WHERE MCTPloegId=2"), Iz.EqualTo("11|5|34"))
        Assert.That(Lees("SELECT group_concat(Naam) FROM (SELECT s.Naam FROM MCTPloegSpeler m JOIN Speler s ON s.SpelerId=m.SpelerId WHERE m.MCTPloegId=2 ORDER BY s.Naam)"),
                    Iz.EqualTo("Aerts,Dubois,Dupont,Goossens,Hermans,Jacobs,Maes,Mertens,Smets,Willems,Wouters"))
    End Sub

    <Test>
    Public Sub Nieuw_VoegtGeenSpelersToeAlsDePloegNietWerdOpgeslagen()
        ' The trigger aborts every insert into MCTPloeg, so saving the team fails.
        Voer("CREATE TRIGGER Vol BEFORE INSERT ON MCTPloeg BEGIN SELECT RAISE(ABORT, 'database vol'); END")
        StelOp("Wouters", "Maes", "Jacobs", "Mertens", "Willems", "Goossens", "Dubois", "Dupont", "Hermans", "Smets", "Aerts")

        ' After the failed team save, no message about players follows.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de MCTPloeg aanmaken?", "Ploeg werd niet toegevoegd, contacteer de databasebeheerder"}))

        ' Only the seeded team and its 11 players remain, so no player rows were added without a
        ' team.
        Assert.That(Lees("SELECT (SELECT count(*) FROM MCTPloeg) || '|' || (SELECT count(*) FROM MCTPloegSpeler)"), Iz.EqualTo("1|11"))
    End Sub

    <Test>
    Public Sub Opslaan_WeigertEenLegePositieEnTweeKeerDezelfdeSpeler()
        ' ST3 is left empty.
        StelOp("Wouters", "Maes", "Jacobs", "Mertens", "Willems", "Goossens", "Dubois", "Dupont", "Hermans", "Smets", "")
        ' The message names the chosen formation's fields.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & vbCrLf & "Aanvallende opstelling velden"}))

        oScherm.Kies(f.cboST3, "Aerts")
        ' Maes is now in RB as well as LB.
        oScherm.Kies(f.cboRB, "Maes")
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & vbCrLf & "2 dezelde spelers zijn niet toegelaten"}))

        ' Neither refused save added a team or players.
        Assert.That(Lees("SELECT (SELECT count(*) FROM MCTPloeg) || '|' || (SELECT count(*) FROM MCTPloegSpeler)"), Iz.EqualTo("1|11"))
    End Sub
End Class
