''' <summary>
''' The program as its start runs it: My.Application with Frm_Myst as its main form.
''' </summary>
<Collection("UI")>
Public Class AppTests

    <Fact>
    Public Sub Quit_closes_the_program_and_saves_its_settings()
        NbMyst.My.Settings.AfficheRegles = True
        NbMyst.My.Settings.Save()
        ' Not saved yet: only the program's end saves it.
        NbMyst.My.Settings.AfficheRegles = False
        Dim game As Frm_Myst = Nothing
        WhenOpen("Le nombre mystère  :-: Partie n°1", Sub(f)
                                                         game = DirectCast(f, Frm_Myst)
                                                         game.QuitterToolStripMenuItem1.PerformClick()
                                                     End Sub)
        NbMyst.My.Application.Run({})
        Assert.True(game.IsDisposed)
        NbMyst.My.Settings.Reload()
        Assert.False(NbMyst.My.Settings.AfficheRegles)
    End Sub

End Class
