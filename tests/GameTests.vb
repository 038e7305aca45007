''' <summary>
''' The jobs of the game window, Frm_Myst, played through its own controls.
''' </summary>
<Collection("UI")>
Public Class GameTests

    <Fact>
    Public Sub Start_opens_the_first_game_after_the_rules()
        Dim rulesShown As Boolean
        ' rulesShown becomes True only if a window with this title opens.
        WhenOpen("Consignes", Sub(f)
                                  rulesShown = True
                                  f.Close()
                              End Sub)
        ' rules:=True turns the rules setting on before the window is built, so the rules dialog
        ' is expected to open during Show, and the handler queued above closes it.
        Dim game As Frm_Myst = Start(rules:=True)
        Assert.True(rulesShown)
        Assert.Equal("Le nombre mystère  :-: Partie n°1", game.Text)
        ' The default range is 0 to 20, the same as RadioButton1's row in the table at 188.
        Assert.Equal({0, 20}, {CInt(game.ExtendedTextboxMin.Text), CInt(game.ExtendedTextboxMax.Text)})
        game.Close()
    End Sub

    <Fact>
    Public Sub Radio_buttons_set_the_range()
        Dim game As Frm_Myst = Start()
        ' Each row holds a button and the minimum and maximum it should set. RadioButton1 comes
        ' last, so the window ends on its default range. RadioButton7 is the decimal game.
        Dim ranges = {(game.RadioButton2, 20, 50), (game.RadioButton3, 50, 100), (game.RadioButton4, 100, 1000),
                      (game.RadioButton5, 1000, 10000), (game.RadioButton6, 10000, 999999999), (game.RadioButton7, 0, 100),
                      (game.RadioButton1, 0, 20)}
        For Each r In ranges
            r.Item1.PerformClick()
            Assert.Equal({r.Item2, r.Item3}, {CInt(game.ExtendedTextboxMin.Text), CInt(game.ExtendedTextboxMax.Text)})
            ' Only the decimal game shows the decimal separator.
            Assert.Equal(r.Item1 Is game.RadioButton7, game.LblDeciSeparator.Text <> "")
        Next
        game.Close()
    End Sub

    <Fact>
    Public Sub Own_bounds_replace_the_radio_range_and_max_must_stay_above_min()
        Dim game As Frm_Myst = Start()
        ' Checking the box is expected to hide the radio buttons and enable the bounds panel.
        game.CheckBoxChoixBornes.Checked = True
        Assert.False(game.RadioButton1.Visible)
        Assert.True(game.PanelChoixBornes.Enabled)
        game.ExtendedTextboxMax.Text = "50"
        ' Validated fires only on a real focus change, so Raise calls the protected OnValidated
        ' through reflection.
        Raise(game.ExtendedTextboxMax, "OnValidated", EventArgs.Empty)
        game.ExtendedTextboxMin.Text = "30"
        Dim warned As Boolean
        ' Setting DialogResult ends the warning's modal loop.
        WhenOpen("ATTENTION", Sub(f)
                                  warned = True
                                  f.DialogResult = DialogResult.OK
                              End Sub)
        ' Max is typed digit by digit and checked only when it is left: "1" alone does not lower min.
        game.ExtendedTextboxMax.Text = "1"
        game.ExtendedTextboxMax.Text = "10"
        Raise(game.ExtendedTextboxMax, "OnValidated", EventArgs.Empty)
        Assert.True(warned)
        ' The new maximum of 10 is below the minimum of 30, so the minimum drops to one below it:
        ' 10 gives 9.
        Assert.Equal("9", game.ExtendedTextboxMin.Text)
        ' InRange is inclusive, so either 9 or 10 may be drawn.
        Assert.InRange(Draw(game), 9, 10)
        ' LblCheatEntier holds the drawn number, so guessing it wins. Answering Yes resets the
        ' window for the rest of the test.
        Win(game, game.LblCheatEntier.Text, DialogResult.Yes)

        game.CheckBoxChoixBornes.Checked = False
        Assert.True(game.RadioButton1.Visible)
        Assert.False(game.PanelChoixBornes.Enabled)
        game.RadioButton2.PerformClick()
        ' Once the box is unchecked, RadioButton2's range applies again.
        Assert.InRange(Draw(game), 20, 50)
        game.Close()
    End Sub

    <Fact>
    Public Sub Generate_draws_in_the_range_and_locks_the_settings()
        Dim game As Frm_Myst = Start()
        Assert.InRange(Draw(game), 0, 20)
        Assert.Equal("L'ordinateur a tiré un nombre. Trouve-le !", game.LblFeedback.Text)
        ' Drawing locks the settings and the generate button, and makes Proposer the AcceptButton,
        ' so Enter submits a guess.
        Assert.False(game.GrpBxReglage.Enabled)
        Assert.False(game.Btn_Genere.Enabled)
        Assert.True(game.BtnProposer.Enabled)
        Assert.Same(game.BtnProposer, game.AcceptButton)
        game.Close()

        ' A new window is opened, so the decimal game starts from fresh settings.
        game = Start()
        game.RadioButton7.PerformClick()
        game.Btn_Genere.PerformClick()
        Dim target As Double = CDbl(game.LblCheatDeci.Text)
        Assert.InRange(target, 0, 99.999)
        ' The target is kept to three decimals: 42.125 passes, while 42.1254 would differ from its
        ' rounded value.
        Assert.Equal(Math.Round(target, 3), target)
        game.Close()
    End Sub

    <Fact>
    Public Sub Guesses_are_answered_too_small_too_big_or_won()
        Dim game As Frm_Myst = Start()
        Dim target As Integer = Draw(game)
        ' The guesses target-1 and target+1 sit on either side of the drawn number.
        Assert.Equal("Ton nombre est trop petit.", Guess(game, CStr(target - 1)))
        Assert.Equal("Ton nombre est trop grand.", Guess(game, CStr(target + 1)))
        ' An empty box is no guess.
        Assert.Equal("Ton nombre est trop grand.", Guess(game, ""))
        ' A pasted number beyond Integer is refused with a message, and is no guess either.
        Dim refused As Boolean
        ' The refusal message is the window titled NbMyst. Closing it lets the click return.
        WhenOpen("NbMyst", Sub(f)
                               refused = True
                               f.Close()
                           End Sub)
        ' The answer stays as it was after the previous guess.
        Assert.Equal("Ton nombre est trop grand.", Guess(game, "9e9"))
        Assert.True(refused)
        ' Three tries counted: target-1, target+1 and the win. The empty box and "9e9" are not
        ' counted.
        Assert.Equal("Bravo, tu as gagné en 3 coups!", Win(game, CStr(target), DialogResult.Yes))

        ' After the Yes answer the settings are unlocked again, so the decimal game can be chosen.
        game.RadioButton7.PerformClick()
        game.Btn_Genere.PerformClick()
        Dim decimalTarget As Double = CDbl(game.LblCheatDeci.Text)
        ' CStr uses the current culture, so the box gets the same decimal separator the game
        ' reads. The guess is 0.001 below the target, one step at three decimals.
        Assert.Equal("Ton nombre est trop petit.", Guess(game, CStr(decimalTarget - 0.001)))
        ' Text that is no number, pasted or a lone separator, is no guess.
        Assert.Equal("Ton nombre est trop petit.", Guess(game, "abc"))
        ' Two tries: the low guess and the win. The counter restarted with this game, and "abc"
        ' was not counted.
        Assert.Equal("Bravo, tu as gagné en 2 coups!", Win(game, CStr(decimalTarget), DialogResult.Yes))
        game.Close()
    End Sub

    <Fact>
    Public Sub The_answer_shows_below_the_menu()
        Dim game As Frm_Myst = Start()
        Draw(game)
        ' The label's location is mapped from its parent's coordinates to the screen and then to
        ' the form, so it can be compared with the menu's bottom edge whatever containers hold the
        ' label.
        Dim top As Integer = game.PointToClient(game.LblFeedback.Parent.PointToScreen(game.LblFeedback.Location)).Y
        Assert.True(top >= game.MenuStrip1.Bottom, "the answer is under the menu")
        ' The label must be at least one line of its font tall, or the answer would be clipped.
        Assert.True(game.LblFeedback.ClientSize.Height >= game.LblFeedback.Font.Height, "the answer is too low to be drawn")
        game.Close()
    End Sub

    <Fact>
    Public Sub Replay_counts_games_and_the_average_and_No_closes()
        Dim game As Frm_Myst = Start()
        Dim target As Integer = Draw(game)
        Assert.Equal("Bravo, tu as gagné en 1 coup!", Win(game, CStr(target), DialogResult.Yes))
        Assert.Equal("Le nombre mystère  :-: Partie n°2", game.Text)
        ' One game won in one try gives an average of 1.
        Assert.Equal("Tu trouves en moyenne en 1 fois.", game.LblScore.Text)
        Assert.True(game.GrpBxReglage.Enabled)
        Assert.True(game.Btn_Genere.Enabled)

        target = Draw(game)
        Guess(game, CStr(target + 1))
        Guess(game, CStr(target + 1))
        Win(game, CStr(target), DialogResult.Yes)
        ' (1 + 3) / 2 games
        Assert.Equal("Tu trouves en moyenne en 2 fois.", game.LblScore.Text)
        Assert.Equal("Le nombre mystère  :-: Partie n°3", game.Text)

        ' Win returns text only when the replay question opened. Answering No is expected to close
        ' and dispose the window, so Close is not called.
        Assert.NotNull(Win(game, CStr(Draw(game)), DialogResult.No))
        Assert.True(game.IsDisposed)
    End Sub

    <Fact>
    Public Sub The_solution_button_comes_after_GiveUp_tries_and_shows_the_number()
        Dim game As Frm_Myst = Start()
        ' Without this setting the solution button would never be expected to appear.
        Assert.True(ShowBtnSoluce)
        Dim target As Integer = Draw(game)
        ' NbTry - 1 wrong guesses leave the button hidden, and the next one shows it: with NbTry
        ' at 5, four misses, then the fifth shows it.
        For i As Integer = 1 To CInt(NbTry) - 1
            Guess(game, CStr(target + 1))
        Next
        Assert.False(game.ButtonSoluce.Visible)
        Guess(game, CStr(target + 1))
        Assert.True(game.ButtonSoluce.Visible)

        Dim shown As String = Nothing
        WhenOpen("Recommencer ?", Sub(f)
                                      ' While the replay question is open, the proposition box is
                                      ' expected to hold the solution.
                                      shown = game.TxtBxProposition.Text
                                      f.DialogResult = DialogResult.Yes
                                  End Sub)
        game.ButtonSoluce.PerformClick()
        Assert.Equal(target, CInt(shown))
        Assert.False(game.ButtonSoluce.Visible)
        game.Close()
    End Sub

    <Fact>
    Public Sub Sound_toggles_and_plays_on_each_guess()
        Const played As String = "/tmp/nbmyst-sound.raw" ' where stubs/asound.conf writes what is played
        Dim game As Frm_Myst = Start()
        Dim target As Integer = Draw(game)
        ' Sound starts on, so the first click turns it off.
        game.SonToolStripMenuItem.PerformClick()
        Assert.False(game.SonToolStripMenuItem.Checked)
        ' Any file left by earlier plays is removed, so Exists reflects only the next guess.
        IO.File.Delete(played)
        Assert.Equal("Ton nombre est trop grand.", Guess(game, CStr(target + 1)))
        Assert.False(IO.File.Exists(played))

        game.SonToolStripMenuItem.PerformClick()
        Assert.True(game.SonToolStripMenuItem.Checked)
        Assert.Equal("Ton nombre est trop grand.", Guess(game, CStr(target + 1)))
        Assert.True(IO.File.Exists(played))
        ' The file is cleared again, so its return proves that the win played a sound too.
        IO.File.Delete(played)
        Assert.StartsWith("Bravo", Win(game, CStr(target), DialogResult.Yes))
        Assert.True(IO.File.Exists(played))
        game.Close()
    End Sub

    <Fact>
    Public Sub Ctrl_U_shows_the_number_and_Ctrl_G_hides_it()
        Dim game As Frm_Myst = Start()
        Dim target As Integer = Draw(game)
        Assert.False(game.LblCheatEntier.Visible)
        ' Ctrl+letter arrives as the letter's place in the alphabet: U gives 21 and G gives 7. The
        ' key is sent straight to the form's OnKeyPress.
        Raise(game, "OnKeyPress", New KeyPressEventArgs(ChrW(21)))
        Assert.True(game.LblCheatEntier.Visible)
        Assert.Equal(CStr(target), game.LblCheatEntier.Text)
        Raise(game, "OnKeyPress", New KeyPressEventArgs(ChrW(7)))
        Assert.False(game.LblCheatEntier.Visible)
        game.Close()
    End Sub

    <Fact>
    Public Sub Number_boxes_take_only_numbers_trim_and_select()
        Dim game As Frm_Myst = Start()
        Dim box As ExtendedTextbox = game.TxtBxProposition
        Dim format As Globalization.NumberFormatInfo = Globalization.NumberFormatInfo.CurrentInfo
        ' The proposition box takes digits, control keys such as backspace (8) and both
        ' separators, but refuses letters and the minus sign.
        Assert.True(Press(box, "5"c))
        Assert.True(Press(box, ChrW(8)))
        Assert.True(Press(box, format.NumberDecimalSeparator(0)))
        Assert.True(Press(box, format.NumberGroupSeparator(0)))
        Assert.False(Press(box, "a"c))
        Assert.False(Press(box, "-"c))

        box.Text = " 12 "
        ' Leaving the box trims " 12 " to "12".
        Raise(box, "OnLeave", EventArgs.Empty)
        Assert.Equal("12", box.Text)
        Raise(box, "OnEnter", EventArgs.Empty)
        ' Entering the box selects all of it, which is the two characters of "12".
        Assert.Equal(2, box.SelectionLength)
        game.Close()
    End Sub

End Class
