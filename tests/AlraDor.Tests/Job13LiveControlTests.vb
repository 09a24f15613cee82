Public Class Job13LiveControlTests
    <Fact>
    Public Sub AMovedSliderReachesTheBoard()
        Ui.Fresh()
        Using board As New Board(7, "usb")
            Ui.Do(Sub(m) m.RadioUSB.Checked = True)
            Job12ConnectTests.Connect(7)
            Ui.Do(Sub(m) m.sld5.Value = 2100)
            Ui.Wait(Function() board.Log.Contains("positions 1500 1500 1500 1500 2100 1500"), 5)
            Job12ConnectTests.Disconnect()
        End Using
    End Sub
End Class
