''' <summary>
''' Checks that clicking a servo label asks for a new name and keeps at most 10 characters, that
''' Reset Labels restores the "Servo n" names, and that an empty name or one holding a colon is
''' refused with a message.
''' </summary>
Public Class Job03RenameTests
    <Fact>
    Public Sub ClickingANameRenamesItAndResetLabelsBringsThemBack()
        Ui.Fresh()
        For n As Integer = 1 To 18
            Dim label As String = "lblS" & n
            Dim pending = Ui.Begin(Sub(m) Ui.Click(Ui.Find(Of Label)(m, label)))
            Assert.Equal("Enter New Name", Ui.Reply(DialogResult.OK, "Leg" & n & " front left"))
            Ui.Finish(pending)
            ' For example "Leg10 front left" is shown as "Leg10 fron".
            Assert.Equal(Left("Leg" & n & " front left", 10), Ui.Get(Function(m) Ui.Find(Of Label)(m, label).Text))
        Next
        Ui.Do(Sub(m) Ui.Click(m.btnResetLabels))
        Assert.Equal("Servo 18", Ui.Get(Function(m) m.lblS18.Text))
    End Sub

    <Fact>
    Public Sub AnEmptyNameOrOneWithAColonIsRefused()
        Ui.Fresh()
        For Each typed As String In {"", "Hip:Left"}
            Dim pending = Ui.Begin(Sub(m) Ui.Click(m.lblS1))
            Ui.Reply(DialogResult.OK, typed)
            Assert.Equal("Enter only alphanumeric values", Ui.Reply(DialogResult.OK))
            Ui.Finish(pending)
            Assert.Equal("Servo 1", Ui.Get(Function(m) m.lblS1.Text))
        Next
    End Sub
End Class
