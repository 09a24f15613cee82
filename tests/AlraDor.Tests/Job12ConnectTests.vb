' Connects frmMain to a Board answering on a numbered port, over USB, Bluetooth or a manually
' chosen port. Connect presses the button and expects the status to name the port as soon as the
' click returns. Disconnect presses it again and waits until both the label and CM1 show the port
' closed. Each connection stores its kind in contype.conf beside the program, and entries made
' with Board.Announce are undone in Finally.
Imports System.IO.Ports

Public Class Job12ConnectTests
    ''' <summary>Presses Connect and waits until it has connected.</summary>
    Friend Shared Sub Connect(ByVal port As Integer)
        Ui.Do(Sub(m) Ui.Click(m.btnConnect))
        Assert.Equal("Connected to COM" & port, Ui.Get(Function(m) m.lblStatus.Text))
    End Sub

    Friend Shared Sub Disconnect()
        Ui.Do(Sub(m) Ui.Click(m.btnConnect))
        Ui.Wait(Function() Ui.Get(Function(m) m.lblStatus.Text = "Disconnected" AndAlso Not m.CM1.PortOpen))
    End Sub

    Private Shared Function ConnectionType() As String
        Return IO.File.ReadAllText(Path.Combine(Application.StartupPath, "contype.conf"))
    End Function

    <Fact>
    Public Sub UsbConnectLoadsTheBoardOffsetsAndDisconnects()
        Ui.Fresh()
        Using board As New Board(3, "usb", 1600, 1610, 1620)
            Ui.Do(Sub(m) m.RadioUSB.Checked = True)
            Connect(3)
            Assert.Equal("USB", ConnectionType())
            ' Board offsets 1600, 1610 and 1620 go to servos 1 to 3. Servo 2's center becoming
            ' 1610 shows they were read after connecting, and the settings window shows the same
            ' value.
            Ui.Wait(Function() CenterValue(2) = 1610)
            Ui.Do(Sub(m)
                      Ui.Click(m.BtnSettings)
                      Ui.Settings().ComboServo.SelectedIndex = 1
                  End Sub)
            Assert.Equal("Center Position : 1610", Ui.Get(Function(m) Ui.Settings().lblCent.Text))
            Ui.Do(Sub(m) Ui.Leave(Ui.Settings()))

            Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnGenArduinoCode))
            ' Generating code while connected asks to disconnect first; No leaves the link up, so
            ' Disconnect is still needed.
            Assert.Equal("A device is connected to software, Do you want to disconnect it now?", Ui.Reply(DialogResult.No))
            Ui.Finish(pending)
            Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub BluetoothConnects()
        Ui.Fresh()
        Using board As New Board(4, "bluetooth")
            Ui.Do(Sub(m) m.radioBluetooth.Checked = True)
            Connect(4)
            Assert.Equal("Bluetooth", ConnectionType())
            Disconnect()
        End Using
    End Sub

    <Fact>
    Public Sub EachUsbPortIsTriedUntilOneAnswers()
        Ui.Fresh()
        ' COM20 is listed but has nothing behind it.
        Board.Announce("\Device\ProlificSerial20", "COM20")
        Try
            Using board As New Board(21, "usb")
                Ui.Do(Sub(m) m.RadioUSB.Checked = True)
                Dim shown As New List(Of String)
                Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnConnect))
                ' Every change of lblStatus is recorded until the click returns, as the status
                ' moves through the ports in turn.
                Ui.Wait(Function()
                            Dim status As String = Ui.Get(Function(m) m.lblStatus.Text)
                            If shown.LastOrDefault() <> status Then shown.Add(status)
                            Return pending.IsCompleted
                        End Function)
                ' CommManager sorts the device names, so ProlificSerial20 is tried and fails
                ' before COM21.
                Assert.Equal({"Trying COM20", "Trying COM21", "Connected to COM21"}, shown.Where(Function(s) s.Contains("COM")).ToArray())
                Disconnect()
            End Using
        Finally
            Board.Announce("\Device\ProlificSerial20", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub NoPortAndNoAnswerAreReported()
        Ui.Fresh()
        ' With no port of either kind, the click reports that no devices were found and leaves the
        ' button enabled and showing Connect.
        For Each kind In {"USB", "Bluetooth"}
            Ui.Do(Sub(m)
                      m.RadioUSB.Checked = kind = "USB"
                      m.radioBluetooth.Checked = kind = "Bluetooth"
                  End Sub)
            Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnConnect))
            Assert.Equal("No " & kind & " Devices Detected.", Ui.Reply(DialogResult.OK))
            Ui.Finish(pending)
            Assert.Equal({"Connect", "True"}, Ui.Get(Function(m) {m.btnConnect.Text, CStr(m.btnConnect.Enabled)}))
        Next

        ' Bluetooth is still chosen from the loop. COM22 is listed but nothing answers, so
        ' connecting ends in the no-controller message and Disconnected.
        Board.Announce("\Device\BthModem22", "COM22")
        Try
            Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnConnect))
            Assert.Equal("No Servo Controller detected. Please check connection and try again.", Ui.Reply(DialogResult.OK))
            Ui.Finish(pending)
            Assert.Equal("Disconnected", Ui.Get(Function(m) m.lblStatus.Text))
        Finally
            Board.Announce("\Device\BthModem22", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub ALostLinkIsReportedAndThePortClosed()
        Ui.Fresh()
        Ui.Do(Sub(m) m.RadioUSB.Checked = True)
        Using board As New Board(5, "usb")
            Connect(5)
        End Using
        Ui.Wait(Function() Ui.Status() = "Problem in Connection", 8)
        Ui.Wait(Function() Ui.Get(Function(m) m.lblStatus.Text = "Disconnected" AndAlso Not m.CM1.PortOpen), 3)
        Assert.Equal("Connect", Ui.Get(Function(m) m.btnConnect.Text))
    End Sub

    <Fact>
    Public Sub AManualPortIsChosenFromTheSystemsPorts()
        Ui.Fresh()
        Ui.Do(Sub(m) m.RadioManualComPort.Checked = True)
        ' The manual list holds the system's own port names.
        Assert.Equal(SerialPort.GetPortNames(), Ui.Get(Function(m) m.cmbComPorts.Items.Cast(Of String)().ToArray()))
        Using board As New Board(6, "usb")
            ' The list as a machine that names its ports COMn shows it.
            Ui.Do(Sub(m) m.cmbComPorts.SelectedIndex = m.cmbComPorts.Items.Add("COM6"))
            Connect(6)
            Assert.Equal("Manual", ConnectionType())
            Disconnect()
            ' A port typed into the box, where none is listed.
            Ui.Do(Sub(m)
                      m.cmbComPorts.Items.Clear()
                      m.cmbComPorts.Text = "COM6"
                  End Sub)
            Connect(6)
            Disconnect()
        End Using
    End Sub
End Class
