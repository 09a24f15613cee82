Public Class Job11ArduinoCodeTests
    <Fact>
    Public Sub GeneratedCodeHasTheHeaderTheConfigurationAndEachStepInOrder()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  Job05RunSequenceTests.AddMove(m, 1000)
                  m.cmbDelay.SelectedIndex = 1
                  Ui.Click(m.btnDelay)
                  m.cmbSpeed.SelectedIndex = 4
                  Ui.Click(m.btnSpeed)
                  Ui.Click(m.btnBeep)
                  Direction(3) = False
              End Sub)
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnGenArduinoCode))
        Assert.StartsWith("Code Generated For Arduino and copied to ClipBoard.", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)
        Dim code As String = Ui.Get(Function(m) Clipboard.GetText())
        Assert.StartsWith(Ui.Get(Function(m) m.txtArduinoMain.Text), code)
        Assert.Contains("I2C_SERVOMAX(1,2500); ", code)
        Assert.Contains("I2C_SERVOREVERSE(2,0); I2C_SERVOREVERSE(3,1);", code)
        Dim steps = {"ServoSetAll(1000,0,1500,", "delay(200);", "I2C_SERVOSPEED(5);", "//BEEP - Line # 3", "while(1)"}
        Dim places = steps.Select(Function(s) code.IndexOf(s)).ToArray()
        Assert.DoesNotContain(-1, places)
        Assert.Equal(places.OrderBy(Function(p) p), places)
        Assert.EndsWith("}", code)
    End Sub
End Class
