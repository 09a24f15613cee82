Public Class Job12ConnectTests
    <Fact>
    Public Sub UsbConnectLoadsTheBoardOffsetsAndDisconnects()
        Using board As New Board(3, "usb", 1600, 1610, 1620)
            Ui.Do(Sub(m) m.RadioUSB.Checked = True)
            Ui.Do(Sub(m) Ui.Click(m.btnConnect))
            Ui.Wait(Function() Ui.Get(Function(m) m.lblStatus.Text) = "Connected to COM3")
            Ui.Wait(Function() CenterValue(2) = 1610)
            Assert.Contains("offsets requested", board.Log)
            Ui.Do(Sub(m) Ui.Click(m.btnConnect))
            Ui.Wait(Function() Ui.Get(Function(m) m.lblStatus.Text) = "Disconnected")
            Assert.False(Ui.Get(Function(m) m.CM1.PortOpen))
        End Using
    End Sub
End Class
