''' <summary>
''' The start: frmWinning11 as the program makes it, on a database with participants, EK teams and
''' an MCT team.
''' </summary>
<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class StartTests
    ''' <summary>
    ''' Fills the database, then opens the form and checks both the choice lists it loads and the
    ''' browse state of each tab.
    ''' </summary>
    <Test>
    Public Sub Load_VultDeLijstenEnLaatDeTabsInBladermodus()
        ' This must run before the form is made, since the form reads its lists from the database
        ' when it loads.
        TestDatabase.NieuwGevuld()

        Using oScherm As New Scherm()
            Dim f As frmWinning11 = oScherm.Form
            ' The names are expected sorted: Janssens was inserted after Peeters but comes first.
            Assert.That(oScherm.Teksten(f.cboNaam), Iz.EqualTo({"Janssens", "Peeters"}))
            ' All four team lists are expected to show the same two EK teams.
            For Each cbo As ComboBox In {f.cboPloegnaam, f.cboPloegnaam2, f.cboEKPloegen, f.cboAlleploegen}
                Assert.That(oScherm.Teksten(cbo), Iz.EqualTo({"Blauw-Zwart", "Paars-Wit"}), cbo.Name)
            Next
            Assert.That(oScherm.Teksten(f.cboMCTPloeg), Iz.EqualTo({"De Winnaars"}))
            Assert.That(oScherm.Teksten(f.cboGK), Iz.EqualTo({"Claes", "Wouters"}))
            Assert.That(oScherm.Teksten(f.cboLB), Iz.EqualTo({"Jacobs", "Maes"}))
            Assert.That(oScherm.Teksten(f.cboCB2), Iz.EqualTo({"Mertens", "Willems"}))
            ' Every player with PositieId 4 is listed, sorted by name, including Martens, who is
            ' not in De Winnaars.
            Assert.That(oScherm.Teksten(f.cboMC3), Iz.EqualTo({"Dubois", "Dupont", "Goossens", "Lambert", "Martens"}))
            Assert.That(oScherm.Teksten(f.cboST2), Iz.EqualTo({"Aerts", "Hermans", "Smets"}))

            ' Browse mode on every tab: the lists to choose from are shown, the fields are locked.
            oScherm.Toon("tabDeelnemers")
            Assert.That({f.cboNaam.Visible, f.txtNaam.Visible, f.txtVnaam.Enabled, f.btnAnnuleren.Visible}, Iz.EqualTo({True, False, False, False}))
            oScherm.Toon("tabMCTPloeg")
            Assert.That({f.cboMCTPloeg.Visible, f.txtMCTPloeg.Visible, f.cboGK.Visible}, Iz.EqualTo({True, False, False}))
            oScherm.Toon("tabEKSpeler")
            Assert.That({f.cboPloegnaam.Visible, f.cboPloegnaam2.Visible, f.txtNaamspeler.Enabled}, Iz.EqualTo({True, False, False}))
            oScherm.Toon("tabScores")
            Assert.That({f.cboScoresSpeeldagen.Visible, f.cboScoresSpeeldagen2.Visible, f.txtPuntenGoal.Enabled}, Iz.EqualTo({True, False, False}))
            oScherm.Toon("tabEKPloeg")
            Assert.That({f.cboEKPloegen.Visible, f.txtEKPloegNaam.Visible}, Iz.EqualTo({True, False}))
            ' After the last tab, both tsbNieuw and tsbBewerken are still expected to be enabled.
            Assert.That({f.tsbNieuw.Enabled, f.tsbBewerken.Enabled}, Iz.EqualTo({True, True}))
        End Using
    End Sub
End Class
