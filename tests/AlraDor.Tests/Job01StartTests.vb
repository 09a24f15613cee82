Public Class Job01StartTests
    <Fact>
    Public Sub StartOpensTheFileAndRestoresTheConnectionType()
        ' GlobalVars is first read on the window's thread, where its initializer makes the main window.
        Assert.Equal(Ui.Get(Function(m) FormTitle & " : " & Ui.StartFile), Ui.Get(Function(m) m.Text))
        Assert.Equal("Hip", Ui.Get(Function(m) m.lblS1.Text))
        Assert.Equal({"BEEP", "DELAY 100", ""}, Ui.Rows())
        Assert.True(Ui.Get(Function(m) m.radioBluetooth.Checked))
        Assert.Equal({1500, 500, 2500}, Ui.Get(Function(m) {m.sld18.Value, m.sld18.Minimum, m.sld18.Maximum}))
    End Sub
End Class
