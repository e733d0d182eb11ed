''' <summary>
''' The Deelnemers tab, driven through frmWinning11 as a user drives it.
''' </summary>
<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class DeelnemersTests
    Inherits SchermTests

    ''' <summary>
    ''' Every test opens the form on the Deelnemers tab through the SetUp of SchermTests.
    ''' </summary>
    Public Sub New()
        MyBase.New("tabDeelnemers")
    End Sub

    ''' <summary>
    ''' Fills every field, with only the fields whose rules the tests vary as parameters; choosing
    ''' Gent through Kies fires the selection that fills in the postcode.
    ''' </summary>
    Private Sub VulIn(ByVal sNaam As String, ByVal sEmail As String, ByVal sGebDatum As String, ByVal sTelnr As String)
        f.txtNaam.Text = sNaam
        f.txtVnaam.Text = "Lies"
        f.txtEmail.Text = sEmail
        f.txtGebDatum.Text = sGebDatum
        f.txtTelnr.Text = sTelnr
        f.txtAdres.Text = "Markt 3"
        f.txtGeslacht.Text = "V"
        f.txtPasswoord.Text = "pw"
        oScherm.Kies(f.cboGemeente, "Gent")
    End Sub

    <Test>
    Public Sub KiesNaam_ToontDeGegevensGemeenteEnPloegen()
        ' Kies sets SelectedIndex, which is what loads the participant into the fields.
        oScherm.Kies(f.cboNaam, "Peeters")

        Assert.That({f.txtVnaam.Text, f.txtId.Text, f.txtAdres.Text, f.txtEmail.Text, f.txtGebDatum.Text, f.txtTelnr.Text, f.txtGeslacht.Text, f.txtPasswoord.Text},
                    Iz.EqualTo({"Jan", "1", "Kerkstraat 1", "jan@voorbeeld.be", "25/06/1985", "050/12.34.56", "M", "geheim"}))
        Assert.That({f.cboGemeente.Text, f.txtPostcode.Text}, Iz.EqualTo({"Brugge", "8000"}))
        ' Peeters' only seeded team is De Winnaars.
        Assert.That(oScherm.Teksten(f.cboPloegen), Iz.EqualTo({"De Winnaars"}))
        ' The password is kept for Bewerken, but not shown.
        Assert.That(f.txtPasswoord.PasswordChar, Iz.EqualTo("*"c))
    End Sub

    <Test>
    Public Sub Nieuw_SlaatDeDeelnemerOpMetDeGekozenGemeente()
        ' Nieuw comes first, because without it Opslaan refuses to save.
        oScherm.Nieuw()
        VulIn("Wouters", "lies@voorbeeld.be", "03/04/1992", "09/123.45.67")
        Assert.That(f.txtPostcode.Text, Iz.EqualTo("9000"))

        ' The texts come back in the order shown: the confirmation, answered Yes, then the result.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de persoon toevoegen?", "Deelnemer is toegevoegd"}))

        ' Gent's seeded GemeenteId is 3, and the birth date is stored as typed, in dd/mm/yyyy.
        Assert.That(Lees("SELECT Voornaam || '|' || GemeenteId || '|' || Geboortedatum FROM Deelnemer WHERE Naam='Wouters'"), Iz.EqualTo("Lies|3|03/04/1992"))
        ' After the save the name list is reloaded and stays in alphabetical order.
        Assert.That(oScherm.Teksten(f.cboNaam), Iz.EqualTo({"Janssens", "Peeters", "Wouters"}))
        oScherm.Kies(f.cboNaam, "Wouters")
        Assert.That({f.cboGemeente.Text, f.txtPostcode.Text}, Iz.EqualTo({"Gent", "9000"}))
    End Sub

    <Test>
    Public Sub Bewerken_WijzigtDeRij()
        oScherm.Kies(f.cboNaam, "Janssens")
        oScherm.Bewerken()
        f.txtAdres.Text = "Nieuwstraat 9"
        ' The text is typed rather than chosen from the list, so the save must look the
        ' municipality up by its name; Leuven is id 5.
        f.cboGemeente.Text = "Leuven"

        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de wijzigingen opslaan?", "Deelnemer is gewijzigd"}))

        ' Voornaam is still An, so the fields left untouched are saved as they were loaded.
        Assert.That(Lees("SELECT Adres || '|' || GemeenteId || '|' || Voornaam FROM Deelnemer WHERE DeelnemerId=2"), Iz.EqualTo("Nieuwstraat 9|5|An"))
    End Sub

    <Test>
    Public Sub Verwijderen_VerwijdertDeDeelnemerMetZijnPloegenEnHunSpelers()
        oScherm.Kies(f.cboNaam, "Peeters")

        Assert.That(oScherm.Verwijderen(), Iz.EqualTo({"Wilt u de deelnemer verwijderen? (De ploegen van deze deelnemer zullen ook verwijderd worden.)", "Deelnemer is verwijderd"}))

        ' The sum is zero only if participant 1, every MCT team and every MCT player row are gone;
        ' the seeded teams all belong to Peeters.
        Assert.That(Lees("SELECT (SELECT count(*) FROM Deelnemer WHERE DeelnemerId=1) + (SELECT count(*) FROM MCTPloeg) + (SELECT count(*) FROM MCTPloegSpeler)"), Iz.EqualTo("0"))
        Assert.That(oScherm.Teksten(f.cboNaam), Iz.EqualTo({"Janssens"}))
    End Sub

    <Test>
    Public Sub Opslaan_WeigertZonderNieuwOfBewerken_BijEenLeegVeld_EnBijFouteVelden()
        ' Without Nieuw or Bewerken the tab is in browse mode, and Opslaan shows only this
        ' message, with no confirmation.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'."}))

        oScherm.Nieuw()
        VulIn("Wouters", "lies@voorbeeld.be", "03/04/1992", "09/123.45.67")
        f.txtAdres.Text = ""
        ' A missing field is reported alone, before any field's format is checked.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Niet alle velden zijn ingevuld."}))

        ' Each of the next values breaks one rule: no @, a year-first date, a number without a
        ' slash or dots, and a municipality that is not in the list.
        f.txtAdres.Text = "Markt 3"
        f.txtEmail.Text = "lies.voorbeeld.be"
        f.txtGebDatum.Text = "1992-04-03"
        f.txtTelnr.Text = "091234567"
        f.cboGemeente.Text = "Gentbrugge"
        ' All wrong fields come in one message, one per line, in this order.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & "Email" & vbCrLf & "Geboortedatum" & vbCrLf & "Telefoonnummer" & vbCrLf & "Gemeente"}))

        ' Neither refused save added a row; only the two seeded participants remain.
        Assert.That(Lees("SELECT count(*) FROM Deelnemer"), Iz.EqualTo("2"))
    End Sub

    <Test>
    Public Sub Regels_Email_Geboortedatum_Telefoonnummer()
        ' An address with no dot after the @ is refused, and so is one containing a space.
        Assert.That({f.IsValidMail("an.peeters@mail.voorbeeld.be"), f.IsValidMail("an@voorbeeld"), f.IsValidMail("an peeters@voorbeeld.be")}, Iz.EqualTo({True, False, False}))
        ' Day and month may have one digit, but month 13 and the year 1885 are refused.
        Assert.That({f.IsValidDate("5/6/1985"), f.IsValidDate("25/13/1985"), f.IsValidDate("25/06/1885")}, Iz.EqualTo({True, False, False}))
        ' Only a three-digit zone, a slash and a dd.dd.dd number pass; a four-digit zone or spaces
        ' fail.
        Assert.That({f.IsValidTelNr("050/12.34.56"), f.IsValidTelNr("0474/12.34.56"), f.IsValidTelNr("050 12 34 56")}, Iz.EqualTo({True, False, False}))
    End Sub

    <Test>
    Public Sub Annuleren_ZetDeTabTerugInBladermodus()
        oScherm.Nieuw()
        ' btnAnnuleren is a plain Button clicked directly, without Doe, because no message box is
        ' expected.
        f.btnAnnuleren.PerformClick()

        ' Browse mode again: the name list is shown, the box for a new name is hidden, the fields
        ' are locked, Annuleren is hidden and Bewerken is enabled.
        Assert.That({f.cboNaam.Visible, f.txtNaam.Visible, f.txtVnaam.Enabled, f.btnAnnuleren.Visible, f.tsbBewerken.Enabled}, Iz.EqualTo({True, False, False, False, True}))
        ' Annuleren also ended the Nieuw mode, so saving is refused again.
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'."}))
    End Sub
End Class
