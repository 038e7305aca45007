''' <summary>
''' The dialogs the game opens from its menus, and the settings they keep.
''' </summary>
<Collection("UI")>
Public Class DialogTests

    <Fact>
    Public Sub Rules_show_five_rules_and_set_whether_they_show_at_start()
        ' Start turns the rules setting off before the game window opens, so this test starts from
        ' False and watches the dialog change it.
        Dim game As Frm_Myst = Start()
        Dim rules As String = Nothing
        Dim boxChecked As Boolean = True
        ' The handler reads the dialog from inside its modal loop and closes it, which is what
        ' lets the click at 102 return.
        WhenOpen("Consignes", Sub(f)
                                  Dim dialog = DirectCast(f, Frm_Regles)
                                  rules = dialog.txtMessage.Text
                                  boxChecked = dialog.ChckBxAfficheRegle.Checked
                                  f.Close()
                              End Sub)
        game.Consignes.PerformClick()
        Assert.All({"1)", "2)", "3)", "4)", "5)"}, Sub(n) Assert.Contains(n, rules))
        ' Start set the setting to False, yet it is expected True once the dialog closes, while
        ' its box was read unchecked: the box and the setting hold opposite senses.
        Assert.True(NbMyst.My.Settings.AfficheRegles)
        Assert.False(boxChecked)

        ' No handler is queued here, so this click is expected to return on its own and turn the
        ' setting back off.
        game.Consignes.PerformClick()
        Assert.False(NbMyst.My.Settings.AfficheRegles)

        WhenOpen("Consignes", Sub(f)
                                  DirectCast(f, Frm_Regles).ChckBxAfficheRegle.Checked = True
                                  f.Close()
                              End Sub)
        game.Consignes.PerformClick()
        Assert.False(NbMyst.My.Settings.AfficheRegles)
        ' Save, then a different value in memory, then Reload: the assert passes only if False
        ' reached the stored settings.
        NbMyst.My.Settings.Save()
        NbMyst.My.Settings.AfficheRegles = True
        NbMyst.My.Settings.Reload()
        Assert.False(NbMyst.My.Settings.AfficheRegles)
        game.Close()
    End Sub

    <Fact>
    Public Sub Settings_dialog_sets_GiveUp_and_AfficheSoluce()
        ' The values are kept here so the Finally block can restore them even when an assert
        ' fails.
        Dim giveUp As Decimal = NbMyst.My.Settings.GiveUp
        Dim soluce As Boolean = NbMyst.My.Settings.AfficheSoluce
        Dim game As Frm_Myst = Start()
        Try
            WhenOpen("Réglages", Sub(f)
                                     Dim dialog = DirectCast(f, Frm_Rules)
                                     ' The value is asserted as 7D because GiveUp is read as a
                                     ' Decimal.
                                     dialog.NumericUpDownEssais.Value = 7
                                     dialog.CheckBoxSoluceAgree.Checked = False
                                     ' OK is expected to store both values and end the modal
                                     ' dialog, so the menu click at 135 returns.
                                     dialog.ButtonOk.PerformClick()
                                 End Sub)
            game.RéglageToolStripMenuItem.PerformClick()
            Assert.Equal(7D, NbMyst.My.Settings.GiveUp)
            Assert.False(NbMyst.My.Settings.AfficheSoluce)
        Finally
            ' Module1 copies these once for the whole run: the other tests need them as they were.
            NbMyst.My.Settings.GiveUp = giveUp
            NbMyst.My.Settings.AfficheSoluce = soluce
            game.Close()
        End Try
    End Sub

    <Fact>
    Public Sub About_shows_name_and_version_and_its_button_closes_it()
        Dim game As Frm_Myst = Start()
        Dim shown As String = Nothing
        Dim about As Form = Nothing
        WhenOpen("À propos", Sub(f)
                                 about = f
                                 ' The text of every top-level control is joined, so the asserts
                                 ' find the name and version whichever label holds them.
                                 shown = String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                 DirectCast(f, Frm_About).ButtonOk.PerformClick()
                             End Sub)
        game.ÀProposToolStripMenuItem1.PerformClick()
        Assert.Contains("Le nombre mystère", shown)
        Assert.Contains(GetType(Frm_About).Assembly.GetName().Version.ToString(), shown)
        ' Once OK has closed the dialog, it is no longer visible.
        Assert.False(about.Visible)
        game.Close()
    End Sub

End Class
