''' <summary>
''' The EKSpeler tab, driven through frmWinning11 as a user drives it.
''' </summary>
<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class EKSpelerTests
    Inherits SchermTests

    ''' <summary>
    ''' Every test opens the form on the EKSpeler tab.
    ''' </summary>
    Public Sub New()
        MyBase.New("tabEKSpeler")
    End Sub

    ''' <summary>
    ''' The player list holds only the chosen team's players, so the team must be chosen first.
    ''' </summary>
    Private Sub KiesSpeler(ByVal sPloeg As String, ByVal sSpeler As String)
        oScherm.Kies(f.cboPloegnaam, sPloeg)
        oScherm.Kies(f.cboEKspelers, sSpeler)
    End Sub

    ''' <summary>
    ''' Sets up a new Paars-Wit attacker named Vermeulen; only Waarde varies, so tests can leave it
    ''' empty or make it a non-number.
    ''' </summary>
    Private Sub VoegToe(ByVal sWaarde As String)
        oScherm.Nieuw()
        oScherm.Kies(f.cboPloegnaam2, "Paars-Wit")
        f.txtNaamspeler.Text = "Vermeulen"
        oScherm.Kies(f.cboPositie, "Aanvaller")
        f.txtWaarde.Text = sWaarde
    End Sub

    <Test>
    Public Sub KiesPloegEnSpeler_ToontDeSpelersEnDeGegevensVanDeSpeler()
        oScherm.Kies(f.cboPloegnaam, "Paars-Wit")
        Assert.That(f.txtPloegid.Text, Iz.EqualTo("2"))
        ' Only Paars-Wit's players are listed, sorted by name.
        Assert.That(oScherm.Teksten(f.cboEKspelers), Iz.EqualTo({"Dubois", "Dupont", "Jacobs", "Smets", "Willems", "Wouters"}))

        oScherm.Kies(f.cboEKspelers, "Smets")
        ' The expected SpelerId is read from the database, since the test does not fix it.
        Assert.That({f.txtNaamspeler.Text, f.txtWaarde.Text, f.txtPloeg.Text, f.txtPositie.Text, f.txtSpelerId.Text},
                    Iz.EqualTo({"Smets", "9", "Paars-Wit", "Aanvaller", Lees("SELECT SpelerId FROM Speler WHERE Naam='Smets'")}))
    End Sub

    <Test>
    Public Sub Nieuw_SlaatDeSpelerOpInDiePloegMetDiePositie()
        VoegToe("6")

        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de speler toevoegen?", "Deelnemer is toegevoegd"}))

        ' Aanvaller is PositieId 5 and Paars-Wit is EKPloegId 2.
        Assert.That(Lees("SELECT Waarde || '|' || PositieId || '|' || EKPloegId FROM Speler WHERE Naam='Vermeulen'"), Iz.EqualTo("6|5|2"))
    End Sub

    <Test>
    Public Sub Bewerken_WijzigtDeRij()
        KiesSpeler("Paars-Wit", "Wouters")
        oScherm.Bewerken()
        f.txtNaamspeler.Text = "Wouters Jr"
        f.txtWaarde.Text = "2"
        oScherm.Kies(f.cboPositie, "Flankverdediger")
        ' The team is changed through cboPloegnaam2, the list used while editing, not the browse
        ' list cboPloegnaam.
        oScherm.Kies(f.cboPloegnaam2, "Blauw-Zwart")

        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de wijzigingen opslaan?", "Speler is gewijzigd"}))

        ' Wouters is SpelerId 2; Flankverdediger is position 2 and Blauw-Zwart is team 1.
        Assert.That(Lees("SELECT Naam || '|' || Waarde || '|' || PositieId || '|' || EKPloegId FROM Speler WHERE SpelerId=2"), Iz.EqualTo("Wouters Jr|2|2|1"))
    End Sub

    <Test>
    Public Sub Verwijderen_VerwijdertDeSpeler_MaarNietAlsHijInEenMCTPloegStaat()
        KiesSpeler("Paars-Wit", "Wouters")
        ' Wouters is in no MCT team, so the delete goes through.
        Assert.That(oScherm.Verwijderen(), Iz.EqualTo({"Wilt u de speler verwijderen?", "Deelnemer is verwijderd"}))
        Assert.That(Lees("SELECT count(*) FROM Speler WHERE Naam='Wouters'"), Iz.EqualTo("0"))

        KiesSpeler("Blauw-Zwart", "Claes")
        ' Claes is in a seeded MCT team, so the tab shows a message instead of deleting him.
        Assert.That(oScherm.Verwijderen(), Iz.EqualTo({"Wilt u de speler verwijderen?", "Deelnemer werd niet verwijderd, hij is mogelijk in gebruik door een MCTPloeg"}))
        Assert.That(Lees("SELECT count(*) FROM Speler WHERE Naam='Claes'"), Iz.EqualTo("1"))
    End Sub

    <Test>
    Public Sub Opslaan_WeigertEenLeegVeldEnEenWaardeDieGeenGetalIs()
        VoegToe("")
        ' The empty Waarde is reported as a missing field.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Niet alle velden zijn ingevuld."}))

        f.txtWaarde.Text = "veel"
        ' A Waarde that is not a number is listed by its field name.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & "Waarde"}))

        ' Neither refused save added Vermeulen.
        Assert.That(Lees("SELECT count(*) FROM Speler WHERE Naam='Vermeulen'"), Iz.EqualTo("0"))
    End Sub
End Class
