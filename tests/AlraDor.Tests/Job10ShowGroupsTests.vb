''' <summary>
''' Show Groups lists each group in order with its servo numbers, on one line each. A group with no
''' servos still gets a line, as Group 2 does here, and the ungrouped servos come last.
''' </summary>
Public Class Job10ShowGroupsTests
    <Fact>
    Public Sub ShowGroupsListsEachGroupAndTheUngroupedServos()
        Ui.Fresh()
        Ui.Do(Sub(m)
                  Group(5) = 1
                  Group(6) = 1
                  Group(18) = 9
              End Sub)
        Dim pending = Ui.Begin(Sub(m) Ui.Click(m.btnShowGroups))
        Dim text As String = Ui.Reply(DialogResult.OK)
        Ui.Finish(pending)
        Assert.StartsWith("Group 1 - 5,6" & vbCrLf & "Group 2 - " & vbCrLf, text)
        Assert.Contains("Group 9 - 18" & vbCrLf & "Ungrouped - 1,2,3,4,7,8,9,10,11,12,13,14,15,16,17" & vbCrLf, text)
    End Sub
End Class
