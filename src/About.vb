Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Left = Main.Left + 150
        Me.Top = Main.Top + 150
        lblName.Text = My.Application.Info.ProductName
        lblVersion.Text = "版本 " & My.Application.Info.Version.ToString()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
