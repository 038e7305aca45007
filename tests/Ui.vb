''' <summary>
''' What the tests need to play as a player does: answer the modal dialogs the game opens, and
''' send the keys and focus changes that Windows would.
''' </summary>
Module Ui

    ''' <summary>
    ''' Runs act on the visible form titled title as soon as it opens, from within its modal loop.
    ''' </summary>
    Sub WhenOpen(title As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Visible AndAlso o.Text = title)
                               If f Is Nothing Then Return
                               t.Dispose()
                               act(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Calls a control's protected OnKeyPress, OnEnter or OnLeave, as a key or a focus change does.</summary>
    Sub Raise(target As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>Types one key; returns True when the control takes it.</summary>
    Function Press(target As Control, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        Raise(target, "OnKeyPress", e)
        Return Not e.Handled
    End Function

    ''' <summary>
    ''' Opens the game window, by default with the rules dialog turned off, drawing text as the
    ''' program's Sub Main sets it.
    ''' </summary>
    Function Start(Optional rules As Boolean = False) As Frm_Myst
        Application.SetCompatibleTextRenderingDefault(False)
        NbMyst.My.Settings.AfficheRegles = rules
        Dim game As New Frm_Myst
        game.Show()
        Return game
    End Function

    ''' <summary>Draws a number and returns it, as Ctrl+U would show it.</summary>
    Function Draw(game As Frm_Myst) As Integer
        game.Btn_Genere.PerformClick()
        Return CInt(game.LblCheatEntier.Text)
    End Function

    ''' <summary>Proposes number and returns the answer shown.</summary>
    Function Guess(game As Frm_Myst, number As String) As String
        game.TxtBxProposition.Text = number
        game.BtnProposer.PerformClick()
        Return game.LblFeedback.Text
    End Function

    ''' <summary>
    ''' Proposes the winning number, answers the replay question with replay, and returns the answer
    ''' that was shown while the question was open, or Nothing when it was not asked.
    ''' </summary>
    Function Win(game As Frm_Myst, number As String, replay As DialogResult) As String
        Dim shown As String = Nothing
        WhenOpen("Recommencer ?", Sub(f)
                                      shown = game.LblFeedback.Text
                                      f.DialogResult = replay
                                  End Sub)
        Guess(game, number)
        Return shown
    End Function

End Module
