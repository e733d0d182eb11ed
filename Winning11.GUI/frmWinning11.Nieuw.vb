Imports System.Windows.Forms
Imports Winning11.Data
Imports Winning11.DA
Partial Public Class frmWinning11
    Inherits System.Windows.Forms.Form

    Private Sub tsbNieuw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNieuw.Click
        ' Deze methode roept methodes op in de verschillende classes (frmWinning11,clsGemeenteDa,...)
        tsbBewerken.Enabled = False
        ' New mode and edit mode are kept exclusive: setting one flag always clears the other, and
        ' editing stays disabled while a new record is entered.
        blnNieuw = True
        blnBewerken = False
        ' ClearAll runs before any case, so every value set below is applied to an emptied form.
        ClearAll()
        ' Naargelang de huidige (=geselecteerde) tab worden andere velden geactiveerd
        ' of gedesactiveerd
        Select Case tabControl.SelectedTab.Name
            ' The cases match the tab Name strings set on the form, so renaming a tab skips its
            ' case without error, and only ClearAll and the mode flags take effect.
            Case "tabDeelnemers"
                ' Activeer de nodige velden
                ' Set the visibility of each control naargelang Beginmode, Bewerkmode, Nieuwmode
                btnAnnuleren.Visible = True
                ' For a new record the combobox that picks an existing entry is hidden and a free
                ' text field is shown in its place.
                txtNaam.Visible = True
                cboNaam.Visible = False
                ' Set naam in null
                txtNaam.Text = ""


                Dim oGemeente As clsGemeente
                ' The list is queried again each time "new" is pressed and added to with
                ' Items.Add, so any earlier items stay unless ClearAll removed them.
                For Each oGemeente In clsGemeenteDA.GetAllGemeenten
                    ' Vul lijst
                    cboGemeente.Items.Add(oGemeente)
                Next
                ' Enable veld
                EnableTabDeelnemers()
            Case "tabMCTPloeg"
                ' Set the visibility of each control naargelang Beginmode, Bewerkmode, Nieuwmode
                btnAnnuleren2.Visible = True
                txtMCTPloeg.Visible = True
                ' Swaps each choice field for its combobox, so a new team picks its name,
                ' formation and first match day from lists instead of typing them.
                cboMCTPloeg.Visible = False
                cboMCTNaam.Visible = True
                txtMCTNaam.Visible = False
                cboMCTOpstelling.Visible = True
                txtMCTOpstelling.Visible = False
                cboMCTVnfSpeeldag.Visible = True
                txtMCTVnfSpeeldag.Visible = False

                ' Set naam in null
                txtMCTPloeg.Text = ""
                txtMCTVnaam.Enabled = False
                Opvullen_cboMCTNaam()    ' Vul de combobox
                Reset_Posities()

                txtMCTTransfer.Text = "3"

                ' Vul cboMCTVnfSpeeldag
                Dim oSpeeldag As clsSpeeldag
                For Each oSpeeldag In clsSpeeldagDA.GetSpeeldag
                    ' Vul lijst
                    cboMCTVnfSpeeldag.Items.Add(oSpeeldag)
                Next

                ' Vul cboOpstelling
                Dim oPloegOpstelling As clsPloegopstelling
                For Each oPloegOpstelling In clsPloegopstellingDA.GetPloegOpstellingen
                    ' Vul lijst
                    cboMCTOpstelling.Items.Add(oPloegOpstelling)
                Next
            Case "tabEKSpeler"
                btnAnnuleren3.Visible = True
                cboPositie.Visible = True
                cboPloegnaam.Visible = False
                cboPloegnaam2.Visible = True
                cboEKspelers.Visible = False
                ' Set naam in null
                txtNaam.Text = ""

                ' Label "De naam x bestaat al" zet op onzichtbaar
                Label15.Visible = False
                ' Enable veld
                EnableTabEKspeler()

                Dim oPositie As clsPositie
                For Each oPositie In clsPositieDA.GetPosities
                    ' Vul lijst
                    cboPositie.Items.Add(oPositie)
                Next

            Case "tabScores"
                btnAnnuleren4.Visible = True
                cboScoresSpeeldagen.Visible = False
                cboScoresSpeeldagen2.Visible = True
                ' These prompts are set as text only and are not added to the lists, so code
                ' reading the choice should not take them as a selected item.
                cboScoresSpeeldagen2.Text = "Kies een speeldag"
                cboAlleploegen.Text = "Kies een ploeg"
                cboAllespelers.Text = "Kies een speler"

                ' Vul cboScoresSpeeldagen
                Dim oSpeeldag As clsSpeeldag
                For Each oSpeeldag In clsSpeeldagDA.GetSpeeldag
                    ' Vul lijst
                    cboScoresSpeeldagen2.Items.Add(oSpeeldag)
                Next

                EnableTabScore()

            ' This tab only swaps its combobox for the name field and fills no list.
            Case "tabEKPloeg"
                ' Set the visibility of each control naargelang Beginmode, Bewerkmode, Nieuwmode
                btnAnnuleren5.Visible = True
                cboEKPloegen.Visible = False
                txtEKPloegNaam.Visible = True
                ' Enable veld
                txtEKPloegNaam.Enabled = True
        End Select

    End Sub

End Class
