''' <summary>
''' Runs a number-guessing game in one window. The player picks a range, either from preset radio
''' buttons or from two typed bounds, and the form draws a hidden target and answers each proposal
''' with too small, too big or found. The fields min and max hold that range. The load handler, the
''' radio handler, the bound text boxes and VerifMax all share them, and VerifMax keeps max above
''' min. Btn_Genere_Click has to run before BtnProposer_Click because it draws the target and
''' enables proposing. A win or a revealed answer leads to Recommencer, which either resets for a
''' new game and updates the average score or calls Fermer to close the form.
''' </summary>
Public Class Frm_Myst
    Dim message As String
    Dim nbreProposeEntier As Integer
    Dim nbreProposeDecimal As Double
    Dim min As Integer, max As Integer
    Dim iTargetNumber As Integer
    Dim dTargetNumberDecim As Double
    Dim iGuessCount As Integer
    Dim iTotalGuessCount As Integer
    Dim nbreDePartie As Integer
    Dim sInput As String
    ''' <summary>
    ''' Read once from the installed UI culture. It is only shown to the player in decimal mode and
    ''' has no effect on how proposals are parsed.
    ''' </summary>
    Dim sDecimalSeparator As String = My.Computer.Info.InstalledUICulture.NumberFormat.NumberDecimalSeparator
    Dim objRandom As New System.Random()

    Private Sub Frm_myst_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LblCheatDeci.Text = ""
        LblCheatEntier.Text = ""
        LblDeciSeparator.Text = ""
        iTargetNumber = 0
        dTargetNumberDecim = 0
        iGuessCount = 0
        iTotalGuessCount = 0
        nbreDePartie = 1
        Text = "Le nombre mystère  :-: Partie n°" & nbreDePartie
        ' The form is shown before the rules dialog so the main window is already visible behind
        ' that modal dialog.
        Show()
        If My.Settings.AfficheRegles Then Frm_Regles.ShowDialog()

        If CheckBoxChoixBornes.Checked Then
            If Not String.IsNullOrEmpty(ExtendedTextboxMin.Text) AndAlso IsNumeric(ExtendedTextboxMin.Text) Then
                Try
                    ' AllowThousands accepts group separators such as "1 000" but no sign or
                    ' surrounding spaces. So "-5" passes IsNumeric yet makes Parse throw, and so
                    ' does a value beyond the Integer range; the catch reports it and leaves Load
                    ' early.
                    min = Integer.Parse(ExtendedTextboxMin.Text, Globalization.NumberStyles.AllowThousands)
                Catch ex As Exception
                    MsgBox("Problème avec la conversion de la borne inférieure." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            End If
            If Not String.IsNullOrEmpty(ExtendedTextboxMax.Text) AndAlso IsNumeric(ExtendedTextboxMax.Text) Then
                Try
                    max = Integer.Parse(ExtendedTextboxMax.Text, Globalization.NumberStyles.AllowThousands)
                Catch ex As Exception
                    MsgBox("Problème avec la conversion de la borne supérieure." & vbCrLf & ex.Message)
                    Exit Sub
                End Try
            End If
            ' VerifMax runs only after both boxes have been read, so a max still at its default
            ' does not yet raise the warning.
            Call VerifMax()
        Else
            Call MinMaxFromRadioButtons()
        End If
        ' The Min box parses its text on TextChanged and the Max box when it is validated, so the
        ' grouped digits from FormatNumber must parse back under AllowThousands.
        Call AfficheMinMax()
    End Sub

    Private Sub AfficheMinMax()
        ' Formats with zero decimals and digit grouping, so 10000 shows as "10 000" or "10,000"
        ' depending on the culture.
        ExtendedTextboxMin.Text = FormatNumber(min, 0, TriState.True, TriState.False, TriState.True)
        ExtendedTextboxMax.Text = FormatNumber(max, 0, TriState.True, TriState.False, TriState.True)
    End Sub

    Private Sub Frm_myst_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dispose()
    End Sub

    ''' <summary>
    ''' ChrW(7) and ChrW(21) are the control characters produced by Ctrl+G and Ctrl+U. Ctrl+G hides
    ''' the two labels that show the target, and Ctrl+U shows them again.
    ''' </summary>
    Private Sub Frm_myst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' UnLock CheatMod
        If e.KeyChar.Equals(ChrW(7)) Then  ' CTRL g
            LblCheatEntier.Visible = False
            LblCheatDeci.Visible = False
            e.Handled = True
        End If

        If e.KeyChar.Equals(ChrW(21)) Then  ' CTRL u
            LblCheatEntier.Visible = True
            LblCheatDeci.Visible = True
            e.Handled = True
            ' These bounds are written without grouping. Setting the Min text also raises its
            ' TextChanged handler, which parses min again and calls VerifMax.
            ExtendedTextboxMax.Text = max.ToString
            ExtendedTextboxMin.Text = min.ToString
        End If
    End Sub

    ''' <summary>
    ''' Divides the guesses of finished games by nbreDePartie. Recommencer adds to the total before
    ''' it increments the game count, so the two match: 5 guesses then 3 gives 8 / 2 = 4. Math.Round
    ''' rounds halves to even, so 7 / 2 = 3.5 becomes 4 while 5 / 2 = 2.5 becomes 2.
    ''' </summary>
    Private Function MoyScore() As Double
        Return Math.Round(iTotalGuessCount / nbreDePartie)
    End Function

    Private Function DeciSeparation() As String
        Dim message As String
        If sDecimalSeparator = "," Then
            message = "Le séparateur décimal est la virgule."
        ElseIf sDecimalSeparator = "." Then
            message = "Le séparateur décimal est le point."
        Else
            ' Any other separator is shown as the raw string, without a sentence around it.
            message = sDecimalSeparator  ' Dans le cas où la config est bizarre (rare)
        End If
        Return message
    End Function

    ''' <summary>
    ''' Only sets min and max. The text boxes are refreshed by callers that go on to call
    ''' AfficheMinMax. If no radio button is checked, the previous bounds stay as they are.
    ''' </summary>
    Private Sub MinMaxFromRadioButtons()
        LblDeciSeparator.Text = "" ' Pour cacher le séparateur décimal
        If RadioButton1.Checked Then
            ' 0 à 20
            min = 0
            max = 20
        ElseIf RadioButton2.Checked Then
            ' 20 à 50
            min = 20
            max = 50
        ElseIf RadioButton3.Checked Then
            ' 50 à 100
            min = 50
            max = 100
        ElseIf RadioButton4.Checked Then
            ' 100 à 1000
            min = 100
            max = 1000
        ElseIf RadioButton5.Checked Then
            ' 1000 à 10000
            min = 1000
            max = 10000
        ElseIf RadioButton6.Checked Then
            ' 10000 à 999999999
            min = 10000
            max = 999999999
        ElseIf RadioButton7.Checked Then
            ' Décimal
            LblDeciSeparator.Text = DeciSeparation()

            ' 0 à 100.00 max, 3 décimales
            min = 0
            max = 100
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button that loses the check as well as the one that gains it.
    ''' Each call reads whichever button is currently checked.
    ''' </summary>
    Private Sub RadioButtons_TailleNbre_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged,
        RadioButton6.CheckedChanged,
        RadioButton5.CheckedChanged,
        RadioButton4.CheckedChanged,
        RadioButton3.CheckedChanged,
        RadioButton2.CheckedChanged,
        RadioButton1.CheckedChanged
        MinMaxFromRadioButtons()
        Call AfficheMinMax()
        Btn_Genere.Focus()
    End Sub

    Private Sub Btn_Genere_Click(sender As Object, e As EventArgs) Handles Btn_Genere.Click
        LblCheatDeci.Text = ""
        LblCheatEntier.Text = ""

        ' The player cannot change the mode during a game, because GrpBxReglage is disabled below
        ' until Recommencer enables it again.
        If RadioButton7.Checked Then

            ' objRandom.Next(Min, Max + 1) retourne un Integer
            ' objRandom.NextDouble() retourne un Double entre 0 (inclus) et 1 (exclus)
            dTargetNumberDecim = Math.Round(objRandom.Next(min, max) + objRandom.NextDouble(), 3)
            ' The answer is written into the cheat labels here, but it only becomes visible after
            ' Ctrl+U.
            LblCheatDeci.Text = dTargetNumberDecim.ToString

        Else
            ' max + 1 makes the upper bound inclusive, so the 0 to 20 preset can draw 20 itself.
            iTargetNumber = objRandom.Next(min, max + 1)
            LblCheatEntier.Text = iTargetNumber.ToString
        End If

        LblFeedback.Text = "L'ordinateur a tiré un nombre. Trouve-le !"
        Btn_Genere.Enabled = False
        GrpBxReglage.Enabled = False
        BtnProposer.Enabled = True
        TxtBxProposition.Focus()
        ' Setting AcceptButton lets Enter submit a proposal while the text box has focus.
        AcceptButton = BtnProposer
        BtnProposer.Show()
    End Sub

    Private Sub BtnProposer_Click(sender As Object, e As EventArgs) Handles BtnProposer.Click
        ' Text that is not numeric is ignored and does not count as a guess.
        If IsNumeric(TxtBxProposition.Text) Then
            ' The count goes up before conversion, and the overflow path below takes it back off,
            ' so a rejected entry costs no guess.
            iGuessCount += 1
            ' The solution button appears once the guess count reaches NbTry, and only while
            ' ShowBtnSoluce is set. Each proposal below that threshold hides it again.
            If iGuessCount >= NbTry And ShowBtnSoluce Then
                ButtonSoluce.Visible = True
            Else
                ButtonSoluce.Visible = False
            End If
            If RadioButton7.Checked Then '    RadioButton7 = Décimal
                nbreProposeDecimal = CDbl(TxtBxProposition.Text)
                ' Les décimaux sont tricky sur les ordis, il suit un arrondi
                ' signifactif qui donne de la lattitude à l'égalité: surtout
                ' avec les petites valeurs comparées
                ' Ecriture = 1,001
                ' 1,0010000000000001 <> 1,0010000000000000
                ' 1,00100000000000010 <> 1,00100000000000001
                ' 1,0010000000000002 <> 1,0010000000000000
                '
                ' 0,000999999999999999999999999999 = 0,001
                ' 0,001000000000000000000000000001 = 0,001
                ' 0,0009999999999999999999999 = 0,001
                ' 0,0010000000000000000000000001 = 0,001

                If nbreProposeDecimal < dTargetNumberDecim Then
                    ' WaitToComplete blocks the UI thread until the sound ends, so the feedback
                    ' text below appears only after the sound has played.
                    PlaySoundPerdu()
                    LblFeedback.Text = "Ton nombre est trop petit."
                    ' Centers the label horizontally at its current width, 50 pixels from the top,
                    ' with a fixed height of 24.
                    LblFeedback.SetBounds(CInt((Me.Width - LblFeedback.Width) / 2), 50, LblFeedback.Width, 24)
                    TxtBxProposition.Focus()
                    TxtBxProposition.SelectAll()
                ElseIf nbreProposeDecimal > dTargetNumberDecim Then
                    PlaySoundPerdu()
                    LblFeedback.Text = "Ton nombre est trop grand."
                    LblFeedback.SetBounds(CInt((Me.Width - LblFeedback.Width) / 2), 50, LblFeedback.Width, 24)
                    TxtBxProposition.Focus()
                    TxtBxProposition.SelectAll()
                ElseIf nbreProposeDecimal = dTargetNumberDecim Then  ' Gagné! Deviné!
                    PlaySoundGagne()
                    If iGuessCount = 1 Then
                        LblFeedback.Text = "Bravo, tu as gagné en " & iGuessCount & " coup!"
                    Else
                        LblFeedback.Text = "Bravo, tu as gagné en " & iGuessCount & " coups!"
                    End If
                    LblFeedback.SetBounds(CInt((Me.Width - LblFeedback.Width) / 2), 50, LblFeedback.Width, 24)
                    BtnProposer.Enabled = False

                    ' The proposal stays disabled after a win, so Recommencer decides whether play
                    ' goes on.
                    Call Recommencer()
                End If
            Else ' Entier
                Try
                    ' CInt rounds a fractional entry to the nearest integer, with halves going to
                    ' even, so "12.5" is compared as 12. A value beyond the Integer range throws
                    ' OverflowException, which is handled below.
                    nbreProposeEntier = CInt(TxtBxProposition.Text)
                Catch ex As OverflowException
                    MsgBox("Problème avec la conversion du nombre proposé." & vbCrLf & ex.Message)
                    iGuessCount -= 1
                    Exit Sub
                End Try
                If nbreProposeEntier < iTargetNumber Then
                    PlaySoundPerdu()
                    LblFeedback.Text = "Ton nombre est trop petit."
                    LblFeedback.SetBounds(CInt((Me.Width - LblFeedback.Width) / 2), 50, LblFeedback.Width, 24)
                    TxtBxProposition.Focus()
                    TxtBxProposition.SelectAll()
                    ' This Exit Sub is not needed for correctness, because the other branches are
                    ' exclusive.
                    Exit Sub
                ElseIf nbreProposeEntier > iTargetNumber Then
                    PlaySoundPerdu()
                    LblFeedback.Text = "Ton nombre est trop grand."
                    LblFeedback.SetBounds(CInt((Me.Width - LblFeedback.Width) / 2), 50, LblFeedback.Width, 24)
                    TxtBxProposition.Focus()
                    TxtBxProposition.SelectAll()
                ElseIf nbreProposeEntier = iTargetNumber Then  ' Gagné! Deviné!
                    PlaySoundGagne()
                    If iGuessCount = 1 Then
                        LblFeedback.Text = "Bravo, tu as gagné en " & iGuessCount & " coup!"
                    Else
                        LblFeedback.Text = "Bravo, tu as gagné en " & iGuessCount & " coups!"
                    End If
                    LblFeedback.SetBounds(CInt((Me.Width - LblFeedback.Width) / 2), 50, LblFeedback.Width, 24)
                    BtnProposer.Enabled = False
                    Call Recommencer()
                End If
            End If
        Else
            TxtBxProposition.Focus()
        End If
    End Sub

    Sub PlaySoundGagne()
        ' Both sounds play only while the Son menu item is checked. SonToolStripMenuItem_Click
        ' toggles that state.
        If SonToolStripMenuItem.Checked Then My.Computer.Audio.Play(My.Resources.BLOOP, AudioPlayMode.WaitToComplete)
    End Sub

    Sub PlaySoundPerdu()
        If SonToolStripMenuItem.Checked Then My.Computer.Audio.Play(My.Resources.BOING, AudioPlayMode.WaitToComplete)
    End Sub

    Private Sub ÀProposToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ÀProposToolStripMenuItem1.Click
        Frm_About.ShowDialog()
    End Sub

    Private Sub SonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SonToolStripMenuItem.Click
        If Not SonToolStripMenuItem.Checked Then
            SonToolStripMenuItem.Checked = True
        Else
            SonToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub QuitterToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles QuitterToolStripMenuItem1.Click
        Call Fermer()
    End Sub

    Private Sub Consignes_Click(sender As Object, e As EventArgs) Handles Consignes.Click
        If Consignes.Checked Then
            Consignes.Checked = False
            ' Unchecking stops the rules from showing at the next load. Checking turns them back
            ' on and shows them at once.
            My.Settings.AfficheRegles = False
        Else
            Consignes.Checked = True
            My.Settings.AfficheRegles = True
            Call Frm_Regles.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Resets the game state and then closes the form. The FormClosed handler then disposes it.
    ''' </summary>
    Private Sub Fermer()
        iTargetNumber = 0
        dTargetNumberDecim = 0
        iGuessCount = 0
        nbreDePartie = 1
        TxtBxProposition.Text = ""
        LblCheatEntier.Text = ""
        LblFeedback.Text = ""
        message = ""
        GrpBxReglage.Enabled = True
        Btn_Genere.Enabled = True
        Close()
    End Sub

    Private Sub Recommencer()
        Dim nouvellePartie As MsgBoxResult = MsgBox("Veux-tu refaire une partie ?", MsgBoxStyle.YesNo, "Recommencer ?")
        If nouvellePartie = MsgBoxResult.Yes Then
            iTargetNumber = 0
            dTargetNumberDecim = 0
            ' Adding this before nbreDePartie is incremented keeps MoyScore dividing by the number
            ' of completed games.
            iTotalGuessCount += iGuessCount
            TxtBxProposition.Text = ""
            LblCheatEntier.Text = ""
            LblFeedback.Text = "Clique sur le bouton pour générer un nombre."
            LblScore.Text = "Tu trouves en moyenne en " & MoyScore.ToString & " fois."
            LblFeedback.SetBounds(CInt((Me.Width - LblFeedback.Width) / 2), 50, LblFeedback.Width, 24)
            Btn_Genere.Enabled = True
            Btn_Genere.Focus()
            GrpBxReglage.Enabled = True
            ' The title shows the number of the next game, and the counter is then advanced to
            ' match it.
            Me.Text = "Le nombre mystère  :-: Partie n°" & (nbreDePartie + 1)
            nbreDePartie += 1
            iGuessCount = 0
            ButtonSoluce.Visible = False
            TxtBxProposition.Text = ""
        Else
            ' Declining another game closes the window through the same path as the Quitter menu.
            Call Fermer()
        End If
    End Sub
    Private Sub CheckBoxChoixBornes_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxChoixBornes.CheckedChanged
        ' The current bounds are copied into the boxes, which raises TextChanged and parses min
        ' again.
        If CheckBoxChoixBornes.Checked Then
            hideRadioBtn()
            PanelChoixBornes.Enabled = True
            ' Setting the Min text raises TextChanged, which parses min and calls VerifMax. Max is
            ' only parsed when its box is validated, so its text here is for display.
            ExtendedTextboxMin.Text = min.ToString
            ExtendedTextboxMax.Text = max.ToString
            VerifMax()
        Else
            showRadioBtn()
            ' Unchecking restores the preset range into min and max. The bound boxes are not
            ' refreshed here.
            MinMaxFromRadioButtons()
            PanelChoixBornes.Enabled = False
        End If

    End Sub

    Private Sub hideRadioBtn()
        ' Every control in PanelRadioBtn must be a RadioButton, or the cast in this loop throws.
        For Each uneRadio As RadioButton In Me.PanelRadioBtn.Controls
            uneRadio.Visible = False
        Next
    End Sub

    Private Sub showRadioBtn()
        For Each uneRadio As RadioButton In Me.PanelRadioBtn.Controls
            uneRadio.Visible = True
        Next
    End Sub

    Private Sub VerifMax()
        ' Equal bounds count as invalid too. For example, min 50 and max 50 make min 49, because
        ' min is lowered and max is kept.
        If max <= min Then
            min = max - 1
            MessageBox.Show("Attention le maximum doit être supérieur au minimum.", "ATTENTION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Setting the Min text raises its TextChanged handler, which parses it again and calls
            ' VerifMax. The check then passes, so it does not loop.
            ExtendedTextboxMin.Text = min.ToString
            ExtendedTextboxMax.Text = max.ToString
        End If
    End Sub

    ''' <summary>
    ''' This runs on every keystroke. The max is read only once it is validated, when its box is left,
    ''' so a max typed digit by digit does not trip VerifMax midway. Empty or non-numeric text leaves
    ''' the bound unchanged.
    ''' </summary>
    Private Sub ExtendedTextboxMin_TextChanged(sender As Object, e As EventArgs) Handles ExtendedTextboxMin.TextChanged
        If Not String.IsNullOrEmpty(ExtendedTextboxMin.Text) AndAlso IsNumeric(ExtendedTextboxMin.Text) Then
            Try
                min = Integer.Parse(ExtendedTextboxMin.Text, Globalization.NumberStyles.AllowThousands)
            Catch ex As Exception
                MsgBox("Problème avec la conversion de la borne inférieure." & vbCrLf & ex.Message)
                Exit Sub
            End Try
            VerifMax()
        End If
    End Sub

    Private Sub ExtendedTextboxMax_Validated(sender As Object, e As EventArgs) Handles ExtendedTextboxMax.Validated
        If Not String.IsNullOrEmpty(ExtendedTextboxMax.Text) AndAlso IsNumeric(ExtendedTextboxMax.Text) Then
            Try
                ' Uses the same parsing rules as the load handler. A sign or an out-of-range value
                ' is reported and leaves max unchanged.
                max = Integer.Parse(ExtendedTextboxMax.Text, Globalization.NumberStyles.AllowThousands)
            Catch ex As Exception
                MsgBox("Problème avec la conversion de la borne supérieure." & vbCrLf & ex.Message)
                Exit Sub
            End Try
            VerifMax()
        End If
    End Sub

    Private Sub RéglageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RéglageToolStripMenuItem.Click
        Frm_Rules.ShowDialog()
    End Sub

    Private Sub ButtonSoluce_Click(sender As Object, e As EventArgs) Handles ButtonSoluce.Click
        ' The answer is shown with the same grouping as AfficheMinMax. Decimal mode keeps three
        ' decimals, so 7.5 shows as 7.500.
        TxtBxProposition.Text = ""
        If RadioButton7.Checked Then
            TxtBxProposition.Text = FormatNumber(dTargetNumberDecim, 3, TriState.True, TriState.False, TriState.True)
        Else
            TxtBxProposition.Text = FormatNumber(iTargetNumber, 0, TriState.True, TriState.False, TriState.True)
        End If
        BtnProposer.Enabled = False
        ' A revealed game goes through Recommencer like a win, so its guess count still adds to
        ' the average score.
        Recommencer()
    End Sub
End Class
