' Runs the main form's toolbar delete and edit actions for whichever tab is open, and builds MCT
' teams: it fills the participant and lineup combo boxes, shows the position boxes for the chosen
' formation, and inserts a team and then its eleven players. It also adds, changes and deletes EK
' players, and fills the team list on the scores tab. The edit handlers set the shared flags
' blnBewerken and blnNieuw, which other handlers on the form read. MCTSpelersToevoegen stores the
' team id it reads into the field sLaatstePloegId, so the team row has to be written before the
' player rows. The position boxes must be filled by Opvullen_Opstelling before the user can pick
' players in them.
Imports Winning11.Data
Imports Winning11.DA
Imports System.Math

Partial Public Class frmWinning11
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the branch by the Name of the selected tab. A tab whose name matches no Case, such
    ''' as "tabEKPloeg", does nothing here. Each branch first checks that something is selected and
    ''' asks for confirmation before calling the matching delete routine.
    ''' </summary>
    Private Sub tsbVerwijderen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVerwijderen.Click
        Select Case tabControl.SelectedTab.Name

            Case "tabDeelnemers"

                ' Or evaluates both sides, and either empty field is enough to block the delete.
                If cboNaam.Text = "" Or txtVnaam.Text = "" Then
                    MessageBox.Show("U heeft geen deelnemer geselecteerd", "Fout", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                Else

                    If MessageBox.Show("Wilt u de deelnemer verwijderen? (De ploegen van deze deelnemer zullen ook verwijderd worden.)", "Verwijderen bevestigen!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

                        DeelnemerVerwijderen()

                    End If

                End If
                ' SetDefault runs after the error message, after a No and after a delete alike, so
                ' the tab returns to its default state in every case.
                SetDefault()

            Case "tabEKSpeler"

                If txtNaamspeler.Text = "" Then
                    MessageBox.Show("U heeft geen speler geselecteerd", "Fout", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                Else

                    If MessageBox.Show("Wilt u de speler verwijderen?", "Verwijderen bevestigen!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

                        SpelerVerwijderen()

                    End If

                End If
                SetDefault()

            Case "tabScores"

                ' Both conditions are checked, so a blank text with a selected index, or text with
                ' no index, is refused as well.
                If cboScoresSpeeldagen.SelectedIndex = -1 Or cboScoresSpeeldagen.Text = "" Then
                    MessageBox.Show("U heeft geen score geselecteerd", "Fout", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                Else

                    If MessageBox.Show("Wilt u de score verwijderen? (De ploegen van deze deelnemer zullen ook verwijderd worden.)", "Verwijderen bevestigen!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

                        ScoreVerwijderen()

                    End If
                End If
                SetDefault()

        End Select

    End Sub

    ''' <summary>
    ''' Both flags are set before the tab is known. A branch with no selection puts blnBewerken back
    ''' to False and enables tsbNieuw again. A tab name that matches no Case leaves the flags set
    ''' for editing and changes nothing on screen.
    ''' </summary>
    Private Sub tsbBewerken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBewerken.Click
        blnBewerken = True
        blnNieuw = False
        Select Case tabControl.SelectedTab.Name

            Case "tabDeelnemers"

                If cboNaam.SelectedIndex = -1 Then
                    MessageBox.Show("Kies eerst een persoon om te bewerken.", "Opgelet", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    blnBewerken = False
                    tsbNieuw.Enabled = True
                Else

                    ' The read-only combo box is swapped for the txtNaam text box. The text box is
                    ' preloaded with the selected name so the user edits the current value.
                    btnAnnuleren.Visible = True
                    txtNaam.Visible = True
                    cboNaam.Visible = False
                    txtNaam.Text = cboNaam.Text
                    EnableTabDeelnemers()

                    ' cboGemeente gets clsGemeente objects straight from the data layer, so the
                    ' selected item is an object and not only a string.
                    For Each gemeente As clsGemeente In clsGemeenteDA.GetAllGemeenten
                        cboGemeente.Items.Add(gemeente)
                    Next

                End If

            Case "tabEKSpeler"
                If cboEKspelers.SelectedIndex = -1 Then
                    MessageBox.Show("Kies eerst een speler om te bewerken.", "Opgelet", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    blnBewerken = False
                    tsbNieuw.Enabled = True
                Else


                    ' The position and team combo boxes replace the plain display, and
                    ' cboEKspelers is hidden while editing.
                    cboPositie.Visible = True
                    cboPloegnaam.Visible = False
                    cboPloegnaam2.Visible = True
                    cboEKspelers.Visible = False
                    txtNaam.Text = ""
                    Label15.Visible = False

                    ' The current position and team are copied from the display text boxes, so the
                    ' edit combo boxes start on the existing values.
                    cboPositie.Text = txtPositie.Text
                    cboPloegnaam2.Text = txtPloeg.Text


                    EnableTabEKspeler()

                    ' cboPositie is filled with clsPositie objects. The position text is later
                    ' turned back into an id with clsPositieDA.GetPositieIdByNaam.
                    For Each positie As clsPositie In clsPositieDA.GetPosities
                        cboPositie.Items.Add(positie)
                    Next


                End If

            Case "tabScores"
                ' Editing a score needs a team, a player and a match day. Each of the three needs
                ' both a selected index and non-empty text, otherwise the edit is refused.
                If cboAlleploegen.SelectedIndex = -1 Or cboAlleploegen.Text = "" Or cboAllespelers.SelectedIndex = -1 Or cboAllespelers.Text = "" Or cboScoresSpeeldagen.SelectedIndex = -1 Or cboScoresSpeeldagen.Text = "" Then
                    MessageBox.Show("Kies eerst een speler om zijn score te bewerken.", "Opgelet", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    blnBewerken = False
                    tsbNieuw.Enabled = True
                Else


                    ' The three selectors are locked so the score being edited cannot change under
                    ' the user. Its match day is copied into cboScoresSpeeldagen2 for the edit.
                    cboAlleploegen.Enabled = False
                    cboAllespelers.Enabled = False
                    cboScoresSpeeldagen.Enabled = False
                    cboScoresSpeeldagen2.Text = cboScoresSpeeldagen.Text
                    btnAnnuleren4.Visible = True

                    EnableTabScore()
                End If

            Case "tabEKPloeg"
                If cboEKPloegen.SelectedIndex = -1 Then
                    MessageBox.Show("Kies eerst een EKploeg om te bewerken.", "Opgelet", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    blnBewerken = False
                    tsbNieuw.Enabled = True
                Else


                    ' Same swap as for participants: the combo box is hidden and a text box,
                    ' preloaded with the selected EK team name, takes its place.
                    btnAnnuleren5.Visible = True
                    cboEKPloegen.Visible = False
                    txtEKPloegNaam.Visible = True
                    txtEKPloegNaam.Enabled = True

                    txtEKPloegNaam.Text = cboEKPloegen.Text


                End If

        End Select
    End Sub

    Private Sub btnAnnuleren2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuleren2.Click
        SetDefault()
    End Sub

    ''' <summary>
    ''' ClearAll runs first. The placeholder text is then set, and the items are replaced by
    ''' clsDeelnemer objects, so Invullen_MCTDlnmr can read the first name from the selected object.
    ''' </summary>
    Sub Opvullen_cboMCTNaam()
        ClearAll()
        cboMCTNaam.Text = "(Kies een naam)"
        cboMCTNaam.Items.Clear()
        For Each deelnemer As clsDeelnemer In clsDeelnemerDA.GetDeelnemers
            cboMCTNaam.Items.Add(deelnemer)
        Next

    End Sub

    Private Sub cboMCTNaam_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMCTNaam.SelectedIndexChanged
        Invullen_MCTDlnmr()

    End Sub

    Private Sub Invullen_MCTDlnmr()
        Dim Dlnmr As clsDeelnemer
        ' The items come from Opvullen_cboMCTNaam and are always clsDeelnemer objects. When the
        ' selection goes back to none there is no participant to show.
        Dlnmr = cboMCTNaam.SelectedItem
        If Dlnmr Is Nothing Then
            Exit Sub
        End If

        txtMCTVnaam.Text = Dlnmr.DlnmrVnaam
    End Sub

    ''' <summary>
    ''' Reset_Posities runs before Set_Posities, so Set_Posities only has to switch on the boxes of
    ''' the new formation.
    ''' </summary>
    Private Sub cboMCTOpstelling_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMCTOpstelling.SelectedIndexChanged
        Reset_Posities()
        Set_Posities(cboMCTOpstelling.Text)
    End Sub

    ''' <summary>
    ''' Every known formation shows eleven boxes. GK, LB, RB, CB, CB2, LM and RM are shown in all
    ''' three. "Klassiek" adds MC, MC2, ST and ST3. "Verdedigend" adds MC, MC2, MC3 and ST2.
    ''' "Aanvallend" adds MC3, ST, ST2 and ST3. Any other text shows no box.
    ''' </summary>
    Private Sub Set_Posities(ByVal Opstelling As String)

        Select Case Opstelling
            Case "Klassiek"
                cboGK.Visible = True
                cboLB.Visible = True
                cboRB.Visible = True
                cboCB.Visible = True
                cboCB2.Visible = True
                cboLM.Visible = True
                cboRM.Visible = True
                cboMC.Visible = True
                cboMC2.Visible = True
                cboST.Visible = True
                cboST3.Visible = True

            Case "Verdedigend"
                cboGK.Visible = True
                cboLB.Visible = True
                cboRB.Visible = True
                cboCB.Visible = True
                cboCB2.Visible = True
                cboLM.Visible = True
                cboRM.Visible = True
                cboMC.Visible = True
                cboMC2.Visible = True
                cboST2.Visible = True
                cboMC3.Visible = True

            Case "Aanvallend"
                cboGK.Visible = True
                cboLB.Visible = True
                cboRB.Visible = True
                cboCB.Visible = True
                cboCB2.Visible = True
                cboLM.Visible = True
                cboRM.Visible = True
                cboMC3.Visible = True
                cboST2.Visible = True
                cboST.Visible = True
                cboST3.Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' All thirteen position boxes are cleared first, so a repeated call does not stack duplicates.
    ''' Each box is then filled by position id. Id "1" fills GK. "2" fills LB and RB. "3" fills CB
    ''' and CB2. "4" fills the five midfield boxes. "5" fills the three ST boxes.
    ''' </summary>
    Sub Opvullen_Opstelling()

        cboGK.Items.Clear()
        cboLB.Items.Clear()
        cboRB.Items.Clear()
        cboCB.Items.Clear()
        cboCB2.Items.Clear()
        cboLM.Items.Clear()
        cboRM.Items.Clear()
        cboMC.Items.Clear()
        cboMC2.Items.Clear()
        cboMC3.Items.Clear()
        cboST.Items.Clear()
        cboST2.Items.Clear()
        cboST3.Items.Clear()

        For Each speler As clsSpeler In clsSpelerDA.GetSpelersByPosId("1")
            cboGK.Items.Add(speler)
        Next

        ' The same clsSpeler object is added to two boxes, so one player can be picked on both
        ' sides at once.
        For Each speler As clsSpeler In clsSpelerDA.GetSpelersByPosId("2")
            cboRB.Items.Add(speler)
            cboLB.Items.Add(speler)
        Next

        For Each speler As clsSpeler In clsSpelerDA.GetSpelersByPosId("3")
            cboCB.Items.Add(speler)
            cboCB2.Items.Add(speler)
        Next

        For Each speler As clsSpeler In clsSpelerDA.GetSpelersByPosId("4")
            cboLM.Items.Add(speler)
            cboRM.Items.Add(speler)
            cboMC.Items.Add(speler)
            cboMC2.Items.Add(speler)
            cboMC3.Items.Add(speler)
        Next

        For Each speler As clsSpeler In clsSpelerDA.GetSpelersByPosId("5")
            cboST.Items.Add(speler)
            cboST2.Items.Add(speler)
            cboST3.Items.Add(speler)
        Next

    End Sub

#Region "MCTPloeg toevoegen"

    Private Function MCTPloegToevoegen() As Boolean
        ' "Ploeg is toegevoegd" appears only when the insert returns normally. Any failure, also
        ' a participant that is no longer found, is told to the user and returns False.
        Try
            ' The participant is found by the name in cboMCTNaam together with the first name in
            ' txtMCTVnaam. The formation is found by its name. Both lookups run before anything is
            ' written.
            Dim Deelnemer As clsDeelnemer = clsDeelnemerDA.GetDeelnemerId(cboMCTNaam.Text, txtMCTVnaam.Text)
            Dim MctPloeg As New clsMCTPloeg
            Dim Opstelling As clsPloegopstelling = clsPloegopstellingDA.GetPloegOpstellingByNaam(cboMCTOpstelling.Text)


            MctPloeg.MCTPlgNaam = txtMCTPloeg.Text
            MctPloeg.MCTPlgOpstellingId = Opstelling.OpstellingId
            MctPloeg.MCTPlgAantalTransfers = txtMCTTransfer.Text
            MctPloeg.MCTPlgVanafSpeeldag = cboMCTVnfSpeeldag.Text
            MctPloeg.MCTDlnmrId = Deelnemer.DlnmrId

            ' The insert is the last step in the Try, so a failed lookup or assignment above skips
            ' it.
            clsMCTPloegDA.VoegMCTPloegToe(MctPloeg)

            MessageBox.Show("Ploeg is toegevoegd")
            Return True

        Catch ex As Exception
            MessageBox.Show("Ploeg werd niet toegevoegd, contacteer de databasebeheerder")
            ' Debug.WriteLine only writes output in a debug build; the user sees only the message
            ' above.
            Debug.WriteLine(ex.Message)
            Return False
        End Try




    End Function

#End Region

#Region "MCTSpeler toevoegen"


    ''' <summary>
    ''' Builds eleven clsMCTPloegspeler records. All of them share the same team id, end match day
    ''' "34" and start match day from cboMCTVnfSpeeldag. The eleven player ids come from the boxes
    ''' that Set_Posities shows for the chosen formation. There is no Try here, so any exception
    ''' goes to the caller.
    ''' </summary>
    Private Sub MCTSpelersToevoegen()
        ' The players get whatever id GetLaatstePloegId returns at this moment. That id is kept in
        ' the form field sLaatstePloegId.
        sLaatstePloegId = clsMCTPloegDA.GetLaatstePloegId()
        Dim MctPloegspeler1 As New clsMCTPloegspeler
        Dim MctPloegspeler2 As New clsMCTPloegspeler
        Dim MctPloegspeler3 As New clsMCTPloegspeler
        Dim MctPloegspeler4 As New clsMCTPloegspeler
        Dim MctPloegspeler5 As New clsMCTPloegspeler
        Dim MctPloegspeler6 As New clsMCTPloegspeler
        Dim MctPloegspeler7 As New clsMCTPloegspeler
        Dim MctPloegspeler8 As New clsMCTPloegspeler
        Dim MctPloegspeler9 As New clsMCTPloegspeler
        Dim MctPloegspeler10 As New clsMCTPloegspeler
        Dim MctPloegspeler11 As New clsMCTPloegspeler


        ' The boxes read in each Case match the boxes Set_Posities shows for that formation. For
        ' example, with "Verdedigend", records 10 and 11 come from cboMC3 and cboST2, and cboST
        ' and cboST3 are not read.
        Select Case cboMCTOpstelling.Text
            Case "Klassiek"
                MctPloegspeler1.MCTPloegId = sLaatstePloegId
                ' The player id is looked up by the box's display text, not taken from the
                ' selected clsSpeler object.
                MctPloegspeler1.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboGK.Text)
                MctPloegspeler1.Totspeeldag = "34"
                MctPloegspeler1.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler2.MCTPloegId = sLaatstePloegId
                MctPloegspeler2.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboLB.Text)
                MctPloegspeler2.Totspeeldag = "34"
                MctPloegspeler2.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler3.MCTPloegId = sLaatstePloegId
                MctPloegspeler3.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboRB.Text)
                MctPloegspeler3.Totspeeldag = "34"
                MctPloegspeler3.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler4.MCTPloegId = sLaatstePloegId
                MctPloegspeler4.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboCB.Text)
                MctPloegspeler4.Totspeeldag = "34"
                MctPloegspeler4.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler5.MCTPloegId = sLaatstePloegId
                MctPloegspeler5.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboCB2.Text)
                MctPloegspeler5.Totspeeldag = "34"
                MctPloegspeler5.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler6.MCTPloegId = sLaatstePloegId
                MctPloegspeler6.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboLM.Text)
                MctPloegspeler6.Totspeeldag = "34"
                MctPloegspeler6.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler7.MCTPloegId = sLaatstePloegId
                MctPloegspeler7.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboRM.Text)
                MctPloegspeler7.Totspeeldag = "34"
                MctPloegspeler7.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler8.MCTPloegId = sLaatstePloegId
                MctPloegspeler8.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboMC.Text)
                MctPloegspeler8.Totspeeldag = "34"
                MctPloegspeler8.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler9.MCTPloegId = sLaatstePloegId
                MctPloegspeler9.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboMC2.Text)
                MctPloegspeler9.Totspeeldag = "34"
                MctPloegspeler9.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler10.MCTPloegId = sLaatstePloegId
                MctPloegspeler10.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboST.Text)
                MctPloegspeler10.Totspeeldag = "34"
                MctPloegspeler10.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler11.MCTPloegId = sLaatstePloegId
                MctPloegspeler11.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboST3.Text)
                MctPloegspeler11.Totspeeldag = "34"
                MctPloegspeler11.Vanafspeeldag = cboMCTVnfSpeeldag.Text

            Case "Verdedigend"
                MctPloegspeler1.MCTPloegId = sLaatstePloegId
                MctPloegspeler1.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboGK.Text)
                MctPloegspeler1.Totspeeldag = "34"
                MctPloegspeler1.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler2.MCTPloegId = sLaatstePloegId
                MctPloegspeler2.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboLB.Text)
                MctPloegspeler2.Totspeeldag = "34"
                MctPloegspeler2.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler3.MCTPloegId = sLaatstePloegId
                MctPloegspeler3.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboRB.Text)
                MctPloegspeler3.Totspeeldag = "34"
                MctPloegspeler3.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler4.MCTPloegId = sLaatstePloegId
                MctPloegspeler4.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboCB.Text)
                MctPloegspeler4.Totspeeldag = "34"
                MctPloegspeler4.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler5.MCTPloegId = sLaatstePloegId
                MctPloegspeler5.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboCB2.Text)
                MctPloegspeler5.Totspeeldag = "34"
                MctPloegspeler5.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler6.MCTPloegId = sLaatstePloegId
                MctPloegspeler6.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboLM.Text)
                MctPloegspeler6.Totspeeldag = "34"
                MctPloegspeler6.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler7.MCTPloegId = sLaatstePloegId
                MctPloegspeler7.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboRM.Text)
                MctPloegspeler7.Totspeeldag = "34"
                MctPloegspeler7.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler8.MCTPloegId = sLaatstePloegId
                MctPloegspeler8.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboMC.Text)
                MctPloegspeler8.Totspeeldag = "34"
                MctPloegspeler8.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler9.MCTPloegId = sLaatstePloegId
                MctPloegspeler9.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboMC2.Text)
                MctPloegspeler9.Totspeeldag = "34"
                MctPloegspeler9.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler10.MCTPloegId = sLaatstePloegId
                MctPloegspeler10.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboMC3.Text)
                MctPloegspeler10.Totspeeldag = "34"
                MctPloegspeler10.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler11.MCTPloegId = sLaatstePloegId
                MctPloegspeler11.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboST2.Text)
                MctPloegspeler11.Totspeeldag = "34"
                MctPloegspeler11.Vanafspeeldag = cboMCTVnfSpeeldag.Text

            Case "Aanvallend"
                MctPloegspeler1.MCTPloegId = sLaatstePloegId
                MctPloegspeler1.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboGK.Text)
                MctPloegspeler1.Totspeeldag = "34"
                MctPloegspeler1.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler2.MCTPloegId = sLaatstePloegId
                MctPloegspeler2.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboLB.Text)
                MctPloegspeler2.Totspeeldag = "34"
                MctPloegspeler2.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler3.MCTPloegId = sLaatstePloegId
                MctPloegspeler3.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboRB.Text)
                MctPloegspeler3.Totspeeldag = "34"
                MctPloegspeler3.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler4.MCTPloegId = sLaatstePloegId
                MctPloegspeler4.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboCB.Text)
                MctPloegspeler4.Totspeeldag = "34"
                MctPloegspeler4.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler5.MCTPloegId = sLaatstePloegId
                MctPloegspeler5.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboCB2.Text)
                MctPloegspeler5.Totspeeldag = "34"
                MctPloegspeler5.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler6.MCTPloegId = sLaatstePloegId
                MctPloegspeler6.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboLM.Text)
                MctPloegspeler6.Totspeeldag = "34"
                MctPloegspeler6.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler7.MCTPloegId = sLaatstePloegId
                MctPloegspeler7.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboRM.Text)
                MctPloegspeler7.Totspeeldag = "34"
                MctPloegspeler7.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler8.MCTPloegId = sLaatstePloegId
                MctPloegspeler8.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboMC3.Text)
                MctPloegspeler8.Totspeeldag = "34"
                MctPloegspeler8.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler9.MCTPloegId = sLaatstePloegId
                MctPloegspeler9.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboST2.Text)
                MctPloegspeler9.Totspeeldag = "34"
                MctPloegspeler9.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler10.MCTPloegId = sLaatstePloegId
                MctPloegspeler10.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboST.Text)
                MctPloegspeler10.Totspeeldag = "34"
                MctPloegspeler10.Vanafspeeldag = cboMCTVnfSpeeldag.Text

                MctPloegspeler11.MCTPloegId = sLaatstePloegId
                MctPloegspeler11.SpelerId = clsSpelerDA.GetSpelerIdByNaam(cboST3.Text)
                MctPloegspeler11.Totspeeldag = "34"
                MctPloegspeler11.Vanafspeeldag = cboMCTVnfSpeeldag.Text
        End Select


        ' The rows are inserted one by one in record order, 1 to 11.
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler1)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler2)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler3)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler4)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler5)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler6)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler7)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler8)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler9)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler10)
        clsMCTPloegspelerDA.VoegMCTPloegspelerToe(MctPloegspeler11)

        ' This message appears only after all eleven insert calls have returned.
        MessageBox.Show("Spelers zijn toegevoegd")

    End Sub

#End Region

    Private Sub btnAnnuleren3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuleren3.Click
        SetDefault()
    End Sub

    ''' <summary>
    ''' The selected team's EKPloegId is stored in txtPloegid. SpelerToevoegen and SpelerWijzigen
    ''' read it from there as EKploegId, so picking a team here sets the team that a saved player
    ''' belongs to.
    ''' </summary>
    Private Sub cboPloegnaam2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPloegnaam2.SelectedIndexChanged
        Dim Ploeg As clsEKploeg
        Ploeg = cboPloegnaam2.SelectedItem

        txtPloegid.Text = Ploeg.EKPloegId
        txtPloeg.Text = cboPloegnaam2.Text
    End Sub

    ''' <summary>
    ''' Builds a new clsSpeler from the form fields. The position id is looked up by name before the
    ''' Try, so a failure in that lookup is not caught here.
    ''' </summary>
    Private Sub SpelerToevoegen()
        Dim Speler As New clsSpeler

        Speler.EKploegId = txtPloegid.Text
        Speler.PositieId = clsPositieDA.GetPositieIdByNaam(cboPositie.Text)
        Speler.SpelerNaam = txtNaamspeler.Text
        Speler.SpelerWaarde = txtWaarde.Text

        Try
            clsSpelerDA.VoegSpelerToe(Speler)
            MessageBox.Show("Deelnemer is toegevoegd")

        Catch ex As Exception
            MessageBox.Show("Speler werd niet toegevoegd, contacteer de databasebeheerder")
            Debug.WriteLine(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Takes the same fields as SpelerToevoegen, plus SpelerId from txtSpelerId to pick the row to
    ''' change. Nothing here catches an exception, so a failure goes to the caller.
    ''' </summary>
    Private Sub SpelerWijzigen()
        Dim Speler As New clsSpeler


        Speler.EKploegId = txtPloegid.Text
        Speler.PositieId = clsPositieDA.GetPositieIdByNaam(cboPositie.Text)
        Speler.SpelerNaam = txtNaamspeler.Text
        Speler.SpelerWaarde = txtWaarde.Text
        Speler.SpelerId = txtSpelerId.Text
        clsSpelerDA.WijzigSpeler(Speler)
        MessageBox.Show("Speler is gewijzigd")

    End Sub

    ''' <summary>
    ''' Deletes the player selected in cboEKspelers by its SpelerId. Any failure is reported with a
    ''' message suggesting the player may still be used by an MCTPloeg.
    ''' </summary>
    Private Sub SpelerVerwijderen()

        Dim Speler As clsSpeler = cboEKspelers.SelectedItem

        Try
            clsSpelerDA.VerwijderSpeler(Speler.SpelerId)
            MessageBox.Show("Deelnemer is verwijderd")

        Catch ex As Exception
            MessageBox.Show("Deelnemer werd niet verwijderd, hij is mogelijk in gebruik door een MCTPloeg")
            Debug.WriteLine(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Sets the placeholder text, then replaces the items with clsEKploeg objects, so
    ''' invullen_speler2gegevens can read EKPloegId from the selected item.
    ''' </summary>
    Sub Opvullen_cboAlleploegen()

        cboAlleploegen.Text = "(Bekijk ploegen)"
        cboAlleploegen.Items.Clear()
        For Each ploeg As clsEKploeg In clsEKploegDA.GetEKploeg
            cboAlleploegen.Items.Add(ploeg)
        Next

    End Sub

    ''' <summary>
    ''' Both the player list and the values are loaded for the same EK team id, taken from the
    ''' selected item.
    ''' </summary>
    Private Sub invullen_speler2gegevens()
        Dim Ploeg As clsEKploeg = cboAlleploegen.SelectedItem

        GetSpelers2(Ploeg.EKPloegId)
        GetWaardes(Ploeg.EKPloegId)

    End Sub

    ''' <summary>
    ''' cboAllespelers is enabled only after a team is chosen and its players are loaded, so the
    ''' player list is never picked from before it is filled.
    ''' </summary>
    Private Sub cboAlleploegen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAlleploegen.SelectedIndexChanged
        invullen_speler2gegevens()
        cboAllespelers.Enabled = True
    End Sub

End Class
