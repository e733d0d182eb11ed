' Drives the participant, EK team, EK player and MCT team tabs of the main form by loading lists
' from the data-access classes into combo boxes and filling the fields when an item is chosen. The
' combos hold the data objects themselves. Each SelectedIndexChanged handler reads SelectedItem
' back as its type and fetches related records by id, such as a participant's municipality and
' teams, or an MCT team's formation and players. ClearAll and DisableAll act on every tab at once,
' so filling one tab wipes what the others showed. SetDefault therefore fills the lookups first
' and clears last. Form-level fields such as sGmnteId and the blnBewerken and blnNieuw flags carry
' state between handlers.
Option Explicit On
Imports Winning11.Data
Imports Winning11.DA

Partial Public Class frmWinning11
    Inherits System.Windows.Forms.Form

#Region "Deelnemers"

    ''' <summary>
    ''' All initial loading runs through SetDefault, so the first state of the form matches the
    ''' state after btnAnnuleren resets it.
    ''' </summary>
    Private Sub frmWinning11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefault()
    End Sub

    Public Sub Opslaan()

    End Sub

    ''' <summary>
    ''' Each Opvullen_ routine calls ClearAll itself, so the lookups are filled first and the final
    ''' ClearAll and DisableAll leave every tab empty and read-only. The Visible pairs then choose,
    ''' per tab, whether the combo or its text box twin shows in browse mode, and both edit flags go
    ''' back to False.
    ''' </summary>
    Private Sub SetDefault()
        Opvullen_Opstelling()

        Opvullen_cboNamen()
        Opvullen_cboPloegnamen()
        Opvullen_cboMCTPloeg()
        Opvullen_cboAlleploegen()
        ' Hides every formation box; boxes only reappear once an MCT team with a known formation
        ' is selected.
        Reset_Posities()

        ClearAll()
        DisableAll()
        txtNaam.Visible = False
        cboNaam.Visible = True
        btnAnnuleren.Visible = False
        tsbBewerken.Enabled = True
        tsbNieuw.Enabled = True
        blnBewerken = False
        blnNieuw = False
        btnAnnuleren2.Visible = False
        txtMCTPloeg.Visible = False
        cboMCTPloeg.Visible = True
        cboMCTNaam.Visible = False
        txtMCTNaam.Visible = True
        cboMCTOpstelling.Visible = False
        txtMCTOpstelling.Visible = True
        cboMCTVnfSpeeldag.Visible = False
        txtMCTVnfSpeeldag.Visible = True
        txtMCTTransfer.Visible = True
        cboPositie.Visible = False
        btnAnnuleren3.Visible = False
        cboPloegnaam2.Visible = False
        cboPloegnaam.Visible = True
        cboEKspelers.Visible = True
        Label15.Visible = True
        cboScoresSpeeldagen2.Visible = False
        cboScoresSpeeldagen.Visible = True
        btnAnnuleren4.Visible = False
        cboAlleploegen.Enabled = True

        cboEKPloegen.Enabled = True
        txtEKPloegNaam.Visible = False
        btnAnnuleren5.Visible = False
        cboEKPloegen.Visible = True
    End Sub

    ''' <summary>
    ''' Wipes the fields of every tab at once, including the item lists of cboPositie, cboPloegen,
    ''' cboGemeente and the MCT combos. The lookup lists of cboNaam, cboPloegnaam and cboMCTPloeg
    ''' are not cleared, which is why Invullen_DlnmrGegevens can call this and still read
    ''' cboNaam.SelectedItem.
    ''' </summary>
    Private Sub ClearAll()
        cboPositie.Items.Clear()
        txtEmail.Text = ""
        txtGebDatum.Text = ""
        txtTelnr.Text = ""
        txtVnaam.Text = ""
        txtId.Text = ""
        txtAdres.Text = ""
        txtGeslacht.Text = ""
        txtPasswoord.Text = ""
        txtPostcode.Text = ""
        cboPloegen.Items.Clear()
        cboPloegen.Text = ""
        cboGemeente.Items.Clear()
        cboGemeente.Text = ""
        lstOpstelling.Items.Clear()
        cboMCTNaam.Items.Clear()
        cboMCTVnfSpeeldag.Items.Clear()
        cboMCTOpstelling.Items.Clear()
        txtMCTVnaam.Text = ""
        txtMCTTransfer.Text = ""
        txtMCTId.Text = ""
        txtMCTVnfSpeeldag.Text = ""
        txtMCTOpstelling.Text = ""
        txtMCTNaam.Text = ""
        txtPloegid.Text = ""
        txtNaamspeler.Text = ""
        txtPloeg.Text = ""
        txtWaarde.Text = ""
        txtPositie.Text = ""
        cboEKspelers.Text = ""
        cboPositie.Text = ""
        txtSpelerId.Text = ""
        cboAllespelers.Text = ""
        txtSpeeldatum.Text = ""
        txtScoresSpelerId.Text = ""
        txtBudget.Text = ""
        txtScoreWaarde.Text = ""
        txtScorePositie.Text = ""
        txtPuntenGoal.Text = ""
        txtPuntenAanbieder.Text = ""
        txtPunten45min.Text = ""
        txtPuntenCleansheet.Text = ""
        txtStrafpuntenTegen.Text = ""
        cboScoresSpeeldagen.Text = ""
        txtEKPloegId.Text = ""
        txtEKPloegNaam.Text = ""
    End Sub

    ''' <summary>
    ''' Makes the fields read-only; the Enable routines below and the EK team selection are what
    ''' turn parts back on.
    ''' </summary>
    Private Sub DisableAll()
        txtVnaam.Enabled = False
        txtGebDatum.Enabled = False
        txtEmail.Enabled = False
        txtTelnr.Enabled = False
        txtId.Enabled = False
        txtAdres.Enabled = False
        txtGeslacht.Enabled = False
        txtPostcode.Enabled = False
        cboGemeente.Enabled = False
        txtPasswoord.Enabled = False
        cboPloegen.Enabled = False
        txtMCTNaam.Enabled = False
        txtMCTVnaam.Enabled = False
        txtMCTOpstelling.Enabled = False
        txtMCTVnfSpeeldag.Enabled = False
        txtMCTTransfer.Enabled = False
        txtMCTId.Enabled = False
        txtNaamspeler.Enabled = False
        txtWaarde.Enabled = False
        txtPloeg.Enabled = False
        cboEKspelers.Enabled = False
        txtPositie.Enabled = False
        txtSpelerId.Enabled = False
        cboAllespelers.Enabled = False
        cboScoresSpeeldagen.Enabled = False
        txtPuntenGoal.Enabled = False
        txtPuntenAanbieder.Enabled = False
        txtPunten45min.Enabled = False
        txtPuntenCleansheet.Enabled = False
        txtStrafpuntenTegen.Enabled = False
        txtScoreWaarde.Enabled = False
        txtScorePositie.Enabled = False
        cboScoresSpeeldagen2.Enabled = False
        txtEKPloegNaam.Enabled = False

    End Sub

    ''' <summary>
    ''' txtId stays disabled because the id comes from the loaded participant and is what
    ''' DeelnemerWijzigen sends back; cboPloegen stays disabled as well.
    ''' </summary>
    Private Sub EnableTabDeelnemers()
        txtVnaam.Enabled = True
        txtGebDatum.Enabled = True
        txtEmail.Enabled = True
        txtTelnr.Enabled = True
        txtId.Enabled = False
        txtAdres.Enabled = True
        txtGeslacht.Enabled = True
        txtPostcode.Enabled = True
        cboGemeente.Enabled = True
        txtPasswoord.Enabled = True
        cboPloegen.Enabled = False
    End Sub

    Private Sub EnableTabEKspeler()
        txtNaamspeler.Enabled = True
        txtWaarde.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the day combo and the five point fields; txtScoreWaarde and txtScorePositie stay
    ''' disabled.
    ''' </summary>
    Private Sub EnableTabScore()
        cboScoresSpeeldagen2.Enabled = True
        txtPuntenGoal.Enabled = True
        txtPuntenAanbieder.Enabled = True
        txtPunten45min.Enabled = True
        txtPuntenCleansheet.Enabled = True
        txtStrafpuntenTegen.Enabled = True
    End Sub

    Private Sub defaultTab()

    End Sub

    ''' <summary>
    ''' The prompt text is set before the items are cleared, and the clsDeelnemer objects themselves
    ''' are added, so SelectedItem later hands back a whole participant.
    ''' </summary>
    Public Sub Opvullen_cboNamen()
        ClearAll()
        cboNaam.Text = "(Kies een naam)"
        cboNaam.Items.Clear()

        For Each deelnemer As clsDeelnemer In clsDeelnemerDA.GetDeelnemers
            cboNaam.Items.Add(deelnemer)
        Next
    End Sub

    Private Sub cboNaam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNaam.SelectedIndexChanged
        Invullen_DlnmrGegevens()
    End Sub

    ''' <summary>
    ''' Expects a clsDeelnemer to be selected in cboNaam. ClearAll runs first, which also empties
    ''' cboGemeente and cboPloegen before the two lookups at the end refill them.
    ''' </summary>
    Private Sub Invullen_DlnmrGegevens()
        Dim deelnemer As clsDeelnemer
        ClearAll()
        deelnemer = cboNaam.SelectedItem
        txtEmail.Text = deelnemer.DlnmrEmail
        ' The Date is turned back into text by implicit conversion, so the shown format follows
        ' the current culture.
        txtGebDatum.Text = CType(deelnemer.DlnmrGebDatum, Date)
        txtTelnr.Text = deelnemer.DlnmrTelNr
        txtVnaam.Text = deelnemer.DlnmrVnaam
        txtId.Text = deelnemer.DlnmrId
        txtAdres.Text = deelnemer.DlnmrAdres
        txtGeslacht.Text = deelnemer.DlnmrGeslacht
        txtPasswoord.Text = deelnemer.DlnmrPasswoord

        ' The municipality and the teams come from separate lookups keyed by the ids stored on the
        ' participant.
        GetDlnmrGemeente(deelnemer.DlnmrGemeenteId)
        GetDlnmrPloegen(deelnemer.DlnmrId)

    End Sub

    Private Sub GetDlnmrGemeente(ByVal GemeenteId As String)
        Dim gemeente As clsGemeente
        gemeente = clsGemeenteDA.GetGemeente(GemeenteId)

        ' Only the text is set, and cboGemeente has no items at this point, so no
        ' SelectedIndexChanged fires and sGmnteId keeps its earlier value. For that reason
        ' DeelnemerWijzigen resolves the municipality by name.
        cboGemeente.Text = gemeente.GmnteNaam
        txtPostcode.Text = gemeente.GmntePostcode

    End Sub

    Private Sub GetDlnmrPloegen(ByVal DlnmrId As String)
        cboPloegen.Items.Clear()

        ' The prompt is set inside the loop, so it appears only when the participant has at least
        ' one team; with none, cboPloegen stays blank as ClearAll left it.
        For Each ploeg As clsMCTPloeg In clsMCTPloegDA.GetMCTPloeg(DlnmrId)
            cboPloegen.Text = "(Bekijk ploegen)"
            cboPloegen.Items.Add(ploeg)
        Next

    End Sub

    ''' <summary>
    ''' Stores the chosen id and postcode in the form fields that DeelnemerToevoegen reads; a
    ''' clsGemeente item must be selected.
    ''' </summary>
    Private Sub cboGemeente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGemeente.SelectedIndexChanged
        Dim gemeente As clsGemeente
        gemeente = cboGemeente.SelectedItem

        sGmnteId = gemeente.GmnteId
        sPostcode = gemeente.GmntePostcode
        txtPostcode.Text = sPostcode
    End Sub

    ''' <summary>
    ''' Builds a new participant from the Deelnemers tab without setting an id. The municipality
    ''' comes from sGmnteId, so a municipality must have been picked in cboGemeente beforehand.
    ''' </summary>
    Private Sub DeelnemerToevoegen()
        Dim deelnemer As New clsDeelnemer
        deelnemer.DlnmrVnaam = txtVnaam.Text
        deelnemer.DlnmrNaam = txtNaam.Text
        deelnemer.DlnmrAdres = txtAdres.Text
        deelnemer.DlnmrGemeenteId = sGmnteId
        deelnemer.DlnmrTelNr = txtTelnr.Text
        deelnemer.DlnmrGebDatum = txtGebDatum.Text
        deelnemer.DlnmrGeslacht = txtGeslacht.Text
        deelnemer.DlnmrEmail = txtEmail.Text
        deelnemer.DlnmrPasswoord = txtPasswoord.Text

        clsDeelnemerDA.VoegDeelnemerToe(deelnemer)

        MessageBox.Show("Deelnemer is toegevoegd")

    End Sub

    ''' <summary>
    ''' Unlike DeelnemerToevoegen, this looks the municipality up by the name in cboGemeente.Text,
    ''' so the name loaded by GetDlnmrGemeente is enough even when no item was picked. txtId, filled
    ''' from the loaded participant, supplies the id.
    ''' </summary>
    Private Sub DeelnemerWijzigen()
        Dim deelnemer As clsDeelnemer
        Dim gemeente As clsGemeente = clsGemeenteDA.GetGemeenteByNaam(cboGemeente.Text)
        deelnemer = New clsDeelnemer

        deelnemer.DlnmrVnaam = txtVnaam.Text
        deelnemer.DlnmrNaam = txtNaam.Text
        deelnemer.DlnmrAdres = txtAdres.Text
        deelnemer.DlnmrGemeenteId = gemeente.GmnteId
        deelnemer.DlnmrTelNr = txtTelnr.Text
        deelnemer.DlnmrGebDatum = txtGebDatum.Text
        deelnemer.DlnmrGeslacht = txtGeslacht.Text
        deelnemer.DlnmrEmail = txtEmail.Text
        deelnemer.DlnmrPasswoord = txtPasswoord.Text
        deelnemer.DlnmrId = txtId.Text

        clsDeelnemerDA.WijzigDeelnemer(deelnemer)

        MessageBox.Show("Deelnemer is gewijzigd")

    End Sub

    Private Sub DeelnemerVerwijderen()
        Dim deelnemer As clsDeelnemer
        deelnemer = cboNaam.SelectedItem

        Try
            ' The participant's MCT teams, which carry its id as MCTDlnmrId, are removed before
            ' the participant itself.
            clsMCTPloegDA.VerwijderMCTPloeg(deelnemer.DlnmrId)
            clsDeelnemerDA.VerwijderDeelnemer(deelnemer.DlnmrId)
            MessageBox.Show("Deelnemer is verwijderd")
            ' Reloading the names also runs ClearAll, so the removed participant's data disappears
            ' from the tab.
            Opvullen_cboNamen()

        Catch ex As Exception
            MessageBox.Show("Deelnemer werd niet verwijderd, contacteer ...")
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub btnAnnuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuleren.Click
        SetDefault()
    End Sub
#End Region
#Region "EK-ploeg"

    ''' <summary>
    ''' The EK teams are fetched once per combo, so each of the three combos gets the full set of
    ''' clsEKploeg objects.
    ''' </summary>
    Public Sub Opvullen_cboPloegnamen()
        ClearAll()
        cboPloegnaam.Text = "(Kies een Ploeg)"
        cboPloegnaam.Items.Clear()
        cboPloegnaam2.Items.Clear()
        cboEKPloegen.Text = "(Kies een Ploeg)"
        cboEKPloegen.Items.Clear()

        For Each ekPloeg As clsEKploeg In clsEKploegDA.GetEKploeg
            cboPloegnaam.Items.Add(ekPloeg)
        Next
        For Each ekPloeg As clsEKploeg In clsEKploegDA.GetEKploeg
            cboPloegnaam2.Items.Add(ekPloeg)
        Next
        For Each ekPloeg As clsEKploeg In clsEKploegDA.GetEKploeg
            cboEKPloegen.Items.Add(ekPloeg)
        Next
    End Sub

#End Region
#Region "MCT-ploeg"

    Public Sub Opvullen_cboMCTPloeg()
        ClearAll()
        cboMCTPloeg.Text = "(Kies een naam)"
        cboMCTPloeg.Items.Clear()

        For Each mctPloeg As clsMCTPloeg In clsMCTPloegDA.GetMCTPloegen
            cboMCTPloeg.Items.Add(mctPloeg)
        Next
    End Sub

#End Region
#Region "EK-spelers"

    ''' <summary>
    ''' cboEKspelers was disabled by DisableAll and is opened only after the team's players have
    ''' been loaded.
    ''' </summary>
    Private Sub cboPloegnaam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPloegnaam.SelectedIndexChanged
        Invullen_Ploeggegevens()
        cboEKspelers.Enabled = True
    End Sub

    ''' <summary>
    ''' txtPloegid gets the same id that GetSpelers uses to fetch the squad.
    ''' </summary>
    Private Sub Invullen_Ploeggegevens()
        Dim ekPloeg As clsEKploeg

        ekPloeg = cboPloegnaam.SelectedItem
        txtPloegid.Text = ekPloeg.EKPloegId

        GetSpelers(ekPloeg.EKPloegId)
    End Sub

    ''' <summary>
    ''' As in GetDlnmrPloegen, the prompt shows only when the team has at least one player.
    ''' </summary>
    Private Sub GetSpelers(ByVal sEKId As String)
        cboEKspelers.Items.Clear()

        For Each speler As clsSpeler In clsSpelerDA.GetSpelersByEKId(sEKId)
            cboEKspelers.Text = "(Bekijk spelers)"
            cboEKspelers.Items.Add(speler)
        Next

    End Sub

    ''' <summary>
    ''' txtPositie first gets the raw PositieId, which GetPositieNaam then overwrites with the
    ''' position name. txtPloeg copies the team combo's text. Unlike the other fill routines, this
    ''' one does not call ClearAll, so the team fields stay filled.
    ''' </summary>
    Private Sub Invullen_Spelergegevens()
        Dim Speler As clsSpeler
        Speler = cboEKspelers.SelectedItem

        txtNaamspeler.Text = Speler.SpelerNaam
        txtWaarde.Text = Speler.SpelerWaarde
        txtPloeg.Text = cboPloegnaam.Text
        txtPositie.Text = Speler.PositieId
        txtSpelerId.Text = Speler.SpelerId

        GetPositieNaam(Speler.PositieId)
    End Sub

    ''' <summary>
    ''' A single lookup fills the position on both the EK-spelers tab and the score tab.
    ''' </summary>
    Private Sub GetPositieNaam(ByVal PositieId As String)
        Dim positie As clsPositie = clsPositieDA.GetPositie(PositieId)

        txtPositie.Text = positie.Positie
        txtScorePositie.Text = positie.Positie
    End Sub

    Private Sub cboEKspelers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEKspelers.SelectedIndexChanged
        Invullen_Spelergegevens()
    End Sub

    ''' <summary>
    ''' Hides every formation box and every position combo. The Set_ routines show exactly eleven
    ''' boxes each and never show the combos.
    ''' </summary>
    Private Sub Reset_Posities()
        txtGK.Visible = False
        txtLB.Visible = False
        txtCB.Visible = False
        txtCB2.Visible = False
        txtRB.Visible = False
        txtLM.Visible = False
        txt433CM.Visible = False
        txt433CM2.Visible = False
        txt433CM3.Visible = False
        txt451DM.Visible = False
        txt451DM2.Visible = False
        txt451AM.Visible = False
        txt442CM.Visible = False
        txt442CM2.Visible = False
        txtRM.Visible = False
        txt433LST.Visible = False
        txt433CST.Visible = False
        txt433RST.Visible = False
        txt442ST.Visible = False
        txt442ST2.Visible = False
        txt451ST.Visible = False

        cboGK.Visible = False
        cboLB.Visible = False
        cboRB.Visible = False
        cboCB.Visible = False
        cboCB2.Visible = False
        cboLM.Visible = False
        cboRM.Visible = False
        cboMC.Visible = False
        cboMC2.Visible = False
        cboST.Visible = False
        cboST3.Visible = False
        cboST2.Visible = False
        cboMC3.Visible = False
    End Sub

    ''' <summary>
    ''' Shows eleven boxes: the keeper, four back boxes, the three txt433CM boxes and the three
    ''' txt433 striker boxes. It only ever sets Visible to True, so Reset_Posities must run first.
    ''' </summary>
    Private Sub Set_Aanvallend()
        txtGK.Visible = True
        txtLB.Visible = True
        txtCB.Visible = True
        txtCB2.Visible = True
        txtRB.Visible = True
        txt433CM.Visible = True
        txt433CM2.Visible = True
        txt433CM3.Visible = True
        txt433LST.Visible = True
        txt433CST.Visible = True
        txt433RST.Visible = True

    End Sub

    ''' <summary>
    ''' Shows eleven boxes: the same keeper and four back boxes, then txtLM, both txt442CM, txtRM
    ''' and both txt442ST.
    ''' </summary>
    Private Sub Set_Klassiek()
        txtGK.Visible = True
        txtLB.Visible = True
        txtCB.Visible = True
        txtCB2.Visible = True
        txtRB.Visible = True
        txtLM.Visible = True
        txt442CM.Visible = True
        txt442CM2.Visible = True
        txtRM.Visible = True
        txt442ST.Visible = True
        txt442ST2.Visible = True

    End Sub

    ''' <summary>
    ''' Shows eleven boxes: the keeper, four back boxes, txtLM, both txt451DM, txt451AM, txtRM and
    ''' the single txt451ST.
    ''' </summary>
    Private Sub Set_Verdedigend()
        txtGK.Visible = True
        txtLB.Visible = True
        txtCB.Visible = True
        txtCB2.Visible = True
        txtRB.Visible = True
        txtLM.Visible = True
        txt451DM.Visible = True
        txt451DM2.Visible = True
        txt451AM.Visible = True
        txtRM.Visible = True
        txt451ST.Visible = True
    End Sub

#End Region
#Region "MCT-spelers"

    Private Sub cboMCTPloeg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMCTPloeg.SelectedIndexChanged
        Invullen_MCTPloegGegevens()
    End Sub

    ''' <summary>
    ''' ClearAll empties lstOpstelling and the MCT fields first. The three lookups then fill the
    ''' participant names, the formation and the player list, each keyed from the selected
    ''' clsMCTPloeg.
    ''' </summary>
    Private Sub Invullen_MCTPloegGegevens()
        Dim ploeg As clsMCTPloeg

        ClearAll()
        ploeg = cboMCTPloeg.SelectedItem
        txtMCTVnfSpeeldag.Text = ploeg.MCTPlgVanafSpeeldag
        txtMCTTransfer.Text = ploeg.MCTPlgAantalTransfers
        txtMCTId.Text = ploeg.MCTPlgId

        GetMCTPloegDeelnemer(ploeg.MCTDlnmrId)
        GetDlnmrOpstelling(ploeg.MCTPlgOpstellingId)
        GetMCTPloegSpelers(ploeg.MCTPlgId)
    End Sub

    Private Sub GetMCTPloegDeelnemer(ByVal DlnmrId As String)
        Dim deelnemer As clsDeelnemer
        deelnemer = clsDeelnemerDA.GetDeelnemerById(DlnmrId)
        ' When no participant matches, the name boxes stay empty as ClearAll left them.
        If deelnemer Is Nothing Then
            Exit Sub
        End If

        txtMCTNaam.Text = deelnemer.DlnmrNaam
        txtMCTVnaam.Text = deelnemer.DlnmrVnaam
    End Sub

    Private Sub GetDlnmrOpstelling(ByVal OpstellingId As String)
        Dim opstelling As clsPloegopstelling
        opstelling = clsPloegopstellingDA.GetPloegOpstelling(OpstellingId)

        txtMCTOpstelling.Text = opstelling.OpstellingNaam

        ' Hiding everything first matters because the Set_ routines only turn boxes on; without
        ' it, boxes from the previous team's formation would stay visible. A name outside the
        ' three cases leaves all boxes hidden.
        Reset_Posities()
        Select Case opstelling.OpstellingNaam
            Case "Klassiek"
                Set_Klassiek()
            Case "Verdedigend"
                Set_Verdedigend()
            Case "Aanvallend"
                Set_Aanvallend()
        End Select
    End Sub

    ''' <summary>
    ''' Builds one ListView row per player, with the name as the item text and then the position
    ''' name and value as subitems, so lstOpstelling needs those three columns in that order. Each
    ''' link record is resolved through GetSpelerById, whose result is iterated, and each player
    ''' costs a separate position lookup. For example, eleven links that each match one player give
    ''' eleven rows and eleven GetPositie calls.
    ''' </summary>
    Private Sub GetMCTPloegSpelers(ByVal PloegId As String)
        lstOpstelling.Items.Clear()

        For Each ploegspeler As clsMCTPloegspeler In clsMCTPloegspelerDA.GetSpelersByPloegId(PloegId)
            For Each speler As clsSpeler In clsSpelerDA.GetSpelerById(ploegspeler.SpelerId)
                Dim positie As clsPositie = clsPositieDA.GetPositie(speler.PositieId)
                Dim item As New ListViewItem
                item.Text = speler.SpelerNaam
                item.SubItems.Add(positie.Positie)
                item.SubItems.Add(speler.SpelerWaarde)
                lstOpstelling.Items.Add(item)
            Next
        Next

    End Sub

#End Region

End Class
