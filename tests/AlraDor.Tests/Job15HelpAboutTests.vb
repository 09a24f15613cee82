Public Class Job15HelpAboutTests
    <Fact>
    Public Sub HelpShowsItsMessageAndAboutGivesTheWindowBack()
        Dim pending = Ui.Begin(Sub(m) m.HelpToolStripMenuItem1.PerformClick())
        Assert.StartsWith("Help content is not available now.", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)

        Ui.Do(Sub(m) m.AboutToolStripMenuItem.PerformClick())
        Dim about = Ui.Get(Function(m) Application.OpenForms.OfType(Of AlraDor.AdditionalForms.frmAbout)().Single())
        Assert.Equal({FormTitle, "False"}, Ui.Get(Function(m) {about.lblTitle.Text, CStr(m.Enabled)}))
        Ui.Do(Sub(m) Ui.Click(about.btnOK))
        Assert.Equal({"False", "True"}, Ui.Get(Function(m) {CStr(about.Visible), CStr(m.Enabled)}))
    End Sub
End Class
