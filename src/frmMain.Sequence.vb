' Lets the user build a servo sequence as rows of text commands in the CodeFlow grid and then play
' it back, either all rows in order or one row at a time. The buttons write a command into the
' shared Content field, and AddContent adds it to the grid. btnRun_Click reads column 1 of each
' row, matches it by keyword and moves the 18 sliders sld1 to sld18. All waits go through Delay,
' which keeps the form responsive by calling DoEvents until tmrDelay_Tick clears DelayRunning.
' Run, Stop, the pause wait and RunSlowSpeed all read the shared Running flag, which is how Stop
' ends a run in progress.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Builds one SERVO row from the 18 sliders. Each servo contributes either its slider value or
    ''' "X", and each token is followed by a space.
    ''' </summary>
    Private Sub btnAddMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMove.Click
        ' Index 0 is left unused so that token n belongs to slider n and to chkIdle n.
        Dim ServoToken(18) As String
        If chkIdle1.Checked = True Then
            ' An idle servo is stored as "X". At playback "X" takes whatever value that slider has
            ' then, so the servo stays where it is.
            ServoToken(1) = "X "
        Else
            ServoToken(1) = sld1.Value & " "
        End If
        If chkIdle2.Checked = True Then
            ServoToken(2) = "X "
        Else
            ServoToken(2) = sld2.Value & " "
        End If
        If chkIdle3.Checked = True Then
            ServoToken(3) = "X "
        Else
            ServoToken(3) = sld3.Value & " "
        End If
        If chkIdle4.Checked = True Then
            ServoToken(4) = "X "
        Else
            ServoToken(4) = sld4.Value & " "
        End If
        If chkIdle5.Checked = True Then
            ServoToken(5) = "X "
        Else
            ServoToken(5) = sld5.Value & " "
        End If
        If chkIdle6.Checked = True Then
            ServoToken(6) = "X "
        Else
            ServoToken(6) = sld6.Value & " "
        End If
        If chkIdle7.Checked = True Then
            ServoToken(7) = "X "
        Else
            ServoToken(7) = sld7.Value & " "
        End If
        If chkIdle8.Checked = True Then
            ServoToken(8) = "X "
        Else
            ServoToken(8) = sld8.Value & " "
        End If
        If chkIdle9.Checked = True Then
            ServoToken(9) = "X "
        Else
            ServoToken(9) = sld9.Value & " "
        End If
        If chkIdle10.Checked = True Then
            ServoToken(10) = "X "
        Else
            ServoToken(10) = sld10.Value & " "
        End If
        If chkIdle11.Checked = True Then
            ServoToken(11) = "X "
        Else
            ServoToken(11) = sld11.Value & " "
        End If
        If chkIdle12.Checked = True Then
            ServoToken(12) = "X "
        Else
            ServoToken(12) = sld12.Value & " "
        End If
        If chkIdle13.Checked = True Then
            ServoToken(13) = "X "
        Else
            ServoToken(13) = sld13.Value & " "
        End If
        If chkIdle14.Checked = True Then
            ServoToken(14) = "X "
        Else
            ServoToken(14) = sld14.Value & " "
        End If
        If chkIdle15.Checked = True Then
            ServoToken(15) = "X "
        Else
            ServoToken(15) = sld15.Value & " "
        End If
        If chkIdle16.Checked = True Then
            ServoToken(16) = "X "
        Else
            ServoToken(16) = sld16.Value & " "
        End If
        If chkIdle17.Checked = True Then
            ServoToken(17) = "X "
        Else
            ServoToken(17) = sld17.Value & " "
        End If
        If chkIdle18.Checked = True Then
            ServoToken(18) = "X "
        Else
            ServoToken(18) = sld18.Value & " "
        End If

        ' For example: "SERVO: 90 X 45 ... " with exactly 18 tokens and a trailing space. The
        ' SERVO: parsers below read tokens 1 to 18 by position.
        Content = "SERVO: " & ServoToken(1) & ServoToken(2) & ServoToken(3) & ServoToken(4) & ServoToken(5) & ServoToken(6) & ServoToken(7) & ServoToken(8) & ServoToken(9) & ServoToken(10) & ServoToken(11) & ServoToken(12) & ServoToken(13) & ServoToken(14) & ServoToken(15) & ServoToken(16) & ServoToken(17) & ServoToken(18)
        AddContent()
    End Sub

    Private Sub btnBeep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeep.Click
        Content = "BEEP"
        AddContent()
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        Content = "HOME"
        AddContent()
    End Sub

    ''' <summary>
    ''' At run time a PAUSE row waits until the user selects a different row or presses Stop.
    ''' </summary>
    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        Content = "PAUSE"
        AddContent()
    End Sub

    Private Sub btnFunction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFunction.Click
        Dim FuncExist As Boolean
        FuncExist = False
        ' The text built here is also the search key for the duplicate check below, so it is built
        ' before the comment is added.
        Content = "FUNCTION " & cmbFunction.SelectedItem
        Dim i As Integer, Temps As String = ""

        ' Checks column 1 of every grid row for text containing "FUNCTION name". Empty cells come
        ' back as Nothing and are skipped.
        For i = 0 To CodeFlow.RowCount - 1
            Temps = CodeFlow.Item(1, i).Value
            If Temps <> Nothing Then
                If Temps.Contains(Content) Then
                    FuncExist = True
                    Exit For
                End If
            End If
        Next

        If FuncExist = False Then
            ' The comment is appended as "FUNCTION name : text", unless the comment box still
            ' contains the word "Comment".
            If Not txtComment.Text.Contains("Comment") Then
                Content = Content & " : " & txtComment.Text
            End If
            AddContent()
        Else
            ' Any row that already holds this function blocks the add, so each function marker
            ' appears at most once.
            MsgBox("Function already added in program.", MsgBoxStyle.OkOnly)
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim SelRowBefore As Integer
        Dim TotalRows As Integer
        ' SelRowBefore is the zero-based index of the selected row. TotalRows counts the visible
        ' rows.
        SelRowBefore = CodeFlow.CurrentCellAddress.Y
        TotalRows = CodeFlow.Rows.GetRowCount(DataGridViewElementStates.Visible)
        ' check if selected row is not the last row
        If TotalRows > 1 And (TotalRows <> SelRowBefore + 1) Then
            ' A selected row with rows after it is deleted outright, and ReArrange is then run on
            ' the rows that remain.
            CodeFlow.Rows.RemoveAt(SelRowBefore)
            ReArrange()
        Else
            ' The selected row is kept but its command text is blanked when it is the last row or
            ' the only row.
            CodeFlow.Rows.Item(SelRowBefore).Cells(1).Value = ""
        End If


        ' Example: with 5 rows and row index 4 selected, the branch above blanks row 4 and this
        ' step deletes row 3. With a single row, the text is only blanked.
        If TotalRows = SelRowBefore + 1 And TotalRows > 1 Then
            CodeFlow.Rows.RemoveAt(SelRowBefore - 1)
            ReArrange()
        End If
        ' Every path through this handler marks the file as changed, even when only a cell was
        ' blanked.
        FileChanged = True

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Nothing is cleared unless the user answers Yes.
        Dim result As Integer = MsgBox("Do you want to delete all data in list?", MsgBoxStyle.YesNo, "Clear All Data?")
        If result = MsgBoxResult.Yes Then

            CodeFlow.Rows.Clear()
            ' One empty row is added back so the grid is never left with no rows. Run needs more
            ' than one row before it will execute anything.
            CodeFlow.Rows.Add()
            ReArrange()
            FileChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Plays the rows as a program. RunCount is the index of the next row to execute, and each
    ''' command may change it.
    ''' </summary>
    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        Dim TempStr As String
        ' Runspeed is forced to at least 1. RunSlowSpeed uses 21 - Runspeed as a step and a
        ' divisor.
        If Runspeed = 0 Then Runspeed = 1
        TempStr = ""

        RunCount = 0
        Running = True
        ' Delay pumps messages while the sequence runs, so Run is disabled to keep a second click
        ' from starting a nested run of this same handler.
        btnRun.Enabled = False
        btnStop.Enabled = True

        ' The loop bound is RowCount - 1, so the last grid row is never executed. The grid needs
        ' at least two rows for anything to run.
        If CodeFlow.RowCount > 1 Then
            RunCount = 0
            If chkStLine.Checked = True Then
                ' With this box checked, the run starts at the selected row instead of row 0.
                RunCount = CodeFlow.CurrentCellAddress.Y
            End If

            While RunCount < CodeFlow.RowCount - 1
                If Running = True Then
                    ' Selecting the row shows the user where the run is. It is also the row that
                    ' the PAUSE wait watches.
                    CodeFlow.CurrentCell = CodeFlow.Item(0, RunCount)
                    TempStr = CodeFlow.Item(1, CodeFlow.CurrentCellAddress.Y).Value
                    CodeFlow.Refresh()
                    ' RunCount is advanced before the command runs. By default the next row
                    ' follows, and GOTO and HOME overwrite this value.
                    RunCount += 1
                    Dim Temp() As String
                    ' Text shorter than 4 characters, including an empty cell, is passed over
                    ' without an error.
                    If Len(TempStr) >= 4 Then
                        ' Commands are matched by substring in this order, and the first keyword
                        ' found wins.
                        If TempStr.Contains("DELAY") Then
                            ' For example, "DELAY 500" splits into "DELAY" and "500". The text
                            ' "500" is converted to Integer implicitly because Option Strict is
                            ' Off.
                            Temp = TempStr.Split(" ")
                            Delay(Temp(1)) '' Read line number Delay time 
                        ElseIf TempStr.Contains("HOME") Then
                            ' The next row to execute becomes row 0.
                            RunCount = 0
                        ElseIf TempStr.Contains("PAUSE") Then
                            ' Loop till user clicks continue ribbon or stop. Changing row is indication that user wants to move further.
                            Dim RowBefore As Integer
                            ' This is the row just selected above. Any change of selection ends
                            ' the pause.
                            RowBefore = CodeFlow.CurrentCellAddress.Y
                            ' Delay keeps pumping messages here, so selecting another row or
                            ' pressing Stop ends the pause.
                            While CodeFlow.CurrentCellAddress.Y = RowBefore
                                If Running = False Then Exit While
                                Delay(100)
                                ' wait till user clicks next ribbon.
                            End While

                        ElseIf TempStr.Contains("FUNCTION") Then
                            ' A FUNCTION row only marks the place that a function jumps to.
                        ElseIf TempStr.Contains("GOTO") Then
                            Dim Gotos() As String
                            Gotos = TempStr.Split(" ")
                            ' For example, "GOTO 3" makes grid row index 3 the next row to
                            ' execute.
                            RunCount = CInt(Gotos(1))
                        ElseIf TempStr.Contains("SPEED") Then
                            Dim Speed() As String
                            Speed = TempStr.Split(" ")
                            ' The new speed sets the step size that RunSlowSpeed uses.
                            Runspeed = CInt(Speed(1))
                            SlowSpeedOutputEnable = True
                        ElseIf TempStr.Contains("SERVO:") Then
                            ' chkInit stays unchecked while the sliders are being changed and is
                            ' checked again once the move is done.
                            chkInit.CheckState = CheckState.Unchecked
                            Dim Temps() As String
                            ' Temps(0) is "SERVO:" and Temps(1) to Temps(18) are the servo tokens.
                            ' The trailing space produces one extra empty element, which is not
                            ' read.
                            Temps = TempStr.Split(" ")
                            ' An "X" token is replaced by the slider's current value, so writing
                            ' it back leaves that servo unmoved.
                            If Temps(1) = "X" Then Temps(1) = sld1.Value
                            If Temps(2) = "X" Then Temps(2) = sld2.Value
                            If Temps(3) = "X" Then Temps(3) = sld3.Value
                            If Temps(4) = "X" Then Temps(4) = sld4.Value
                            If Temps(5) = "X" Then Temps(5) = sld5.Value
                            If Temps(6) = "X" Then Temps(6) = sld6.Value
                            If Temps(7) = "X" Then Temps(7) = sld7.Value
                            If Temps(8) = "X" Then Temps(8) = sld8.Value
                            If Temps(9) = "X" Then Temps(9) = sld9.Value
                            If Temps(10) = "X" Then Temps(10) = sld10.Value
                            If Temps(11) = "X" Then Temps(11) = sld11.Value
                            If Temps(12) = "X" Then Temps(12) = sld12.Value
                            If Temps(13) = "X" Then Temps(13) = sld13.Value
                            If Temps(14) = "X" Then Temps(14) = sld14.Value
                            If Temps(15) = "X" Then Temps(15) = sld15.Value
                            If Temps(16) = "X" Then Temps(16) = sld16.Value
                            If Temps(17) = "X" Then Temps(17) = sld17.Value
                            If Temps(18) = "X" Then Temps(18) = sld18.Value
                            ' Save Current States so that once sequence is over or Halted we return to original status
                            CurrentVal(1) = sld1.Value
                            CurrentVal(2) = sld2.Value
                            CurrentVal(3) = sld3.Value
                            CurrentVal(4) = sld4.Value
                            CurrentVal(5) = sld5.Value
                            CurrentVal(6) = sld6.Value
                            CurrentVal(7) = sld7.Value
                            CurrentVal(8) = sld8.Value
                            CurrentVal(9) = sld9.Value
                            CurrentVal(10) = sld10.Value
                            CurrentVal(11) = sld11.Value
                            CurrentVal(12) = sld12.Value
                            CurrentVal(13) = sld13.Value
                            CurrentVal(14) = sld14.Value
                            CurrentVal(15) = sld15.Value
                            CurrentVal(16) = sld16.Value
                            CurrentVal(17) = sld17.Value
                            CurrentVal(18) = sld18.Value
                            ' Each token goes through CInt, so a token that is not numeric makes
                            ' the conversion throw.
                            sld1.Value = CInt(Temps(1))
                            sld2.Value = CInt(Temps(2))
                            sld3.Value = CInt(Temps(3))
                            sld4.Value = CInt(Temps(4))
                            sld5.Value = CInt(Temps(5))
                            sld6.Value = CInt(Temps(6))
                            sld7.Value = CInt(Temps(7))
                            sld8.Value = CInt(Temps(8))
                            sld9.Value = CInt(Temps(9))
                            sld10.Value = CInt(Temps(10))
                            sld11.Value = CInt(Temps(11))
                            sld12.Value = CInt(Temps(12))
                            sld13.Value = CInt(Temps(13))
                            sld14.Value = CInt(Temps(14))
                            sld15.Value = CInt(Temps(15))
                            sld16.Value = CInt(Temps(16))
                            sld17.Value = CInt(Temps(17))
                            sld18.Value = CInt(Temps(18))

                            ' The move waits only when the port is open. After about 225 ms (three
                            ' 75 ms waits from Delay(300)) the flag is cleared and
                            ' tmrServoMovementEnd is started. The run continues only once
                            ' ServoMovementEndFlag is True again.
                            If (CM1.PortOpen = True) Then
                                ServoMovementEndFlag = True
                                Delay(300)
                                ServoMovementEndFlag = False
                                tmrServoMovementEnd.Enabled = True
                                While (ServoMovementEndFlag = False)
                                    Delay(5)
                                End While
                            End If
                            chkInit.CheckState = CheckState.Checked
                        ElseIf TempStr.Contains("BEEP") Then
                            Beep()
                        Else
                            ' Any other text of 4 or more characters stops the run. The buttons
                            ' are restored after the loop.
                            MsgBox("ERROR IN FILE")
                            Exit While
                        End If
                    End If

                    If chkDefDly.Checked = True Then
                        ' The default delay is applied after every row, including rows passed over
                        ' for being too short. Val gives 0 for text that is not numeric, and Delay
                        ' turns 0 into 1 ms.
                        Delay(Val(cmbDefDelay.SelectedItem.ToString))
                    End If
                    '' If Loop is checked and also the final row is executed, then set the run-count again to zero
                    If chkLoop.Checked = True And RunCount = (CodeFlow.RowCount - 1) Then
                        ' RunCount reaching RowCount - 1 means the last executable row has just
                        ' run. With Loop checked, the program restarts from row 0 and runs until
                        ' Stop is pressed.
                        RunCount = 0

                    End If
                Else ' in case user presses Stop ribbon in between of sequence running
                    ' Stop cleared Running, so the run ends here before the next row is selected.
                    Exit While
                End If
            End While 'End of program listing.

        Else ' in case there are no rows in the program
            MsgBox("Make a sequence first, use Add Move button to add parameters.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Nothing to run !!!")
        End If
        ' The buttons are restored whichever way the loop ended: finished, stopped or error.
        btnStop.Enabled = False
        btnRun.Enabled = True

    End Sub

    ''' <summary>
    ''' Executes only the selected row, once, with no run loop. PAUSE, FUNCTION and unrecognized
    ''' text do nothing here, and no error is shown.
    ''' </summary>
    Private Sub CodeFlow_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CodeFlow.CellDoubleClick

        Dim TempStr As String
        Dim GotoLine As Integer
        ' chkInit is unchecked at the start and checked again at the end, whatever the command is.
        chkInit.CheckState = CheckState.Unchecked
        If Runspeed = 0 Then Runspeed = 1
        TempStr = CodeFlow.Item(1, CodeFlow.CurrentCellAddress.Y).Value
        CodeFlow.Refresh()

        Dim Temp() As String
        If Len(TempStr) >= 4 Then
            If TempStr.Contains("DELAY") Then
                Temp = TempStr.Split(" ")
                Delay(Temp(1)) '' Read line number Delay time 
            ElseIf TempStr.Contains("HOME") Then
                ' HOME and GOTO only move the selection, to row 0 or to the given row index.
                ' Nothing after that row is executed.
                CodeFlow.CurrentCell = CodeFlow.Item(0, 0)
            ElseIf TempStr.Contains("GOTO") Then
                Dim Gotos() As String
                Gotos = TempStr.Split(" ")
                GotoLine = CInt(Gotos(1))
                CodeFlow.CurrentCell = CodeFlow.Item(0, GotoLine)
            ElseIf TempStr.Contains("SPEED") Then
                Dim Speed() As String
                Speed = TempStr.Split(" ")
                Runspeed = CInt(Speed(1))
                SlowSpeedOutputEnable = True
            ElseIf TempStr.Contains("SERVO:") Then
                Dim Temps() As String
                Temps = TempStr.Split(" ")
                If Temps(1) = "X" Then Temps(1) = sld1.Value
                If Temps(2) = "X" Then Temps(2) = sld2.Value
                If Temps(3) = "X" Then Temps(3) = sld3.Value
                If Temps(4) = "X" Then Temps(4) = sld4.Value
                If Temps(5) = "X" Then Temps(5) = sld5.Value
                If Temps(6) = "X" Then Temps(6) = sld6.Value
                If Temps(7) = "X" Then Temps(7) = sld7.Value
                If Temps(8) = "X" Then Temps(8) = sld8.Value
                If Temps(9) = "X" Then Temps(9) = sld9.Value
                If Temps(10) = "X" Then Temps(10) = sld10.Value
                If Temps(11) = "X" Then Temps(11) = sld11.Value
                If Temps(12) = "X" Then Temps(12) = sld12.Value
                If Temps(13) = "X" Then Temps(13) = sld13.Value
                If Temps(14) = "X" Then Temps(14) = sld14.Value
                If Temps(15) = "X" Then Temps(15) = sld15.Value
                If Temps(16) = "X" Then Temps(16) = sld16.Value
                If Temps(17) = "X" Then Temps(17) = sld17.Value
                If Temps(18) = "X" Then Temps(18) = sld18.Value

                ' Unlike the run loop, this applies the values immediately. It does not save
                ' CurrentVal and does not wait for the movement to end.
                sld1.Value = CInt(Temps(1))
                sld2.Value = CInt(Temps(2))
                sld3.Value = CInt(Temps(3))
                sld4.Value = CInt(Temps(4))
                sld5.Value = CInt(Temps(5))
                sld6.Value = CInt(Temps(6))
                sld7.Value = CInt(Temps(7))
                sld8.Value = CInt(Temps(8))
                sld9.Value = CInt(Temps(9))
                sld10.Value = CInt(Temps(10))
                sld11.Value = CInt(Temps(11))
                sld12.Value = CInt(Temps(12))
                sld13.Value = CInt(Temps(13))
                sld14.Value = CInt(Temps(14))
                sld15.Value = CInt(Temps(15))
                sld16.Value = CInt(Temps(16))
                sld17.Value = CInt(Temps(17))
                sld18.Value = CInt(Temps(18))

            ElseIf TempStr.Contains("BEEP") Then
                Beep()
            End If
        End If
        chkInit.CheckState = CheckState.Checked


    End Sub

    ''' <summary>
    ''' Moves every servo from NextValue toward ReqVal in fixed steps of 21 - Runspeed, updating the
    ''' sliders after each pass. ValueIncr must already hold the direction of each servo's move.
    ''' </summary>
    Private Sub RunSlowSpeed()

        Dim COn As Integer
        Dim ChangeServo As Integer

        ' Example: with MaxChange 100 and Runspeed 16 the step is 5, giving 20 passes. With a step
        ' of 20 and MaxChange 90, CInt(4.5) rounds to 4 passes.
        For COn = 1 To CInt(MaxChange / (21 - Runspeed)) ' Maximum servo change number measured in times delayed

            For ChangeServo = 1 To 18

                ' A positive ValueIncr moves the servo up, a negative one moves it down, and zero
                ' leaves it alone.
                If ValueIncr(ChangeServo) > 0 Then

                    NextValue(ChangeServo) = NextValue(ChangeServo) + (21 - Runspeed)
                    ' A servo that reaches or passes its target is clamped to it. Its ValueIncr is
                    ' then set to zero so later passes skip it.
                    If NextValue(ChangeServo) >= ReqVal(ChangeServo) Then

                        NextValue(ChangeServo) = ReqVal(ChangeServo)
                        ValueIncr(ChangeServo) = 0
                    End If


                ElseIf ValueIncr(ChangeServo) < 0 Then
                    NextValue(ChangeServo) = NextValue(ChangeServo) - (21 - Runspeed)

                    If NextValue(ChangeServo) <= ReqVal(ChangeServo) Then

                        NextValue(ChangeServo) = ReqVal(ChangeServo)
                        ValueIncr(ChangeServo) = 0
                    End If
                End If
            Next

            ' The sliders are written after each pass, so all servos move together.
            sld1.Value = NextValue(1)
            sld2.Value = NextValue(2)
            sld3.Value = NextValue(3)
            sld4.Value = NextValue(4)
            sld5.Value = NextValue(5)
            sld6.Value = NextValue(6)
            sld7.Value = NextValue(7)
            sld8.Value = NextValue(8)
            sld9.Value = NextValue(9)
            sld10.Value = NextValue(10)
            sld11.Value = NextValue(11)
            sld12.Value = NextValue(12)
            sld13.Value = NextValue(13)
            sld14.Value = NextValue(14)

            sld15.Value = NextValue(15)
            sld16.Value = NextValue(16)
            sld17.Value = NextValue(17)
            sld18.Value = NextValue(18)

            ' Each pass waits about 3 ms while still handling form events, so Stop can be pressed.
            Delay(3)
            ' Stop leaves the sliders at the positions of the last pass. The final snap to ReqVal
            ' below is skipped.
            If Running = False Then Exit Sub
        Next
        ' This snaps every servo to its exact target. It covers the case above where 4 passes of
        ' 20 cover only 80 of a 90 change.
        sld1.Value = ReqVal(1)
        sld2.Value = ReqVal(2)
        sld3.Value = ReqVal(3)
        sld4.Value = ReqVal(4)
        sld5.Value = ReqVal(5)
        sld6.Value = ReqVal(6)
        sld7.Value = ReqVal(7)
        sld8.Value = ReqVal(8)


        sld9.Value = ReqVal(9)
        sld10.Value = ReqVal(10)
        sld11.Value = ReqVal(11)
        sld12.Value = ReqVal(12)

        sld13.Value = ReqVal(13)
        sld14.Value = ReqVal(14)
        sld15.Value = ReqVal(15)
        sld16.Value = ReqVal(16)

        sld17.Value = ReqVal(17)
        sld18.Value = ReqVal(18)
    End Sub

    ''' <summary>
    ''' Clearing Running is seen at the next check in the run loop, the pause wait or RunSlowSpeed.
    ''' A wait already in progress is not cut short.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Running = False
        btnStop.Enabled = False
        btnRun.Enabled = True
    End Sub

    ''' <summary>
    ''' Waits without freezing the form by pumping messages until tmrDelay fires. Button handlers
    ''' can therefore run in the middle of a wait.
    ''' </summary>
    Private Sub Delay(ByVal DelayTime As Integer)

        ' Zero becomes 1 because Timer.Interval rejects values below 1.
        If DelayTime = 0 Then DelayTime = 1
        ' Up to 200 ms, the timer is armed once with the exact interval.
        If DelayTime <= 200 Then
            ' The timer is disabled before the new Interval is set, so a timer that was still
            ' running restarts cleanly.
            tmrDelay.Enabled = False
            DelayRunning = True
            tmrDelay.Interval = DelayTime
            tmrDelay.Enabled = True
            ' The 1 ms sleep keeps this loop from using a full core while it polls the flag.
            While DelayRunning = True
                Application.DoEvents()
                System.Threading.Thread.Sleep(1)
            End While
            tmrDelay.Enabled = False
        Else
            Dim counter As Integer
            ' Longer waits run CInt(DelayTime / 100) steps of 75 ms each. Delay(1000) gives 10
            ' steps, about 750 ms. Delay(250) rounds to 2 steps, about 150 ms.
            For counter = 1 To CInt(DelayTime / 100)
                DelayStep()
            Next

        End If
    End Sub

    ''' <summary>
    ''' Waits one 75 ms tick of tmrDelay. It shares the flag and timer with Delay, so only one wait
    ''' can be pending at a time.
    ''' </summary>
    Private Sub DelayStep()
        tmrDelay.Enabled = False
        DelayRunning = True
        tmrDelay.Interval = 75
        tmrDelay.Enabled = True
        While DelayRunning = True

            Application.DoEvents()
            System.Threading.Thread.Sleep(1)
        End While
        tmrDelay.Enabled = False
    End Sub

    ''' <summary>
    ''' Ends the current wait. Disabling the timer makes each wait fire exactly once.
    ''' </summary>
    Private Sub tmrDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDelay.Tick
        DelayRunning = False
        tmrDelay.Enabled = False
    End Sub

End Class
