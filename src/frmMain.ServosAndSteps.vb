' Keeps servo sliders, their value labels and their renameable name labels in step, and builds a
' list of command lines in the CodeFlow grid. A slider change for sliders 6 through 18 copies the
' new value into its matching sV text. When chkInit is checked, it also passes the slider number
' and value to MoveGroupSliders. The center and home buttons only assign slider values, so they
' reach the rest of the program through those same ValueChanged handlers. The DELAY, GOTO and
' SPEED buttons go through shared state: each first writes the command text into Content, then
' calls AddContent. AddContent inserts the row, renumbers the grid through ReArrange and sets
' FileChanged.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub sld6_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld6.ValueChanged
        ' The text is updated every time, whether or not chkInit is checked. The integer Value is
        ' turned into a string by Visual Basic's implicit conversion.
        sV6.Text = sld6.Value
        ' Only the label is refreshed while chkInit is unchecked. The group call happens only when
        ' it is checked, so the box decides whether a slider move spreads any further.
        If chkInit.CheckState = CheckState.Checked Then
            ' The first argument is the slider's own number, hard-coded to match the handler. A
            ' copied handler must change both the control name and this number, or the wrong
            ' slider's value will be reported.
            MoveGroupSliders(6, sld6.Value)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as slider 6: show the value, then call MoveGroupSliders with number 7 only when
    ''' chkInit is checked.
    ''' </summary>
    Private Sub sld7_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld7.ValueChanged
        sV7.Text = sld7.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(7, sld7.Value)
        End If
    End Sub

    Private Sub sld8_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld8.ValueChanged
        sV8.Text = sld8.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(8, sld8.Value)
        End If
    End Sub

    Private Sub sld9_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld9.ValueChanged
        sV9.Text = sld9.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(9, sld9.Value)
        End If
    End Sub

    ''' <summary>
    ''' Slider 10 follows the same show-then-maybe-group order. The number passed is 10, matching
    ''' the sld10 and sV10 controls.
    ''' </summary>
    Private Sub sld10_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld10.ValueChanged
        sV10.Text = sld10.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(10, sld10.Value)
        End If
    End Sub

    Private Sub sld11_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld11.ValueChanged
        sV11.Text = sld11.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(11, sld11.Value)
        End If
    End Sub

    Private Sub sld12_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld12.ValueChanged
        sV12.Text = sld12.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(12, sld12.Value)
        End If
    End Sub

    Private Sub sld13_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld13.ValueChanged
        sV13.Text = sld13.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(13, sld13.Value)
        End If
    End Sub

    ''' <summary>
    ''' Slider 14 keeps the same pairing of control and number, here sld14, sV14 and 14.
    ''' </summary>
    Private Sub sld14_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld14.ValueChanged
        sV14.Text = sld14.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(14, sld14.Value)
        End If
    End Sub

    Private Sub sld15_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld15.ValueChanged
        sV15.Text = sld15.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(15, sld15.Value)
        End If
    End Sub

    Private Sub sld16_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld16.ValueChanged
        sV16.Text = sld16.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(16, sld16.Value)
        End If
    End Sub

    Private Sub sld17_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld17.ValueChanged
        sV17.Text = sld17.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(17, sld17.Value)
        End If
    End Sub

    ''' <summary>
    ''' Last of the numbered slider handlers. The label sV18 and the number 18 must stay in step
    ''' with sld18.
    ''' </summary>
    Private Sub sld18_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sld18.ValueChanged
        sV18.Text = sld18.Value
        If chkInit.CheckState = CheckState.Checked Then
            MoveGroupSliders(18, sld18.Value)
        End If
    End Sub

    ''' <summary>
    ''' Each center button handles one slider only, using the single DefaultCenter value rather than
    ''' the per-slider CenterValue table that BtnCAll reads.
    ''' </summary>
    Private Sub C1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1.Click
        ' Assigning Value raises the slider's ValueChanged handler, so the text update and any
        ' group move happen there rather than here.
        sld1.Value = DefaultCenter
    End Sub

    Private Sub C2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C2.Click
        sld2.Value = DefaultCenter
    End Sub

    Private Sub C3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C3.Click
        sld3.Value = DefaultCenter

    End Sub

    Private Sub C4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C4.Click
        sld4.Value = DefaultCenter

    End Sub
    Private Sub C5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C5.Click
        sld5.Value = DefaultCenter

    End Sub
    Private Sub C6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C6.Click
        ' For sliders 6 through 18, the handlers in this file update the sV label as a side effect
        ' of this assignment.
        sld6.Value = DefaultCenter

    End Sub
    Private Sub C7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C7.Click
        sld7.Value = DefaultCenter

    End Sub
    Private Sub C8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C8.Click
        sld8.Value = DefaultCenter

    End Sub
    Private Sub C9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C9.Click
        sld9.Value = DefaultCenter

    End Sub
    ''' <summary>
    ''' Same single-slider reset, applied to slider 10.
    ''' </summary>
    Private Sub C10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C10.Click
        sld10.Value = DefaultCenter

    End Sub

    Private Sub C11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C11.Click
        sld11.Value = DefaultCenter

    End Sub
    Private Sub C12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C12.Click
        sld12.Value = DefaultCenter

    End Sub
    Private Sub C13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C13.Click
        sld13.Value = DefaultCenter

    End Sub
    Private Sub C14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C14.Click
        sld14.Value = DefaultCenter

    End Sub
    Private Sub C15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C15.Click
        sld15.Value = DefaultCenter

    End Sub
    Private Sub C16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C16.Click
        sld16.Value = DefaultCenter

    End Sub
    Private Sub C17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C17.Click
        sld17.Value = DefaultCenter

    End Sub
    Private Sub C18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C18.Click
        ' Last center button, resetting slider 18 to DefaultCenter.
        sld18.Value = DefaultCenter

    End Sub
    ''' <summary>
    ''' Renames a servo name label through a prompt. The reply passes through the shared tempstring
    ''' field rather than a local variable.
    ''' </summary>
    Private Sub lblS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS1.Click
        ' The prompt is prefilled with the current name and the title shows it. Cancelling
        ' InputBox returns an empty string, so a cancel lands in the Else branch below.
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS1.Text, lblS1.Text)
        ' An empty reply or one containing a colon is rejected. Any other character passes this
        ' test.
        If tempstring <> "" And tempstring.Contains(":") = False Then
            ' Longer names are cut rather than refused. For example, "ShoulderLeft" (12
            ' characters) becomes "ShoulderLe".
            If Len(tempstring) > 10 Then
                ' Mid is 1-based, so start 1 with length 10 keeps the first ten characters.
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS1.Text = tempstring
        Else

            ' The label keeps its old text on this path. Nothing is changed when the reply is
            ' rejected.
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    ''' <summary>
    ''' Same rename rules as lblS1: not empty, no colon, cut to 10 characters. Only the target label
    ''' differs.
    ''' </summary>
    Private Sub lblS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS2.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS2.Text, lblS2.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS2.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS3.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS3.Text, lblS3.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS3.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS4.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS4.Text, lblS4.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS4.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS5.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS5.Text, lblS5.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS5.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS6.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS6.Text, lblS6.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS6.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    ''' <summary>
    ''' Identical validation applied to the seventh name label.
    ''' </summary>
    Private Sub lblS7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS7.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS7.Text, lblS7.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS7.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS8.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS8.Text, lblS8.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS8.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS9.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS9.Text, lblS9.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS9.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS10.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS10.Text, lblS10.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS10.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    ''' <summary>
    ''' Identical validation applied to the eleventh name label.
    ''' </summary>
    Private Sub lblS11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS11.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS11.Text, lblS11.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS11.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS12.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS12.Text, lblS12.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS12.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS13.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS13.Text, lblS13.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS13.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS14.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS14.Text, lblS14.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS14.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS15.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS15.Text, lblS15.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS15.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS16.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS16.Text, lblS16.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS16.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    Private Sub lblS17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS17.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS17.Text, lblS17.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS17.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub
    ''' <summary>
    ''' Last rename handler. Any change to the length limit or the colon rule has to be repeated in
    ''' all eighteen copies.
    ''' </summary>
    Private Sub lblS18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblS18.Click
        tempstring = InputBox("Enter New Name", "Rename Label " & lblS18.Text, lblS18.Text)
        If tempstring <> "" And tempstring.Contains(":") = False Then
            If Len(tempstring) > 10 Then
                tempstring = Mid(tempstring, 1, 10)
            End If
            lblS18.Text = tempstring
        Else
            MsgBox("Enter only alphanumeric values")
        End If
    End Sub

    ''' <summary>
    ''' Centers every slider using its own entry in CenterValue, indices 1 through 18, unlike the
    ''' per-slider buttons that all use DefaultCenter.
    ''' </summary>
    Private Sub BtnCAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCAll.Click
        ' Each assignment raises that slider's ValueChanged handler in turn. With chkInit checked,
        ' MoveGroupSliders is therefore called once per slider, in order from 1 to 18.
        sld1.Value = CenterValue(1)
        sld2.Value = CenterValue(2)
        sld3.Value = CenterValue(3)
        sld4.Value = CenterValue(4)
        sld5.Value = CenterValue(5)
        sld6.Value = CenterValue(6)
        sld7.Value = CenterValue(7)
        sld8.Value = CenterValue(8)
        sld9.Value = CenterValue(9)
        sld10.Value = CenterValue(10)
        sld11.Value = CenterValue(11)
        sld12.Value = CenterValue(12)
        sld13.Value = CenterValue(13)
        sld14.Value = CenterValue(14)
        sld15.Value = CenterValue(15)
        sld16.Value = CenterValue(16)
        sld17.Value = CenterValue(17)
        sld18.Value = CenterValue(18)

    End Sub

    ''' <summary>
    ''' Moves every slider to its HomeValue entry and writes the same value into the sV text
    ''' directly.
    ''' </summary>
    Private Sub BtnHomeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHomeAll.Click
        ' Slider first, then text. For sliders 6 through 18 the ValueChanged handler has already
        ' set the same text, so the second write repeats it.
        sld1.Value = HomeValue(1)
        sV1.Text = HomeValue(1)
        sld2.Value = HomeValue(2)
        sV2.Text = HomeValue(2)
        sld3.Value = HomeValue(3)
        sV3.Text = HomeValue(3)
        sld4.Value = HomeValue(4)
        sV4.Text = HomeValue(4)
        sld5.Value = HomeValue(5)
        sV5.Text = HomeValue(5)
        sld6.Value = HomeValue(6)
        sV6.Text = HomeValue(6)
        sld7.Value = HomeValue(7)
        sV7.Text = HomeValue(7)
        sld8.Value = HomeValue(8)
        sV8.Text = HomeValue(8)
        sld9.Value = HomeValue(9)
        sV9.Text = HomeValue(9)
        sld10.Value = HomeValue(10)
        sV10.Text = HomeValue(10)
        sld11.Value = HomeValue(11)
        sV11.Text = HomeValue(11)
        sld12.Value = HomeValue(12)
        sV12.Text = HomeValue(12)
        sld13.Value = HomeValue(13)
        sV13.Text = HomeValue(13)
        sld14.Value = HomeValue(14)
        sV14.Text = HomeValue(14)
        sld15.Value = HomeValue(15)
        sV15.Text = HomeValue(15)
        sld16.Value = HomeValue(16)
        sV16.Text = HomeValue(16)
        sld17.Value = HomeValue(17)
        sV17.Text = HomeValue(17)
        sld18.Value = HomeValue(18)
        sV18.Text = HomeValue(18)
    End Sub

    ''' <summary>
    ''' Opens the settings form, seeding its sls control with slider 1's current value through the
    ''' shared CurrentValue field.
    ''' </summary>
    Private Sub BtnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSettings.Click
        ' CurrentValue is captured before the settings form is shown, so it holds slider 1's value
        ' at the moment of the click.
        CurrentValue = sld1.Value
        ' Disabling the main form blocks input to it while settings are open. This method never
        ' enables it again.
        Me.Enabled = False
        frmSettings.Show()
        ' sls is set after Show, so the value applies to the form instance that is already
        ' displayed.
        frmSettings.sls.Value = CurrentValue
    End Sub

    ''' <summary>
    ''' Writes a row number into column 0 of CodeFlow, counting from 0. With five visible rows, the
    ''' first five rows get 0, 1, 2, 3 and 4.
    ''' </summary>
    Private Sub ReArrange()
        Dim i As Integer
        ' The upper bound comes from the visible row count only, so the loop touches exactly that
        ' many rows from the top.
        For i = 0 To CodeFlow.Rows.GetRowCount(DataGridViewElementStates.Visible) - 1
            CodeFlow.Rows(i).Cells(0).Value = i
        Next
    End Sub

    ''' <summary>
    ''' Inserts the text in the shared Content field as a new row above the current row. It then
    ''' keeps the same row selected, renumbers the grid and marks the file as changed. Callers must
    ''' set Content first.
    ''' </summary>
    Private Sub AddContent()
        Dim i As Integer
        ' The current cell's row index is the insert point. With no current cell,
        ' CurrentCellAddress is (-1, -1) and the insert below gets an invalid index.
        i = CodeFlow.CurrentCellAddress.Y

        ' The new blank row takes index i, and the row that was current moves down to i + 1.
        CodeFlow.Rows.Insert(i)
        ' Moving the current cell to i + 1 in the same column keeps focus on the row the user had
        ' selected. Another command added right away therefore also goes above that row. Example:
        ' with row 3 current, the new row is 3 and the current cell moves to row 4.
        CodeFlow.CurrentCell = CodeFlow.Item(CodeFlow.CurrentCellAddress.X, i + 1)
        ' Column 1 holds the command text and column 0 holds the number that ReArrange writes.
        CodeFlow.Rows(i).Cells(1).Value = Content
        ' Scrolls so the new row is the first one shown.
        CodeFlow.FirstDisplayedScrollingRowIndex = i
        ' Renumbering must come after the insert, because every row below i has shifted down by
        ' one.
        ReArrange()

        ' Set after the grid edit completes, marking the command list as modified.
        FileChanged = True
    End Sub

    ''' <summary>
    ''' Adds a DELAY command built from the chosen cmbDelay item.
    ''' </summary>
    Private Sub btnDelay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelay.Click
        ' The keyword and the selected item are joined with one space, for example "DELAY 500" for
        ' an item 500. With nothing selected, SelectedItem is Nothing and the text is just "DELAY
        ' ".
        Content = "DELAY " & cmbDelay.SelectedItem
        ' AddContent reads the Content value set just above, so the two lines must stay in this
        ' order.
        AddContent()
    End Sub

    ''' <summary>
    ''' Adds a GOTO command built from the chosen cmbGoto item.
    ''' </summary>
    Private Sub btnGoTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGoTo.Click
        ' Same "keyword space item" form as DELAY. For an item 2 the row reads "GOTO 2".
        Content = "GOTO " & cmbGoto.SelectedItem
        AddContent()
    End Sub

    ''' <summary>
    ''' Adds a SPEED command built from the chosen cmbSpeed item.
    ''' </summary>
    Private Sub btnSpeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpeed.Click
        ' Same format again. With no selection, the row reads "SPEED " followed by nothing.
        Content = "SPEED " & cmbSpeed.SelectedItem
        ' The row is inserted above the current grid row, like the other command buttons.
        AddContent()
    End Sub

End Class
