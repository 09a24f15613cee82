''' <summary>
''' Drives frmSettings from frmMain. The settings slider opens at servo 1's main slider value, here
''' 1200. Max, Min, Home and Center store that slider's value for the servo chosen in ComboServo,
''' and Max and Min also reset the range of the servo's main slider. Home and Center values from
''' outside the range are clamped, offset changes and Reset mark the file changed, and servos in one
''' group move together.
''' </summary>
Public Class Job09SettingsTests
    Private Shared Function OpenSettings() As Integer
        Ui.Do(Sub(m)
                  m.sld1.Value = 1200
                  Ui.Click(m.BtnSettings)
              End Sub)
        Return Ui.Get(Function(m) Ui.Settings().sls.Value)
    End Function

    <Fact>
    Public Sub MaxMinAndCenterAreStoredAndResetBringsTheDefaultsBack()
        Ui.Fresh()
        Assert.Equal(1200, OpenSettings())
        Ui.Do(Sub(m)
                  Dim s = Ui.Settings()
                  s.sls.Value = 2200
                  Ui.Click(s.btnMax)
                  s.sls.Value = 800
                  Ui.Click(s.btnMin)
                  ' A Home of 2400 is past the new maximum and is stored as 2200.
                  s.sls.Value = 2400
                  Ui.Click(s.btnHome)
                  ' btnCent below gets this 700: it is refused with a message and stored as 1000,
                  ' the lower bound.
                  s.sls.Value = 700
              End Sub)
        Assert.Equal({2200, 800, 2200, 800}, Ui.Get(Function(m) {MaxValue(1), MinValue(1), m.sld1.Maximum, m.sld1.Minimum}))
        ' Home and Center from outside the servo's range keep the main slider inside it.
        Dim pending = Ui.Begin(Sub(m) Ui.Click(Ui.Settings().btnCent))
        Assert.Equal("Center value should be between 1000 to 2000", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)
        Assert.Equal({2200, 1000}, {HomeValue(1), CenterValue(1)})

        Ui.Do(Sub(m)
                  Ui.Settings().ComboServo.SelectedIndex = 1
                  ' On servo 2, 2300 is past the upper bound and becomes 2000, which lblCent shows
                  ' as well.
                  Ui.Settings().sls.Value = 2300
              End Sub)
        pending = Ui.Begin(Sub(m) Ui.Click(Ui.Settings().btnCent))
        Assert.Equal("Center value should be between 1000 to 2000", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)
        Assert.Equal({"2000", "Center Position : 2000"}, Ui.Get(Function(m) {CStr(CenterValue(2)), Ui.Settings().lblCent.Text}))
        Ui.Do(Sub(m)
                  FileChanged = False ' as after saving
                  ' Resetting the offset puts the center back to 1500 and marks the file changed
                  ' again.
                  Ui.Click(Ui.Settings().btnRstOffset)
              End Sub)
        Assert.Equal(1500, CenterValue(2))
        Assert.True(FileChanged)

        pending = Ui.Begin(Sub(m) Ui.Click(Ui.Settings().btnReset))
        Ui.Reply(DialogResult.Yes)
        Ui.Finish(pending)
        ' Besides the defaults, Reset leaves SendState at 11.
        Assert.Equal({2500, 500, 2500, 500, 11}, Ui.Get(Function(m) {MaxValue(1), MinValue(1), m.sld1.Maximum, m.sld1.Minimum, CInt(SendState)}))
        Assert.True(FileChanged)
    End Sub

    <Fact>
    Public Sub HomeDirectionAndGroupsAreStored()
        Ui.Fresh()
        OpenSettings()
        Ui.Do(Sub(m)
                  Dim s = Ui.Settings()
                  s.ComboServo.SelectedIndex = 1
                  s.sls.Value = 1100
                  Ui.Click(s.btnHome)
                  ' Checking chkDir stores False in Direction(2).
                  s.chkDir.Checked = True
                  m.sld1.Value = 1600
                  ' The settings window is left before Home All, which puts servo 2 at its new
                  ' Home of 1100.
                  Ui.Leave(s)
                  Ui.Click(m.BtnHomeAll)
              End Sub)
        Assert.Equal({1100, 1100, 900}, Ui.Get(Function(m) {HomeValue(2), m.sld2.Value, m.sld1.Value}))
        Assert.False(Direction(2))
        Ui.Do(Sub(m)
                  Dim s = Ui.Settings()
                  ' The group is chosen for servo 2 and then again after switching to servo 3, so
                  ' both end up in group 4 and moving sld2 carries sld3 along.
                  s.cmbGroup.SelectedIndex = 4
                  s.ComboServo.SelectedIndex = 2
                  s.cmbGroup.SelectedIndex = 4
                  m.sld2.Value = 1700
              End Sub)
        Assert.Equal(1700, Ui.Get(Function(m) m.sld3.Value))

        Dim pending = Ui.Begin(Sub(m) Ui.Click(Ui.Settings().btnShowGroups))
        Assert.Contains("Group 4 - 2,3" & vbCrLf, Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)
        pending = Ui.Begin(Sub(m) Ui.Click(Ui.Settings().btnClrGroups))
        ' Clearing groups asks first: No keeps both servos in group 4, and Yes puts them back to
        ' 0.
        Ui.Reply(DialogResult.No)
        Ui.Finish(pending)
        Assert.Equal({4, 4}, {CInt(Group(2)), CInt(Group(3))})
        pending = Ui.Begin(Sub(m) Ui.Click(Ui.Settings().btnClrGroups))
        Ui.Reply(DialogResult.Yes)
        Ui.Finish(pending)
        Assert.Equal({0, 0}, {CInt(Group(2)), CInt(Group(3))})
    End Sub
End Class
