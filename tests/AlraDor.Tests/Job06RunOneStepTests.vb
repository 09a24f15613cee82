''' <summary>
''' Double-clicking a row runs just that step. The move on row 0 sets servo 1 to 1000 and leaves
''' idle servo 2 at 700. The GOTO on row 1 selects row 3, and HOME on row 3 selects row 0.
''' </summary>
Public Class Job06RunOneStepTests
    <Fact>
    Public Sub DoubleClickingAStepRunsItAlone()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  Job05RunSequenceTests.AddMove(m, 1000)
                  m.cmbGoto.SelectedIndex = 2
                  Ui.Click(m.btnGoTo)
                  Ui.Click(m.btnBeep)
                  Ui.Click(m.btnHome)
                  m.sld1.Value = 1500
                  m.sld2.Value = 700
                  Ui.DoubleClick(m, 0)
              End Sub)
        Assert.Equal({1000, 700}, Ui.Get(Function(m) {m.sld1.Value, m.sld2.Value}))
        Ui.Do(Sub(m) Ui.DoubleClick(m, 1))
        Assert.Equal(3, Ui.CurrentRow())
        Ui.Do(Sub(m) Ui.DoubleClick(m, 3))
        Assert.Equal(0, Ui.CurrentRow())
    End Sub
End Class
