Public Class Job14SaveConfigurationTests
    <Fact>
    Public Sub ConfigurationSettingsAndSpeedFramesReachTheBoard()
        Ui.Fresh()
        Using board As New Board(8, "usb")
            Ui.Do(Sub(m)
                      m.RadioUSB.Checked = True
                      MinValue(2) = 600
                      Direction(3) = False
                  End Sub)
            Job12ConnectTests.Connect(8)
            Ui.Do(Sub(m) Ui.Click(m.btnSaveConfig))
            Ui.Wait(Function() Ui.Status() = "Servo Directions Set", 10)
            Dim log As String = board.Log
            Dim places = {"minimums 500 600 500", "maximums 2500 2500", "offsets 1500 1500", "directions 0 0 1 0"}.Select(Function(s) log.IndexOf(vbLf & s)).ToArray()
            Assert.DoesNotContain(-1, places)
            Assert.Equal(places.OrderBy(Function(p) p), places)

            Ui.Do(Sub(m)
                      Ui.Click(m.BtnSettings)
                      Ui.Settings().sls.Value = 2200
                      Ui.Click(Ui.Settings().btnMax)
                      Ui.Leave(Ui.Settings())
                  End Sub)
            Ui.Wait(Function() Ui.Status() = "Servo Maximum Set", 5)
            Assert.Contains("maximums 2200 2500", board.Log)

            Ui.Do(Sub(m)
                      m.cmbSpeed.SelectedIndex = 6
                      Ui.Click(m.btnSpeed)
                      Job05RunSequenceTests.AddMove(m, 1300, 1400)
                  End Sub)
            Dim timer = Stopwatch.StartNew()
            Ui.Do(Sub(m) Ui.Click(m.btnRun))
            ' The move waited for the board's "X", not for the 15 s timer.
            Assert.True(timer.ElapsedMilliseconds < 10000, timer.ElapsedMilliseconds & " ms")
            Assert.Contains("speed 7", board.Log)
            Assert.Contains("positions 1300 1400 1500", board.Log)
            Ui.Wait(Function() Ui.Status() = "Servo Speeds Set", 5)
            Job12ConnectTests.Disconnect()
        End Using
    End Sub
End Class
