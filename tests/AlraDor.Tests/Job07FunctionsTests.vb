''' <summary>
''' Rows 1 and 3 hold functions 3 and 8, picked as cmbFunction indexes 2 and 7. Buttons, menu items
''' and F8 select the matching row, and Ctrl+Left steps from row 3 back to row 1. A missing function
''' only sets the status and keeps the selection.
''' </summary>
Public Class Job07FunctionsTests
    <Fact>
    Public Sub FunctionButtonsMenuAndKeysSelectTheirRow()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  Ui.Click(m.btnBeep)
                  m.cmbFunction.SelectedIndex = 2
                  Ui.Click(m.btnFunction)
                  Ui.Click(m.btnBeep)
                  m.cmbFunction.SelectedIndex = 7
                  Ui.Click(m.btnFunction)
              End Sub)
        Ui.Do(Sub(m) Ui.Click(m.cmdFn3))
        Assert.Equal(1, Ui.CurrentRow())
        Ui.Do(Sub(m) m.Function8ToolStripMenuItem.PerformClick())
        Assert.Equal(3, Ui.CurrentRow())
        Ui.Do(Sub(m) Ui.Press(m, Keys.Control Or Keys.Left))
        Assert.Equal(1, Ui.CurrentRow())
        Ui.Do(Sub(m) Ui.Press(m, Keys.F8))
        Assert.Equal(3, Ui.CurrentRow())
        Ui.Do(Sub(m) Ui.Click(m.cmdFn5))
        Assert.Equal("Function 5 not found", Ui.Status())
        Assert.Equal(3, Ui.CurrentRow())
    End Sub
End Class
