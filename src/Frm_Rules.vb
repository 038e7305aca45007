''' <summary>
''' A form whose shown behaviour is closing itself when OK is clicked.
''' </summary>
Public Class Frm_Rules

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Close()
    End Sub


End Class
