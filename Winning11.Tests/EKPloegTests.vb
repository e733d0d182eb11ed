''' <summary>
''' The EKPloeg tab, driven through frmWinning11 as a user drives it.
''' </summary>
<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class EKPloegTests
    Inherits SchermTests

    ''' <summary>
    ''' Every test opens the form on the EKPloeg tab.
    ''' </summary>
    Public Sub New()
        MyBase.New("tabEKPloeg")
    End Sub

    <Test>
    Public Sub KiesPloeg_ToontHaarId()
        ' Paars-Wit is the seeded team with id 2.
        oScherm.Kies(f.cboEKPloegen, "Paars-Wit")

        Assert.That(f.txtEKPloegId.Text, Iz.EqualTo("2"))
    End Sub

    <Test>
    Public Sub Nieuw_SlaatDePloegOpEnToontHaarInDePloeglijsten()
        oScherm.Nieuw()
        f.txtEKPloegNaam.Text = "Rood-Wit"

        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de EKPloeg toevoegen?", "EKPloeg is toegevoegd"}))

        ' As the third team, it gets id 3.
        Assert.That(Lees("SELECT EKPloegId FROM EKPloeg WHERE Naam='Rood-Wit'"), Iz.EqualTo("3"))
        ' The new team must show, sorted, in four lists: this tab's list, the EKSpeler tab's two
        ' lists and the Scores tab's list.
        For Each cbo As ComboBox In {f.cboEKPloegen, f.cboPloegnaam, f.cboPloegnaam2, f.cboAlleploegen}
            Assert.That(oScherm.Teksten(cbo), Iz.EqualTo({"Blauw-Zwart", "Paars-Wit", "Rood-Wit"}), cbo.Name)
        Next
    End Sub

    <Test>
    Public Sub Nieuw_WeigertEenLegeNaamEnEenGetal()
        oScherm.Nieuw()
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Niet alle velden zijn ingevuld."}))

        ' A name made only of digits is refused with its own message.
        f.txtEKPloegNaam.Text = "1905"
        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & "Geen getallen AUB"}))

        ' Neither refused attempt saved a row.
        Assert.That(Lees("SELECT count(*) FROM EKPloeg"), Iz.EqualTo("2"))
    End Sub

    <Test>
    Public Sub Bewerken_SlaatDeNieuweNaamOpBijHetzelfdeId()
        oScherm.Kies(f.cboEKPloegen, "Paars-Wit")
        oScherm.Bewerken()
        ' Bewerken copies the chosen team's name into the edit box.
        Assert.That(f.txtEKPloegNaam.Text, Iz.EqualTo("Paars-Wit"))
        f.txtEKPloegNaam.Text = "Paars"

        Assert.That(oScherm.Opslaan(), Iz.EqualTo({"Wilt u de wijzigingen opslaan?", "EKPloeg is gewijzigd"}))

        ' The row keeps id 2 and no row is added.
        Assert.That(Lees("SELECT group_concat(EKPloegId || '=' || Naam) FROM EKPloeg"), Iz.EqualTo("1=Blauw-Zwart,2=Paars"))
        Assert.That(oScherm.Teksten(f.cboEKPloegen), Iz.EqualTo({"Blauw-Zwart", "Paars"}))
    End Sub
End Class
