' Code for the scores and team screens of the form. Choosing a player in cboAllespelers clears the
' score boxes, shows the player's id, value and position, and loads the matchday list. Choosing a
' matchday in cboScoresSpeeldagen then fills the date and the five score boxes from clsScoresDA. A
' second matchday list, cboScoresSpeeldagen2, only fills the date, and its text becomes the
' SpeeldagId when a score is added or changed. The add, change and delete helpers build objects
' from the text boxes, pass them to the DA classes and report the result in a message box.
Imports Winning11.DA
Imports Winning11.Data
Imports System.Diagnostics

Partial Public Class frmWinning11
    Inherits System.Windows.Forms.Form

    Private Sub GetWaardes(ByVal sEKPloegId As String)
        ' The budget box shows whatever GetSpelersWaardes returns for this team id, with no
        ' formatting.
        txtBudget.Text = clsSpelerDA.GetSpelersWaardes(sEKPloegId)
    End Sub

    Private Sub GetSpelers2(ByVal sEKId As String)
        ' Clearing first stops a reload from adding the same players twice.
        cboAllespelers.Items.Clear()
        For Each aSpeler As clsSpeler In clsSpelerDA.GetSpelersByEKId(sEKId)
            ' Set inside the loop, so the prompt only appears when at least one player is
            ' returned; an empty result keeps the old text.
            cboAllespelers.Text = "(Bekijk spelers)"
            cboAllespelers.Items.Add(aSpeler)
        Next
    End Sub

#Region "Invullen van leeg leven als men nieuwe speeldag zal opmaken"

    Private Sub cboAllespelers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAllespelers.SelectedIndexChanged
        clear_beheerscores()
        ' Needs a selected player, because aSpeler is used straight away with no Nothing check.
        Dim aSpeler As clsSpeler = CType(cboAllespelers.SelectedItem, clsSpeler)
        txtScoresSpelerId.Text = aSpeler.SpelerId
        invullen_speeldagen()
        invullen_Scorespelergegevens()
        cboScoresSpeeldagen.Enabled = True
    End Sub

    Private Sub clear_beheerscores()
        txtPuntenGoal.Text = ""
        txtPuntenAanbieder.Text = ""
        txtPunten45min.Text = ""
        txtPuntenCleansheet.Text = ""
        txtStrafpuntenTegen.Text = ""
    End Sub

    Private Sub invullen_speeldagen()
        cboScoresSpeeldagen.Items.Clear()
        ' The list holds clsScores objects and shows each one through its ToString text.
        For Each aScore As clsScores In clsScoresDA.GetSpeeldag()
            cboScoresSpeeldagen.Text = "(Bekijk speeldagen)"
            cboScoresSpeeldagen.Items.Add(aScore)
        Next
    End Sub

    Private Sub invullen_Scorespelergegevens()
        Dim aSpeler As clsSpeler = CType(cboAllespelers.SelectedItem, clsSpeler)
        txtScoreWaarde.Text = aSpeler.SpelerWaarde & " Miljoen"
        GetPositieNaam(aSpeler.PositieId)
    End Sub


#End Region

#Region "Code voor het instellen van de datum automatisch bij de speeldag"

    Private Sub cboScoresSpeeldagen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScoresSpeeldagen.SelectedIndexChanged
        ' The boxes are cleared first because GetScores writes them only when rows come back, so
        ' without this the previous matchday's points would stay.
        clear_beheerscores()
        txtSpeeldatum.Text = ""
        invullen_speeldag()
        invullen_scores()
    End Sub

    Private Sub invullen_speeldag()
        Dim aSpeeldag As clsScores = CType(cboScoresSpeeldagen.SelectedItem, clsScores)
        GetSpeeldag(aSpeeldag.SpeeldagId)
    End Sub

    Private Sub invullen_speeldag2()
        Dim aSpeeldag As clsSpeeldag = CType(cboScoresSpeeldagen2.SelectedItem, clsSpeeldag)
        GetSpeeldag(aSpeeldag.SpeeldagId)
    End Sub

    Private Sub GetSpeeldag(ByVal sSplDag As String)
        ' Each row overwrites the date, so the last row wins; with no rows the date stays empty
        ' because the caller cleared it.
        For Each aSpeeldagDatum As clsSpeeldag In clsSpeeldagDA.GetSpeeldagById(sSplDag)
            txtSpeeldatum.Text = aSpeeldagDatum.StartDatum
        Next
    End Sub
#End Region

#Region "Invullen van de andere textboxen akkoord met de spelerId"

    Private Sub invullen_scores()
        ' ophalen van de waarde in de text box die akkoord is met het corresponderende attribuut in de database
        Dim aSpeler As clsSpeler = CType(cboAllespelers.SelectedItem, clsSpeler)
        ' The matchday id passed here is the selected item's ToString text, the same string the
        ' list shows.
        GetScores(aSpeler.SpelerId, cboScoresSpeeldagen.SelectedItem.ToString)
    End Sub

    Private Sub GetScores(ByVal sSplrId As String, ByVal sSpldagId As String)
        ' With more than one matching row, the values of the last row remain in the boxes.
        For Each aScores As clsScores In clsScoresDA.GetScoresBySPLRId(sSplrId, sSpldagId)
            txtPuntenGoal.Text = aScores.PuntenGoal
            txtPuntenAanbieder.Text = aScores.PuntenAanbieder
            txtPunten45min.Text = aScores.Punten45Min
            txtPuntenCleansheet.Text = aScores.PuntenCleanSheet
            txtStrafpuntenTegen.Text = aScores.Strafpunten
        Next
    End Sub


#End Region

#Region "Clear"

    Private Sub btnAnnuleren4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuleren4.Click
        ' Both cancel buttons reset the form through SetDefault.
        SetDefault()
    End Sub

#End Region
#Region "Code voor het instellen van de datum automatisch bij de Scores2"

    Private Sub cboScoresSpeeldagen2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboScoresSpeeldagen2.SelectedIndexChanged
        txtSpeeldatum.Text = ""
        invullen_speeldag2()
    End Sub


#End Region
#Region "Score toevoegen"

    Private Sub ScoreToevoegen()

        Dim aScore As New clsScores
        Dim aSpeler As clsSpeler = CType(cboAllespelers.SelectedItem, clsSpeler)

        aScore.PuntenGoal = txtPuntenGoal.Text
        aScore.PuntenAanbieder = txtPuntenAanbieder.Text
        aScore.Punten45Min = txtPunten45min.Text
        aScore.PuntenCleanSheet = txtPuntenCleansheet.Text
        aScore.Strafpunten = txtStrafpuntenTegen.Text

        aScore.SpelerId = aSpeler.SpelerId
        ' The matchday comes from cboScoresSpeeldagen2, while ScoreVerwijderen uses the text of
        ' cboScoresSpeeldagen.
        aScore.SpeeldagId = cboScoresSpeeldagen2.Text

        Try
            clsScoresDA.VoegScoreToe(aScore)
            MessageBox.Show("Score is toegevoegd")
        Catch ex As Exception
            MessageBox.Show("Score werd niet toegevoegd, contacteer de databasebeheerder")
            Debug.WriteLine(ex.Message)
        End Try
    End Sub


    Private Sub ScoreWijzigen()
        Dim aScore As New clsScores
        Dim aSpeler As clsSpeler = CType(cboAllespelers.SelectedItem, clsSpeler)

        aScore.PuntenGoal = txtPuntenGoal.Text
        aScore.PuntenAanbieder = txtPuntenAanbieder.Text
        aScore.Punten45Min = txtPunten45min.Text
        aScore.PuntenCleanSheet = txtPuntenCleansheet.Text
        aScore.Strafpunten = txtStrafpuntenTegen.Text

        aScore.SpelerId = aSpeler.SpelerId
        aScore.SpeeldagId = cboScoresSpeeldagen2.Text

        ' Unlike adding and deleting, this call has no Try, so a data layer exception goes to the
        ' caller and no message is shown.
        clsScoresDA.WijzigScore(aScore)
        MessageBox.Show("Score is gewijzigd")
    End Sub


    Private Sub ScoreVerwijderen()
        Dim aSpeler As clsSpeler = CType(cboAllespelers.SelectedItem, clsSpeler)

        Try
            ' The score to delete is found by the player's id and the text of the first matchday
            ' list.
            clsScoresDA.VerwijderScore(aSpeler.SpelerId, cboScoresSpeeldagen.Text)
            MessageBox.Show("Score is verwijderd")
        Catch ex As Exception
            MessageBox.Show("Score werd niet verwijderd, contacteer de databasebeheerder")
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

#End Region

#Region "Invullen van het id op basis van de naam van de ekploeg"

    Private Sub cboEKPloegen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEKPloegen.SelectedIndexChanged
        Dim aEkPloeg As clsEKploeg = CType(cboEKPloegen.SelectedItem, clsEKploeg)
        ' The id shown here is the one EKPloegWijzigen later sends with the new name.
        txtEKPloegId.Text = aEkPloeg.EKPloegId
    End Sub

#End Region
#Region "EKPloeg toevoegen"

    Private Sub btnAnnuleren5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuleren5.Click
        SetDefault()
    End Sub

    Private Sub EKPloegToevoegen()

        Dim aEKPloeg As New clsEKploeg
        ' Only the name is filled in, so the new team gets no id from the form.
        aEKPloeg.Ploegnaam = txtEKPloegNaam.Text

        Try
            clsEKploegDA.VoegEKPloegToe(aEKPloeg)
            MessageBox.Show("EKPloeg is toegevoegd")
        Catch ex As Exception
            MessageBox.Show("EKPloeg werd niet toegevoegd, contacteer de databasebeheerder")
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub EKPloegWijzigen()

        Dim aEKPloeg As New clsEKploeg
        ' The team keeps the id that choosing it in cboEKPloegen put in txtEKPloegId.
        aEKPloeg.EKPloegId = txtEKPloegId.Text
        aEKPloeg.Ploegnaam = txtEKPloegNaam.Text

        Try
            clsEKploegDA.WijzigEKPloeg(aEKPloeg)
            MessageBox.Show("EKPloeg is gewijzigd")
        Catch ex As Exception
            MessageBox.Show("EKPloeg werd niet gewijzigd, contacteer de databasebeheerder")
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

#End Region

End Class
