Public Class Frm_About

    Private Sub Frm_About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelProduct.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Close()
    End Sub

End Class
