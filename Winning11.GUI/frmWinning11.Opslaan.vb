' Validates and saves the record shown on whichever tab is selected when the save toolbar button
' is clicked. The handler branches on the selected tab's Name. Each branch first requires that the
' form is in edit or new mode (the shared flags blnBewerken and blnNieuw). It then rejects empty
' required fields, runs format or duplicate checks that are collected into one message, and
' finally asks for confirmation before calling that tab's change or add routine and then
' SetDefault. The regex helpers at the end supply the phone, mail and date format checks used by
' the participant tab.
Imports System.Text.RegularExpressions
Imports Winning11.Data
Imports Winning11.DA

Partial Public Class frmWinning11
    Inherits System.Windows.Forms.Form

#Region "Opslaan"

    ''' <summary>
    ''' Tab names that match no Case do nothing. Every Exit Select also ends the handler, because no
    ''' code follows the Select block. The same three-stage pattern repeats per tab (mode guard,
    ''' required fields, then value checks), so a change to the flow usually has to be made in all
    ''' five branches.
    ''' </summary>
    Private Sub tsbOpslaan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpslaan.Click
        'perform checks

        'Deelnemers
        Select Case tabControl.SelectedTab.Name
            Case "tabDeelnemers"
                'Naam, VNaam, Email, Geboortedatum, Adres, TelNr, GemeenteId
                Dim blnGeldig As Boolean
                ' blnGeldig starts True and is only ever set to False. strBoodschap starts as
                ' Nothing, which VB's string + treats as an empty string, so the appends below
                ' need no initial value.
                blnGeldig = True
                Dim strBoodschap As String

                'blnNieuw = 'en blnBewerken mogen niet false zijn
                If blnBewerken = False And blnNieuw = False Then
                    MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                 "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    Exit Select
                End If
                'velden mogen niet leeg zijn
                If txtNaam.Text = "" Or txtVnaam.Text = "" Or txtEmail.Text = "" Or txtGebDatum.Text = "" Or txtAdres.Text = "" Or txtTelnr.Text = "" Or cboGemeente.Text = "" Then
                    MessageBox.Show("Niet alle velden zijn ingevuld.", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    'de velden moeten juist ingevuld zijn.
                    If IsValidMail(txtEmail.Text) = False Then
                        strBoodschap = "Email"
                        blnGeldig = False
                    End If
                    If IsValidDate(txtGebDatum.Text) = False Then
                        ' Each later failure is appended after a line break. If only the date is
                        ' wrong, strBoodschap becomes vbCrLf followed by "Geboortedatum".
                        strBoodschap = strBoodschap + vbCrLf + "Geboortedatum"
                        blnGeldig = False
                    End If
                    If IsValidTelNr(txtTelnr.Text) = False Then
                        strBoodschap = strBoodschap + vbCrLf + "Telefoonnummer"
                        blnGeldig = False
                    End If
                    ' Saving looks the municipality up by this text, so it must be one of the list.
                    If cboGemeente.FindStringExact(cboGemeente.Text) = -1 Then
                        strBoodschap = strBoodschap + vbCrLf + "Gemeente"
                        blnGeldig = False
                    End If
                End If
                ' Reached only when every required field was filled, so False here means a format
                ' or municipality check failed.
                If blnGeldig = False Then
                    MessageBox.Show("U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & strBoodschap, _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    ''Opslaan
                    'bewerkte velden opslaan
                    If blnBewerken Then
                        ' Yes calls DeelnemerWijzigen before SetDefault. No skips the change but
                        ' still calls SetDefault, so declining leads to the same follow-up as
                        ' saving.
                        If MessageBox.Show("Wilt u de wijzigingen opslaan?", "Opslaan bevestigen!", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            DeelnemerWijzigen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                        'of nieuwe persoon toevoegen
                    ElseIf blnNieuw Then
                        ' The add path mirrors the change path: DeelnemerToevoegen runs only on
                        ' Yes, and SetDefault runs on either answer.
                        If MessageBox.Show("Wilt u de persoon toevoegen?", "Opslaan bevestigen!", _
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            DeelnemerToevoegen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                    Else 'geen opeenvolgende knoppenklikken
                        MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    End If

                End If
                'MCTPloeg
            Case "tabMCTPloeg"
                ' The team branch keeps its own blnGeldig and strBoodschap, declared inside this
                ' Case just as in the other branches.
                Dim blnGeldig As Boolean
                blnGeldig = True
                Dim strBoodschap As String

                'blnNieuw = 'en blnBewerken mogen niet false zijn
                If blnBewerken = False And blnNieuw = False Then
                    MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                 "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    Exit Select
                End If
                'velden mogen niet leeg zijn
                If txtMCTPloeg.Text = "" Or cboMCTNaam.Text = "" Or txtMCTVnaam.Text = "" Or cboMCTOpstelling.Text = "" Or cboMCTVnfSpeeldag.Text = "" Then
                    MessageBox.Show("Niet alle velden zijn ingevuld.", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    'de velden moeten juist ingevuld zijn.
                    Select Case cboMCTOpstelling.Text
                        Case "Klassiek"
                            ' Eleven boxes are required for this formation: cboGK, cboCB, cboCB2,
                            ' cboLB, cboRB, cboLM, cboRM, cboMC, cboMC2, cboST and cboST3. Any
                            ' empty one adds a single line to the message; duplicates are only
                            ' compared once all are filled.
                            If cboGK.Text = "" Or cboCB.Text = "" Or cboCB2.Text = "" Or cboLB.Text = "" Or cboRB.Text = "" Or _
                            cboLM.Text = "" Or cboRM.Text = "" Or cboMC.Text = "" Or cboMC2.Text = "" Or _
                            cboST.Text = "" Or cboST3.Text = "" Then
                                strBoodschap = strBoodschap + vbCrLf + "Klassieke opstelling velden"
                                blnGeldig = False
                            Else
                                ' Pairs are compared by exact, case-sensitive text. The pairs are
                                ' cboRB with cboLB, cboCB with cboCB2, every pair of the four
                                ' boxes cboLM, cboMC, cboMC2 and cboRM (six pairs), and cboST with
                                ' cboST3.
                                If cboRB.Text = cboLB.Text _
                                    Or cboCB.Text = cboCB2.Text _
                                    Or cboLM.Text = cboMC.Text _
                                    Or cboLM.Text = cboMC2.Text _
                                    Or cboLM.Text = cboRM.Text _
                                    Or cboMC.Text = cboMC2.Text _
                                    Or cboMC.Text = cboRM.Text _
                                    Or cboMC2.Text = cboRM.Text _
                                    Or cboST.Text = cboST3.Text Then
                                    strBoodschap = strBoodschap + vbCrLf + "2 dezelde spelers zijn niet toegelaten"
                                    blnGeldig = False
                                End If
                            End If
                        Case "Aanvallend"
                            ' This formation uses cboMC3 and cboST2 in place of cboMC and cboMC2,
                            ' still eleven boxes in all including cboGK.
                            If cboGK.Text = "" Or cboCB.Text = "" Or cboCB2.Text = "" Or cboLB.Text = "" Or cboRB.Text = "" Or _
                                cboLM.Text = "" Or cboRM.Text = "" Or cboMC3.Text = "" Or cboST2.Text = "" Or _
                                cboST.Text = "" Or cboST3.Text = "" Then
                                strBoodschap = strBoodschap + vbCrLf + "Aanvallende opstelling velden"
                                blnGeldig = False
                            Else
                                ' The pairs are cboRB with cboLB, cboCB with cboCB2, all three
                                ' pairs of cboLM, cboMC3 and cboRM, and all three pairs of cboST,
                                ' cboST2 and cboST3.
                                If cboRB.Text = cboLB.Text _
                                    Or cboCB.Text = cboCB2.Text _
                                    Or cboLM.Text = cboMC3.Text _
                                    Or cboLM.Text = cboRM.Text _
                                    Or cboMC3.Text = cboRM.Text _
                                    Or cboST.Text = cboST2.Text _
                                    Or cboST.Text = cboST3.Text _
                                    Or cboST2.Text = cboST3.Text Then
                                    strBoodschap = strBoodschap + vbCrLf + "2 dezelde spelers zijn niet toegelaten"
                                    blnGeldig = False
                                End If
                            End If
                        Case "Verdedigend"
                            ' This formation fills five midfield boxes (cboLM, cboMC, cboMC2,
                            ' cboMC3, cboRM) and cboST2 as its only attacking box, again eleven in
                            ' all.
                            If cboGK.Text = "" Or cboCB.Text = "" Or cboCB2.Text = "" Or cboLB.Text = "" Or cboRB.Text = "" Or _
                                cboLM.Text = "" Or cboRM.Text = "" Or cboMC.Text = "" Or cboMC2.Text = "" Or cboMC3.Text = "" _
                                Or cboST2.Text = "" Then
                                strBoodschap = strBoodschap + vbCrLf + "Verdedigende opstelling velden"
                                blnGeldig = False
                            Else
                                ' The pairs are cboRB with cboLB, cboCB with cboCB2, and all ten
                                ' pairs among the five midfield boxes. cboST2 has no partner, so
                                ' it is not compared.
                                If cboRB.Text = cboLB.Text _
                                        Or cboCB.Text = cboCB2.Text _
                                        Or cboLM.Text = cboMC.Text _
                                        Or cboLM.Text = cboMC2.Text _
                                        Or cboLM.Text = cboRM.Text _
                                        Or cboLM.Text = cboMC3.Text _
                                        Or cboMC.Text = cboMC2.Text _
                                        Or cboMC.Text = cboMC3.Text _
                                        Or cboMC.Text = cboRM.Text _
                                        Or cboMC2.Text = cboMC3.Text _
                                        Or cboMC2.Text = cboRM.Text _
                                        Or cboMC3.Text = cboRM.Text Then
                                    strBoodschap = strBoodschap + vbCrLf + "2 dezelde spelers zijn niet toegelaten"
                                    blnGeldig = False
                                End If
                            End If
                    End Select

                End If
                ' When set, blnGeldig is False because of a formation check, since an empty
                ' required field has already left the Select.
                If blnGeldig = False Then
                    MessageBox.Show("U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & strBoodschap, _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    ''Opslaan
                    'bewerkte velden opslaan
                    If blnBewerken Then
                        If MessageBox.Show("Wilt u de wijzigingen opslaan?", "Opslaan bevestigen!", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            DeelnemerWijzigen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                        'of nieuwe persoon toevoegen
                    ElseIf blnNieuw Then
                        ' Unlike the other branches, the add path here stores two kinds of
                        ' records, so its outcome is tested before the second step.
                        If MessageBox.Show("Wilt u de MCTPloeg aanmaken?", "Opslaan bevestigen!", _
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            ' Runs only after Yes. The team record is added before its players, and
                            ' they are added only once the team is stored.
                            If MCTPloegToevoegen() Then
                                MCTSpelersToevoegen()
                            End If
                            ' SetDefault runs whether or not MCTPloegToevoegen reported success,
                            ' so a failed team insert leaves the form in the same state as a
                            ' successful one.
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                    Else 'geen opeenvolgende knoppenklikken
                        MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    End If
                End If
                'EKSpeler
            Case "tabEKSpeler"
                ' The player branch follows the same mode guard, required-field and value-check
                ' sequence, with a single value check.
                Dim blnGeldig As Boolean
                blnGeldig = True
                Dim strBoodschap As String

                'blnNieuw = 'en blnBewerken mogen niet false zijn
                If blnBewerken = False And blnNieuw = False Then
                    MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                 "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    Exit Select
                End If
                'velden mogen niet leeg zijn
                If cboPloegnaam2.Text = "" Or txtNaamspeler.Text = "" Or cboPositie.Text = "" Or txtPloeg.Text = "" Or txtWaarde.Text = "" Then
                    MessageBox.Show("Niet alle velden zijn ingevuld.", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    'de velden moeten juist ingevuld zijn.
                    If IsNumeric(txtWaarde.Text) = False Then
                        strBoodschap = "Waarde"
                        blnGeldig = False
                    End If
                End If
                If blnGeldig = False Then
                    MessageBox.Show("U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & strBoodschap, _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    ''Opslaan
                    'bewerkte velden opslaan
                    If blnBewerken Then
                        If MessageBox.Show("Wilt u de wijzigingen opslaan?", "Opslaan bevestigen!", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            ' Yes calls SpelerWijzigen and then SetDefault; No only calls
                            ' SetDefault.
                            SpelerWijzigen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                        'of nieuwe persoon toevoegen
                    ElseIf blnNieuw Then
                        If MessageBox.Show("Wilt u de speler toevoegen?", "Opslaan bevestigen!", _
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            ' SpelerToevoegen runs only after Yes. Either answer ends in
                            ' SetDefault.
                            SpelerToevoegen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                    Else 'geen opeenvolgende knoppenklikken
                        MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    End If

                End If
                'Scores
            Case "tabScores"
                ' The scores branch needs both a chosen list entry and numeric point values.
                Dim blnGeldig As Boolean
                blnGeldig = True
                Dim strBoodschap As String

                'blnNieuw = 'en blnBewerken mogen niet false zijn
                If blnBewerken = False And blnNieuw = False Then
                    MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                 "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    Exit Select
                End If
                'alles ingevuld ?
                'velden mogen niet leeg zijn
                If cboAlleploegen.SelectedIndex = -1 Or cboAlleploegen.Text = "" Or cboAllespelers.SelectedIndex = -1 Or cboAllespelers.Text = "" Or _
                    cboScoresSpeeldagen2.Text = "Kies een speeldag" Or cboScoresSpeeldagen2.Text = "" Or txtPuntenGoal.Text = "" Or txtPuntenAanbieder.Text = "" Or _
                txtPunten45min.Text = "" Or txtPuntenCleansheet.Text = "" Or txtStrafpuntenTegen.Text = "" Then
                    MessageBox.Show("Niet alle velden zijn ingevuld.", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    'de velden moeten juist ingevuld zijn.
                    If IsNumeric(txtPuntenGoal.Text) = False Then
                        strBoodschap = strBoodschap + vbCrLf + "Punten goal waarde"
                        blnGeldig = False
                    End If
                    If IsNumeric(txtPuntenAanbieder.Text) = False Then
                        strBoodschap = strBoodschap + vbCrLf + "Punten aanbieder waarde"
                        blnGeldig = False
                    End If
                    If IsNumeric(txtPunten45min.Text) = False Then
                        strBoodschap = strBoodschap + vbCrLf + "Punten 45min waarde"
                        blnGeldig = False
                    End If
                    If IsNumeric(txtPuntenCleansheet.Text) = False Then
                        strBoodschap = strBoodschap + vbCrLf + "Punten cleansheet waarde"
                        blnGeldig = False
                    End If
                    If IsNumeric(txtStrafpuntenTegen.Text) = False Then
                        strBoodschap = strBoodschap + vbCrLf + "Strafpunten tegen waarde"
                        blnGeldig = False
                    End If
                End If
                If blnGeldig = False Then
                    MessageBox.Show("U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & strBoodschap, _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    ''Opslaan
                    'bewerkte velden opslaan
                    If blnBewerken Then
                        If MessageBox.Show("Wilt u de wijzigingen opslaan?", "Opslaan bevestigen!", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            ' Yes calls ScoreWijzigen and then SetDefault; No only calls
                            ' SetDefault.
                            ScoreWijzigen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                        'of nieuwe persoon toevoegen
                    ElseIf blnNieuw Then
                        If MessageBox.Show("Wilt u de score toevoegen?", "Opslaan bevestigen!", _
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            ' ScoreToevoegen runs only after Yes, and SetDefault follows either
                            ' answer.
                            ScoreToevoegen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                    Else 'geen opeenvolgende knoppenklikken
                        MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    End If

                End If
                'EKPloeg
            Case "tabEKPloeg"
                ' The EK team branch has a single input, the team name.
                Dim blnGeldig As Boolean
                blnGeldig = True
                Dim strBoodschap As String

                'blnNieuw = 'en blnBewerken mogen niet false zijn
                If blnBewerken = False And blnNieuw = False Then
                    MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                 "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    Exit Select
                End If
                'velden mogen niet leeg zijn
                If txtEKPloegNaam.Text = "" Then
                    MessageBox.Show("Niet alle velden zijn ingevuld.", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    'de velden moeten juist ingevuld zijn.
                    If IsNumeric(txtEKPloegNaam.Text) Then
                        strBoodschap = "Geen getallen AUB"
                        blnGeldig = False
                    End If
                End If
                If blnGeldig = False Then
                    MessageBox.Show("U heeft de volgende velden niet of niet correct ingevuld : " & vbCrLf & strBoodschap, _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Select
                Else
                    ''Opslaan
                    'bewerkte velden opslaan
                    If blnBewerken Then
                        If MessageBox.Show("Wilt u de wijzigingen opslaan?", "Opslaan bevestigen!", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            ' Yes calls EKPloegWijzigen and then SetDefault; No only calls
                            ' SetDefault.
                            EKPloegWijzigen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                        'of nieuwe persoon toevoegen
                    ElseIf blnNieuw Then
                        If MessageBox.Show("Wilt u de EKPloeg toevoegen?", "Opslaan bevestigen!", _
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            ' EKPloegToevoegen runs only after Yes, and SetDefault follows either
                            ' answer.
                            EKPloegToevoegen()
                            SetDefault()
                        Else
                            SetDefault()
                        End If
                    Else 'geen opeenvolgende knoppenklikken
                        MessageBox.Show("Voor u iets kan opslaan moet u op de knop 'bewerken' klikken of op de knop 'nieuw'.", _
                                    "Opgelet", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
                    End If

                End If
        End Select

    End Sub

#End Region

#Region "Methodes"

    ''' <summary>
    ''' The pattern requires the whole string to be a 0, then one or two digits, then three groups
    ''' of two to three, two and two digits. Each group follows a separator, and each separator may
    ''' be a dot or a slash independently of the others. For example, "053/45.67.89" passes, as does
    ''' "09/123.45.67". A first group of three digits after the 0, as in "0123/45.67.89", fails
    ''' because the separator must follow at most two digits.
    ''' </summary>
    Public Function IsValidTelNr(ByVal strIn As String) As Boolean
        'Checks if a phone number in the form 0xxx/xx.xx.xx is a valid one.

        Return Regex.IsMatch( _
            strIn, _
            "^0\d{1,2}[\./]\d{2,3}[\./]\d{2}[\./]\d{2}$" _
                            )
    End Function

    Public Function IsValidMail(ByVal strIn As String) As Boolean
        'Checks if a string is a valid mail address.

        Return Regex.IsMatch( _
            strIn, _
            "^([0-9a-zA-Z]([-.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$" _
                            )
    End Function

    ''' <summary>
    ''' Checks only the shape day/month/year with slashes, with nothing before or after it: day 1-31
    ''' and month 1-12, each with an optional leading zero, and a year from 1900 to 2099.
    ''' "5/6/1985" passes. Day and month are checked apart from each other, so "31/02/1985" passes
    ''' too.
    ''' </summary>
    Public Function IsValidDate(ByVal strIn As String) As Boolean
        'Checks if an input like 12/06/1985 is an valid date

        Return Regex.IsMatch( _
            strIn, _
            "^(0?[1-9]|[12][0-9]|3[01])[/](0?[1-9]|1[012])[/](19|20)\d\d$" _
                            )
    End Function

#End Region

End Class
