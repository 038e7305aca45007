''' <summary>
''' Displays the game's numbered rules and lets the user choose whether to hide them in future. Load
''' fills the text box and sets the checkbox to the opposite of My.Settings.AfficheRegles.
''' CheckedChanged then writes the opposite of the checkbox back to that setting. If Load's
''' assignment changes the box's state, the event fires and rewrites the value the setting already
''' holds.
''' </summary>
Public Class Frm_Regles

    ''' <summary>
    ''' Handles the CheckedChanged event of the ChckBxAfficheRegle control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub ChckBxAfficheRegle_CheckedChanged(sender As Object, e As EventArgs) Handles ChckBxAfficheRegle.CheckedChanged
        ' A ticked box means the rules should not be shown again, so the setting is stored
        ' inverted.
        If ChckBxAfficheRegle.Checked Then
            My.Settings.AfficheRegles = False
            Return
        End If
        My.Settings.AfficheRegles = True
    End Sub

    Private Sub Frm_Regles_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Each WriteLine appends a line break, and the empty calls put a blank line between
        ' consecutive rules.
        Dim message As New System.IO.StringWriter()
        message.WriteLine("1) Choisis la taille des nombres.")
        message.WriteLine("")
        message.WriteLine("2) Quand tu cliqueras sur le bouton Générer, l'ordinateur choisira un nombre au hasard dans la fourchette.")
        message.WriteLine("")
        message.WriteLine("3) Tu proposeras ensuite tes réponses en cliquant sur le bouton Proposer, en tenant compte à chaque fois de l'indication qui te sera donnée.")
        message.WriteLine("")
        message.WriteLine("4) Essaie de trouver en un minimum de coups!")
        message.WriteLine("")
        message.WriteLine("5) Attention pour les nombres décimaux sois méthodique!")
        txtMessage.Text = message.ToString()

        If My.Settings.AfficheRegles Then
            ChckBxAfficheRegle.Checked = False
        Else
            ChckBxAfficheRegle.Checked = True
        End If
        ChckBxAfficheRegle.Focus()

    End Sub
End Class
