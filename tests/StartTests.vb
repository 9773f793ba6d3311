Imports Xunit

Public Class StartTests
    Inherits Driver

    <Fact>
    Sub StartShowsSavedSettingsAndExitSavesThem()
        Assert.True(Ui(Function() Main Is My.Forms.Main))
        Ui(Sub()
               Main.Location = New Drawing.Point(130, 70)
               Main.cboSpeed.Text = If(Main.cboSpeed.Text = "19200", "4800", "19200")
           End Sub)
        Dim speed = Ui(Function() Main.cboSpeed.Text)
        Quit()

        Main = Start()
        Assert.Equal(speed, Ui(Function() Main.cboSpeed.Text))
        Assert.Equal(New Drawing.Point(130, 70), Ui(Function() Main.Location))
        Assert.Equal(My.Settings.rsDataBit, Ui(Function() Main.cboData.Text))
    End Sub

End Class
