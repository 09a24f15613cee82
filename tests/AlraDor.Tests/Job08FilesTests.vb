''' <summary>
''' Saves and opens .sc3 files through frmMain, with file dialogs answered by Ui.ChooseFile and
''' message boxes by Ui.Reply. A saved file carries the servo settings, servo names, chkLoop and
''' steps, and opening it restores them all and puts the path in the title. When the contents have
''' changed, New, Exit and closing ask first: Cancel keeps everything, Yes saves first and No
''' discards.
''' </summary>
Public Class Job08FilesTests
    <Fact>
    Public Sub SaveAsThenOpenBringsEverythingBack()
        Ui.Fresh()
        Dim file As String = Path.Combine(Ui.Work, "walk.sc3")
        Ui.Do(Sub(m)
                  MaxValue(1) = 2200
                  CenterValue(2) = 1600
                  HomeValue(3) = 1100
                  Direction(4) = False
                  Group(5) = 3
                  m.lblS6.Text = "Knee"
                  m.chkLoop.Checked = True
                  m.cmbDelay.SelectedIndex = 0
                  Ui.Click(m.btnBeep)
                  Ui.Click(m.btnDelay)
              End Sub)
        Dim pending = Ui.Begin(Sub(m) m.SaveAsToolStripMenuItem.PerformClick())
        Ui.ChooseFile(Ui.Get(Function(m) m.SaveDlg), file)
        Ui.Finish(pending)
        Assert.Equal("File Saved Successfully", Ui.Status())
        Assert.False(FileChanged)

        Ui.Fresh()
        pending = Ui.Begin(Sub(m) Ui.Click(m.cmdOpenFile))
        Ui.ChooseFile(Ui.Get(Function(m) m.OpenDlg), file)
        Ui.Finish(pending)
        Assert.Equal({"BEEP", "DELAY 100", ""}, Ui.Rows())
        ' sld1.Maximum follows MaxValue(1), so loading the file also restores the slider's range.
        Assert.Equal({2200, 1600, 1100, 3}, Ui.Get(Function(m) {m.sld1.Maximum, CenterValue(2), HomeValue(3), CInt(Group(5))}))
        Assert.Equal({"False", "Knee", "True"}, Ui.Get(Function(m) {CStr(Direction(4)), m.lblS6.Text, CStr(m.chkLoop.Checked)}))
        Assert.EndsWith(" : " & file, Ui.Get(Function(m) m.Text))

        ' With a current file, cmdSaveFile writes to it without a dialog; two BEEP rows split the
        ' text into three pieces.
        Ui.Do(Sub(m)
                  Ui.Click(m.btnBeep)
                  Ui.Click(m.cmdSaveFile)
              End Sub)
        Assert.Equal(3, IO.File.ReadAllText(file).Split({"BEEP"}, StringSplitOptions.None).Length)
    End Sub

    <Fact>
    Public Sub AFileWithoutItsHeaderIsRefused()
        Ui.Fresh()
        Dim file As String = Path.Combine(Ui.Work, "broken.sc3")
        ' Altering a single header label is enough for the file to be refused and the empty
        ' sequence kept.
        IO.File.WriteAllText(file, Ui.Header.Replace("Grp:", "Grq:") & "BEEP" & vbCrLf)
        Dim pending = Ui.Begin(Sub(m) m.OpenToolStripMenuItem.PerformClick())
        Ui.ChooseFile(Ui.Get(Function(m) m.OpenDlg), file)
        Assert.Equal("Invalid or corrupted file.", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)
        Assert.Equal({""}, Ui.Rows())
    End Sub

    <Fact>
    Public Sub NewExitAndClosingAskToSaveAChangedFile()
        Const Question As String = "Contents of program or settings are modified, Do you want to save current file first?"
        Ui.Fresh()
        Ui.Do(Sub(m) Ui.Click(m.btnBeep))
        Dim pending = Ui.Begin(Sub(m) m.NewToolStripMenuItem.PerformClick())
        ' Cancel stops New, so the BEEP row and the blank row after it stay.
        Assert.Equal(Question, Ui.Reply(DialogResult.Cancel))
        Ui.Finish(pending)
        Assert.Equal("Nothing Changed", Ui.Status())
        Assert.Equal({"BEEP", ""}, Ui.Rows())

        For Each leave As Action(Of frmMain) In {Sub(m As frmMain) m.ExitToolStripMenuItem.PerformClick(), Sub(m As frmMain) m.Close()}
            ' The status is cleared first, so Nothing Changed must come from this attempt.
            Ui.Do(Sub(m) m.ToolStripStatusLabel1.Text = "")
            pending = Ui.Begin(leave)
            Assert.Equal(Question, Ui.Reply(DialogResult.Cancel))
            Ui.Finish(pending)
            Assert.Equal("Nothing Changed", Ui.Status())
            Assert.True(Ui.Get(Function(m) m.Visible))
        Next

        ' After New no file is current, so saving first asks for a name; cancelling that keeps everything.
        For Each leave As Action(Of frmMain) In {Sub(m As frmMain) m.NewToolStripMenuItem.PerformClick(), Sub(m As frmMain) m.ExitToolStripMenuItem.PerformClick()}
            pending = Ui.Begin(leave)
            Assert.Equal(Question, Ui.Reply(DialogResult.Yes))
            Ui.ChooseFile(Ui.Get(Function(m) m.SaveDlg), Nothing)
            Ui.Finish(pending)
            Assert.Equal({"BEEP", ""}, Ui.Rows())
            Assert.True(Ui.Get(Function(m) m.Visible))
        Next

        pending = Ui.Begin(Sub(m) m.NewToolStripMenuItem.PerformClick())
        ' No discards the changes and leaves only the blank row.
        Assert.Equal(Question, Ui.Reply(DialogResult.No))
        Ui.Finish(pending)
        Assert.Equal({""}, Ui.Rows())
    End Sub
End Class
