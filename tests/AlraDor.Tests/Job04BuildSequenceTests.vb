''' <summary>
''' Checks how the CodeFlow grid grows: each button adds one line above the empty last row, the
''' first column numbers rows from 0, a function goes in once with its comment, and Remove and Clear
''' renumber the rows while keeping one empty row.
''' </summary>
Public Class Job04BuildSequenceTests
    ''' <summary>
    ''' Servos 3 to 18 at 1500, which both move lines end with.
    ''' </summary>
    Private Const Centers As String = "1500 1500 1500 1500 1500 1500 1500 1500 1500 1500 1500 1500 1500 1500 1500 1500"

    <Fact>
    Public Sub StepsAreAddedInTheOrderTheyAreAdded()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  m.sld1.Value = 1000
                  m.chkIdle2.Checked = True
                  Ui.Click(m.btnAddMove)
                  m.cmbDelay.SelectedIndex = 1
                  Ui.Click(m.btnDelay)
                  Ui.Click(m.btnGoTo)
                  m.cmbSpeed.SelectedIndex = 4
                  Ui.Click(m.btnSpeed)
                  Ui.Click(m.btnBeep)
                  Ui.Click(m.btnHome)
                  Ui.Click(m.btnPause)
                  Ui.Click(m.cmdDisAllIdle)
                  Ui.Click(m.btnAddMove)
              End Sub)
        ' chkIdle2 prints servo 2 as X until cmdDisAllIdle, after which it shows 1500; delay index
        ' 1 gives DELAY 200, speed index 4 gives SPEED 5.
        Assert.Equal({"SERVO: 1000 X " & Centers, "DELAY 200", "GOTO 1", "SPEED 5", "BEEP", "HOME", "PAUSE",
                      "SERVO: 1000 1500 " & Centers, ""}, Ui.Rows())
        ' The empty last row is numbered too.
        Assert.Equal("0 1 2 3 4 5 6 7 8", Ui.Get(Function(m) String.Join(" ", m.CodeFlow.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))))
        Assert.True(FileChanged)
    End Sub

    <Fact>
    Public Sub AFunctionIsAddedOnceWithItsComment()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  m.cmbFunction.SelectedIndex = 1
                  m.txtComment.Text = "wave"
                  Ui.Click(m.btnFunction)
                  m.cmbFunction.SelectedIndex = 0
                  m.txtComment.Text = "Comments for function"
                  Ui.Click(m.btnFunction)
              End Sub)
        ' Function index 1 becomes FUNCTION 2; the text "Comments for function" adds no comment to
        ' the line.
        Assert.Equal({"FUNCTION 2 - Ctrl+Down : wave", "FUNCTION 1 - Ctrl+Up", ""}, Ui.Rows())
        ' Index 0 is still selected, so function 1 is refused and no row is added.
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnFunction))
        Assert.Equal("Function already added in program.", Ui.Reply(DialogResult.OK))
        Ui.Finish(pending)
        Assert.Equal(3, Ui.Rows().Length)
    End Sub

    <Fact>
    Public Sub RemoveLineAndClearAllKeepOneEmptyLastRow()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  Ui.Click(m.btnBeep)
                  Ui.Click(m.btnHome)
                  Ui.Click(m.btnPause)
                  ' Column 1 of the second row, the HOME line.
                  m.CodeFlow.CurrentCell = m.CodeFlow.Item(1, 1)
                  Ui.Click(m.btnRemove)
              End Sub)
        Assert.Equal({"BEEP", "PAUSE", ""}, Ui.Rows())
        ' After removal the empty last row is renumbered from 3 to 2.
        Assert.Equal(2, Ui.Get(Function(m) m.CodeFlow.Rows(2).Cells(0).Value))
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnClear))
        Assert.Equal("Do you want to delete all data in list?", Ui.Reply(DialogResult.Yes))
        Ui.Finish(pending)
        Assert.Equal({""}, Ui.Rows())
    End Sub
End Class
