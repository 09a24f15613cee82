''' <summary>
''' Builds sequences with frmMain's step buttons, presses Run and checks the sliders, Runspeed or
''' selected row that the run leaves behind. Runs that end by themselves are finished by the time
''' Ui.Do returns. Runs held by HOME or PAUSE are started with Ui.Begin, watched through CurrentRow,
''' and ended by Stop or a new selection before Ui.Finish.
''' </summary>
Public Class Job05RunSequenceTests
    ''' <summary>Adds a move with servo 1 at the given position and servo 2 idle, or at its own.</summary>
    Friend Shared Sub AddMove(ByVal m As frmMain, ByVal servo1 As Integer, Optional ByVal servo2 As Integer = 0)
        m.sld1.Value = servo1
        ' Servo 2 is marked idle when no position is given, so the recorded move leaves it where
        ' it is.
        m.chkIdle2.Checked = servo2 = 0
        If servo2 > 0 Then m.sld2.Value = servo2
        Ui.Click(m.btnAddMove)
    End Sub

    <Fact>
    Public Sub RunPlaysTheStepsInOrder()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  AddMove(m, 1000)
                  ' The rows become 0 move to 1000, 1 GOTO, 2 move to 2000, 3 speed and 4 beep;
                  ' with cmbGoto index 2 the jump lands on row 3.
                  m.cmbGoto.SelectedIndex = 2
                  Ui.Click(m.btnGoTo)
                  AddMove(m, 2000)
                  m.cmbSpeed.SelectedIndex = 6
                  Ui.Click(m.btnSpeed)
                  Ui.Click(m.btnBeep)
                  ' Both sliders are moved off before Run, so the assertion shows only what the
                  ' run set: row 0 brings servo 1 back to 1000, and idle servo 2 keeps 700.
                  m.sld1.Value = 1500
                  m.sld2.Value = 700
                  Ui.Click(m.btnRun)
              End Sub)
        ' GOTO 3 skipped the move to 2000; the idle servo 2 stayed where it was.
        Assert.Equal({1000, 700, 7, 4}, Ui.Get(Function(m) {m.sld1.Value, m.sld2.Value, Runspeed, m.CodeFlow.CurrentCellAddress.Y}))
    End Sub

    <Fact>
    Public Sub HomeGoesBackToTheFirstStepUntilStop()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  m.cmbDelay.SelectedIndex = 0
                  Ui.Click(m.btnDelay)
                  Ui.Click(m.btnBeep)
                  Ui.Click(m.btnDelay)
                  Ui.Click(m.btnHome)
              End Sub)
        ' HOME sends the run back to row 0, so it never ends by itself and is started without
        ' waiting; seeing row 2 and then row 0 shows it wrapped.
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnRun))
        Ui.Wait(Function() Ui.CurrentRow() = 2)
        Ui.Wait(Function() Ui.CurrentRow() = 0)
        Assert.False(pending.IsCompleted)
        ' Stop ends the loop, and Run is enabled again afterwards.
        Ui.Do(Sub(m) Ui.Click(m.btnStop))
        Ui.Finish(pending)
        Assert.True(Ui.Get(Function(m) m.btnRun.Enabled))
    End Sub

    <Fact>
    Public Sub PauseWaitsUntilAnotherRowIsSelected()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  Ui.Click(m.btnPause)
                  AddMove(m, 1000)
                  m.sld1.Value = 1500
              End Sub)
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnRun))
        ' Row 0 is the pause: after half a second the run still sits there, and the move on row 1
        ' has not touched sld1.
        Threading.Thread.Sleep(500)
        Assert.Equal({0, 1500}, Ui.Get(Function(m) {m.CodeFlow.CurrentCellAddress.Y, m.sld1.Value}))
        ' Selecting another row releases the pause, and the move then sets sld1 to 1000.
        Ui.Do(Sub(m) m.CodeFlow.CurrentCell = m.CodeFlow.Item(1, 1))
        Ui.Finish(pending)
        Assert.Equal(1000, Ui.Get(Function(m) m.sld1.Value))
    End Sub

    <Fact>
    Public Sub StartFromCurrentLineLoopAndDefaultDelay()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  AddMove(m, 2000, 1000)
                  AddMove(m, 1200)
                  m.sld2.Value = 1500
                  ' With chkStLine the run starts at the selected row 1, so row 0's 2000 and 1000
                  ' never apply: servo 1 ends at 1200 and idle servo 2 keeps 1500.
                  m.CodeFlow.CurrentCell = m.CodeFlow.Item(1, 1)
                  m.chkStLine.Checked = True
                  Ui.Click(m.btnRun)
              End Sub)
        Assert.Equal({1200, 1500}, Ui.Get(Function(m) {m.sld1.Value, m.sld2.Value}))

        Ui.Do(Sub(m)
                  m.chkStLine.Checked = False
                  m.chkLoop.Checked = True
                  m.chkDefDly.Checked = True
                  m.cmbDefDelay.SelectedIndex = 6
              End Sub)
        Dim timer = Stopwatch.StartNew()
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnRun))
        Ui.Wait(Function() Ui.CurrentRow() = 1)
        Ui.Wait(Function() Ui.CurrentRow() = 0)
        ' Two steps, each followed by the default delay of 1000 (ten waits of 75 ms).
        Assert.True(timer.ElapsedMilliseconds >= 1400, timer.ElapsedMilliseconds & " ms")
        Ui.Do(Sub(m) Ui.Click(m.btnStop))
        Ui.Finish(pending)
    End Sub

    <Fact>
    Public Sub AnUnknownRowStopsTheRunAndAnEmptySequenceIsRefused()
        Ui.Fresh()
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnRun))
        Assert.Equal("Make a sequence first, use Add Move button to add parameters.", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)

        Dim file As String = Path.Combine(Ui.Work, "unknown.sc3")
        ' SERVICE is not a known step, so the run reports ERROR IN FILE and stays on row 0 without
        ' reaching BEEP.
        IO.File.WriteAllText(file, Ui.Header & "SERVICE 1" & vbCrLf & "BEEP" & vbCrLf)
        Ui.Do(Sub(m) m.OpenFiles(file))
        pending = Ui.Begin(Sub(m) Ui.Click(m.btnRun))
        Assert.Equal("ERROR IN FILE", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)
        Assert.Equal(0, Ui.CurrentRow())
    End Sub
End Class
