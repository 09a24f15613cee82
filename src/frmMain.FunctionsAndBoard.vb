' Implements the main form's handlers for resetting a program, jumping to function markers,
' generating Arduino sketch code and talking to the servo board over the CM1 serial object. New
' clears the CodeFlow grid and resets the per-servo arrays (indices 1 to 18) to defaults, offering
' to save first when FileChanged is set. Function buttons and menu items search column 1 of the
' grid for a "FUNCTION n" marker and move RunCount and the current cell to it. GenerateArduinoCode
' walks the grid rows, turns each command into a C statement or comment, and copies the result to
' the clipboard. CM1_OnComm compares each received chunk with one-letter codes and sets shared
' flags (ConStat, SendFlag, ServoMovementEndFlag, GetOffsetsFlag) that the timers and other
' methods also read.
Imports System.IO.Ports
Imports System.IO
Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' Reached only when no file name is set and the grid has no rows, so there is nothing to
        ' save and CurrentOpenedorSavedFile is already empty.
        If CurrentOpenedorSavedFile = "" And CodeFlow.RowCount = 0 Then
            'if its a brand new file which has nothing in it commpletely un touched...
            CodeFlow.Rows.Clear()        'Delete All Contents
            btnResetLabels_Click(Nothing, Nothing)
            ' Rows.Add returns the new row's index into i, but i is reused as the loop counter
            ' below, so the grid simply ends up with one blank row.
            Dim i As Integer = CodeFlow.Rows.Add

            ReArrange()

            ' Restores every servo 1 to 18 to the default centre, direction and limits; the home
            ' position is a fixed 900, not a named default. The settings combo is zero-based, so
            ' servo i is selected at index i - 1.
            For i = 1 To 18
                CenterValue(i) = DefaultCenter
                HomeValue(i) = 900
                Direction(i) = DefaultDirection
                MaxValue(i) = DefaultMax
                MinValue(i) = DefaultMin
                frmSettings.ComboServo.SelectedIndex = i - 1
            Next

            ' Runs only after all 18 servos hold their reset values.
            BtnCAll_Click(Nothing, Nothing)
            ' Leaves the settings form showing servo 1.
            frmSettings.ComboServo.SelectedIndex = 0

            ' Marks the document clean so the next New or Open does not prompt.
            FileChanged = False
            Me.Text = FormTitle

        Else

            ' Only a modified document triggers the Yes/No/Cancel prompt; an unmodified one is
            ' reset silently in the final Else branch.
            If FileChanged = True Then
                Dim result As Integer = MsgBox(("Contents of program or settings are modified, Do you want to save current file first?"), MsgBoxStyle.YesNoCancel, "Program Contents Changed !!!")
                ' The contents are cleared only once the save has succeeded.
                If result = MsgBoxResult.Yes Then
                    'User chose Yes.
                    SaveToolStripMenuItem_Click(Nothing, Nothing) 'Save...
                    ' The save handler is relied on to clear FileChanged; if the flag is still set
                    ' (the save dialog was cancelled or the save failed), the method leaves
                    ' everything as it was.
                    If FileChanged Then Exit Sub

                    CodeFlow.Rows.Clear()        'Delete All Contents
                    btnResetLabels_Click(Nothing, Nothing)
                    Dim i As Integer = CodeFlow.Rows.Add

                    ReArrange()

                    For i = 1 To 18
                        CenterValue(i) = DefaultCenter
                        HomeValue(i) = 900
                        Direction(i) = DefaultDirection
                        MaxValue(i) = DefaultMax
                        MinValue(i) = DefaultMin
                        frmSettings.ComboServo.SelectedIndex = i - 1
                    Next
                    BtnCAll_Click(Nothing, Nothing)
                    frmSettings.ComboServo.SelectedIndex = 0

                    FileChanged = False
                    ' Clearing the file name makes the document untitled again, so the
                    ' untouched-file test at the top of this method can match on a later New.
                    CurrentOpenedorSavedFile = ""
                    Me.Text = FormTitle

                ElseIf result = MsgBoxResult.No Then
                    'User chose No.
                    CodeFlow.Rows.Clear()        'Delete All Contents
                    btnResetLabels_Click(Nothing, Nothing)
                    Dim i As Integer = CodeFlow.Rows.Add

                    ReArrange()

                    For i = 1 To 18
                        CenterValue(i) = DefaultCenter
                        HomeValue(i) = 900
                        Direction(i) = DefaultDirection
                        MaxValue(i) = DefaultMax
                        MinValue(i) = DefaultMin
                        frmSettings.ComboServo.SelectedIndex = i - 1
                    Next
                    BtnCAll_Click(Nothing, Nothing)
                    frmSettings.ComboServo.SelectedIndex = 0

                    FileChanged = False
                    CurrentOpenedorSavedFile = ""
                    Me.Text = FormTitle
                ElseIf result = MsgBoxResult.Cancel Then
                    'User chose Cancel.
                    ToolStripStatusLabel1.Text = "Nothing Changed"
                End If
            Else

                ' Unmodified document with content or a file name: same reset as above, with no
                ' prompt.
                CodeFlow.Rows.Clear()        'Delete All Contents
                btnResetLabels_Click(Nothing, Nothing)
                Dim i As Integer = CodeFlow.Rows.Add

                ReArrange()

                For i = 1 To 18
                    CenterValue(i) = DefaultCenter
                    HomeValue(i) = 900
                    Direction(i) = DefaultDirection
                    MaxValue(i) = DefaultMax
                    MinValue(i) = DefaultMin
                    frmSettings.ComboServo.SelectedIndex = i - 1
                Next
                BtnCAll_Click(Nothing, Nothing)
                frmSettings.ComboServo.SelectedIndex = 0

                FileChanged = False
                CurrentOpenedorSavedFile = ""
                Me.Text = FormTitle

            End If

        End If

    End Sub

    ''' <summary>
    ''' Each function button takes focus and then looks up its own marker number; the menu items
    ''' below reuse these handlers.
    ''' </summary>
    Private Sub cmdFn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn1.Click 'Executes Function 1
        cmdFn1.Focus()
        GetFnLocation(1)
    End Sub

    Private Sub cmdFn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn2.Click
        cmdFn2.Focus()
        GetFnLocation(2)
    End Sub

    Private Sub cmdFn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn3.Click
        cmdFn3.Focus()
        GetFnLocation(3)
    End Sub

    Private Sub cmdFn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn4.Click
        cmdFn4.Focus()
        GetFnLocation(4)
    End Sub

    Private Sub cmdFn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn5.Click
        cmdFn5.Focus()
        GetFnLocation(5)
    End Sub

    Private Sub cmdFn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn6.Click
        cmdFn6.Focus()
        GetFnLocation(6)
    End Sub

    Private Sub cmdFn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn7.Click
        cmdFn7.Focus()
        GetFnLocation(7)
    End Sub

    Private Sub cmdFn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFn8.Click
        cmdFn8.Focus()
        GetFnLocation(8)
    End Sub

    ''' <summary>
    ''' Finds the first grid row whose column 1 text contains "FUNCTION " plus the number and makes
    ''' it current. The search text is kept in the form-level Content field. 65000 is a "not found"
    ''' marker. Example: if "FUNCTION 3" is in row 4, SearchPos becomes 4 and both RunCount and the
    ''' selected cell move to row 4.
    ''' </summary>
    Sub GetFnLocation(ByVal FunctionNumber As Integer)

        Dim SearchPos As Integer = 65000
        Dim textstr As String
        Content = "FUNCTION " & FunctionNumber

        For rows As Integer = 0 To CodeFlow.RowCount - 1
            'loop through all rows
            textstr = CodeFlow.Item(1, rows).Value
            ' In VB, comparing a String with Nothing treats Nothing as "", so both empty and null
            ' cells are skipped.
            If textstr <> Nothing Then
                'If Not cell is empty
                If textstr.Contains(Content) Then
                    SearchPos = rows
                    ' Stops at the first match, so a duplicate marker further down is never
                    ' reached.
                    Exit For
                End If
            End If

        Next

        If SearchPos = 65000 Then
            ToolStripStatusLabel1.Text = ("Function " & FunctionNumber & " not found")
        Else
            ' RunCount is the shared row position, also reset and advanced by GenerateArduinoCode.
            RunCount = SearchPos
            CodeFlow.CurrentCell = CodeFlow.Item(0, RunCount)
        End If

    End Sub

    ''' <summary>
    ''' The menu items call the button handlers, so both paths behave the same, including the focus
    ''' change.
    ''' </summary>
    Private Sub Function1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function1ToolStripMenuItem.Click
        cmdFn1_Click(Nothing, Nothing)
    End Sub

    Private Sub Function2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function2ToolStripMenuItem.Click
        cmdFn2_Click(Nothing, Nothing)
    End Sub

    Private Sub Function3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function3ToolStripMenuItem.Click
        cmdFn3_Click(Nothing, Nothing)
    End Sub

    Private Sub Function4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function4ToolStripMenuItem.Click
        cmdFn4_Click(Nothing, Nothing)
    End Sub

    Private Sub Function5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function5ToolStripMenuItem.Click
        cmdFn5_Click(Nothing, Nothing)
    End Sub

    Private Sub Function6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function6ToolStripMenuItem.Click
        cmdFn6_Click(Nothing, Nothing)
    End Sub

    Private Sub Function7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function7ToolStripMenuItem.Click
        cmdFn7_Click(Nothing, Nothing)
    End Sub

    Private Sub Function8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Function8ToolStripMenuItem.Click
        cmdFn8_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clears all 18 idle check boxes one at a time; any CheckedChanged handlers on them fire for
    ''' each box.
    ''' </summary>
    Private Sub cmdDisAllIdle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisAllIdle.Click
        chkIdle1.Checked = False
        chkIdle2.Checked = False
        chkIdle3.Checked = False
        chkIdle4.Checked = False
        chkIdle5.Checked = False
        chkIdle6.Checked = False
        chkIdle7.Checked = False
        chkIdle8.Checked = False
        chkIdle9.Checked = False
        chkIdle10.Checked = False
        chkIdle11.Checked = False
        chkIdle12.Checked = False
        chkIdle13.Checked = False
        chkIdle14.Checked = False
        chkIdle15.Checked = False
        chkIdle16.Checked = False
        chkIdle17.Checked = False
        chkIdle18.Checked = False
    End Sub

    ''' <summary>
    ''' The toolbar buttons delegate to the menu handlers, so open and save logic lives in one
    ''' place.
    ''' </summary>
    Private Sub cmdOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenFile.Click
        OpenToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveFile.Click
        SaveToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub CodeFlow_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Only records the request in SendState; nothing is sent to the board from this handler.
    ''' </summary>
    Private Sub btnSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveConfig.Click
        SendState = 11 'Save Configuration
    End Sub

    Private Sub btnGenArduinoCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenArduinoCode.Click
        GenerateArduinoCode()
    End Sub

    ''' <summary>
    ''' Builds an Arduino sketch body from the servo settings and the grid's command rows, then puts
    ''' it on the clipboard. A connected device must be disconnected first, because this walk moves
    ''' the grid selection and uses the shared RunCount and Running fields.
    ''' </summary>
    Private Sub GenerateArduinoCode()

        ' A live connection is detected from the Connect button's caption. Yes disconnects and
        ' waits 2000 ms before going on; No and Cancel both abandon generation.
        If btnConnect.Text = "Disconnect" Then
            Dim result As Integer = MsgBox(("A device is connected to software, Do you want to disconnect it now?"), MsgBoxStyle.YesNoCancel, "Connected Device Detected")
            If result = MsgBoxResult.Yes Then
                btnConnect_Click(Nothing, Nothing)
                Delay(2000)
            ElseIf result = MsgBoxResult.No Then
                Exit Sub
            ElseIf result = MsgBoxResult.Cancel Then
                'User chose Cancel.
                Exit Sub
            End If
        End If

        TheRhinoCode = ""
        Dim config As String = ""

        Dim mini As String = ""
        Dim maxi As String = ""
        Dim offs As String = ""
        Dim dirs As String = ""

        ' Each of the four strings collects 18 calls on one line, e.g. servo 3 with MaxValue(3) =
        ' 2000 adds "I2C_SERVOMAX(3,2000); ".
        For servo As Integer = 1 To 18
            maxi &= "I2C_SERVOMAX(" & servo & "," & MaxValue(servo) & "); "
            mini &= "I2C_SERVOMIN(" & servo & "," & MinValue(servo) & "); "
            offs &= "I2C_SERVOOFFSET(" & servo & "," & CenterValue(servo) & "); "
            dirs &= "I2C_SERVOREVERSE(" & servo & "," & Direction(servo) & "); "
        Next
        ' Boolean directions are concatenated as "True"/"False"; these become 0 for True and 1 for
        ' False. The two replacements cannot interfere because neither result contains the other
        ' word.
        dirs = dirs.Replace("True", "0")
        dirs = dirs.Replace("False", "1")

        TheRhinoCode &= vbTab & "//------------------------------Configuration------------------------------" & vbNewLine & vbNewLine
        ' Trim removes the trailing space left by the last "; " separator.
        TheRhinoCode &= vbTab & Trim(maxi) & vbTab & vbTab & "//Maximum Values" & vbNewLine & vbNewLine
        TheRhinoCode &= vbTab & Trim(mini) & vbTab & vbTab & "//Minimum Values" & vbNewLine & vbNewLine
        TheRhinoCode &= vbTab & Trim(offs) & vbTab & vbTab & "//Offset Values" & vbNewLine & vbNewLine
        TheRhinoCode &= vbTab & Trim(dirs) & vbTab & vbTab & "//Directions (Servo Reverse)" & vbNewLine & vbNewLine

        TheRhinoCode &= vbTab & "//------------------------------Code Flow------------------------------" & vbNewLine & vbNewLine

        ' A zero Runspeed is raised to 1; this method does not read it afterwards.
        If Runspeed = 0 Then
            Runspeed = 1
        End If

        Dim Textstr As String = ""
        Dim jsplit() As String
        Dim firstpos As Integer = 0

        ' Running is checked before each row, so code elsewhere that clears it stops the walk
        ' early.
        RunCount = 0
        Running = True

        ' At least two rows are needed, because the loop below never reads the grid's last row.
        If CodeFlow.RowCount > 1 Then
            RunCount = 0

            Do While RunCount < CodeFlow.RowCount - 1
                If Not Running Then Exit Do
                ' The row is read through the current cell, and Refresh repaints the grid so the
                ' selection visibly steps through the rows.
                CodeFlow.CurrentCell = CodeFlow.Item(0, RunCount)
                Textstr = CodeFlow.Item(1, CodeFlow.CurrentCellAddress.Y).Value
                CodeFlow.Refresh()
                ' RunCount is advanced before output is written, so "RunCount - 1" in each emitted
                ' comment is the row's zero-based index; row 0 produces "// Line # 0".
                RunCount += 1
                ' Rows shorter than four characters, including empty or null cells (Len gives 0),
                ' are skipped without output.
                If Len(Textstr) < 4 Then Continue Do
                ' Commands are matched with Contains in this order and the first match wins.
                ' "DELAY 500" splits into {"DELAY","500"} and emits "delay(500);". Val turns
                ' non-numeric text into 0.
                If Textstr.Contains("DELAY") Then
                    jsplit = Textstr.Split(" ")
                    TheRhinoCode &= vbTab & "delay(" & Val(jsplit(1)) & ");" & vbTab & vbTab & "// Line # " & RunCount - 1 & vbNewLine
                ElseIf Textstr.Contains("HOME") Then
                    'this part is a home function

                    TheRhinoCode &= vbNewLine & vbTab & "//Home - Line # " & RunCount - 1 & vbNewLine
                ElseIf Textstr.Contains("PAUSE") Then
                    'This part is a Pause Function

                    firstpos = CodeFlow.CurrentCellAddress.Y
                    ' HOME, PAUSE, FUNCTION, GOTO and BEEP produce only comments in the sketch; no
                    ' jump, pause or sound code is generated for them.
                    TheRhinoCode &= vbTab & "//Pause... - Line #" & RunCount - 1 & vbNewLine
                ElseIf Textstr.Contains("FUNCTION") Then
                    'This part is a function marker
                    jsplit = Textstr.Split(" ")

                    ' The function number token is copied as text, without Val.
                    TheRhinoCode &= vbNewLine & vbTab & "//Function : " & jsplit(1) & vbTab & vbTab & "- Line # " & RunCount - 1 & vbNewLine
                ElseIf Textstr.Contains("GOTO") Then
                    'This part is a GOTO position

                    jsplit = Textstr.Split(" ")
                    TheRhinoCode &= vbNewLine & vbTab & "//Go To Line " & Val(jsplit(1)) & " - Line # " & RunCount - 1 & vbNewLine
                ElseIf Textstr.Contains("SPEED") Then
                    'This part configures the speed function
                    jsplit = Textstr.Split(" ")

                    ' "SPEED n" becomes a single I2C_SERVOSPEED(n) call.
                    TheRhinoCode &= vbTab & "I2C_SERVOSPEED(" & Val(jsplit(1)) & ");" & vbTab & vbTab & "// Line # " & RunCount - 1 & vbNewLine
                ElseIf Textstr.Contains("SERVO:") Then
                    'This part runs servos

                    jsplit = Textstr.Split(" ")

                    ' A servo row must split on spaces into at least 19 tokens: token 0 is the
                    ' "SERVO:" label and tokens 1 to 18 are the servo positions. Each "X" is
                    ' written out as 0, so "SERVO: 1500 X ..." becomes ServoSetAll(1500,0,...).
                    If jsplit(1) = "X" Then jsplit(1) = 0
                    If jsplit(2) = "X" Then jsplit(2) = 0
                    If jsplit(3) = "X" Then jsplit(3) = 0
                    If jsplit(4) = "X" Then jsplit(4) = 0
                    If jsplit(5) = "X" Then jsplit(5) = 0
                    If jsplit(6) = "X" Then jsplit(6) = 0
                    If jsplit(7) = "X" Then jsplit(7) = 0
                    If jsplit(8) = "X" Then jsplit(8) = 0
                    If jsplit(9) = "X" Then jsplit(9) = 0
                    If jsplit(10) = "X" Then jsplit(10) = 0
                    If jsplit(11) = "X" Then jsplit(11) = 0
                    If jsplit(12) = "X" Then jsplit(12) = 0
                    If jsplit(13) = "X" Then jsplit(13) = 0
                    If jsplit(14) = "X" Then jsplit(14) = 0
                    If jsplit(15) = "X" Then jsplit(15) = 0
                    If jsplit(16) = "X" Then jsplit(16) = 0
                    If jsplit(17) = "X" Then jsplit(17) = 0
                    If jsplit(18) = "X" Then jsplit(18) = 0

                    ' Reuses the form-level SendString field as a scratch buffer for the generated
                    ' line.
                    SendString = vbTab & "ServoSetAll(" & jsplit(1) & "," & jsplit(2) & "," & jsplit(3) & "," & jsplit(4) & "," & jsplit(5) & "," & jsplit(6) & "," & jsplit(7) & "," & jsplit(8) & "," & jsplit(9) & "," & jsplit(10) & "," & jsplit(11) & "," & jsplit(12) & "," & jsplit(13) & "," & jsplit(14) & "," & jsplit(15) & "," & jsplit(16) & "," & jsplit(17) & "," & jsplit(18) & ");" & vbTab & vbTab & "// Line # " & RunCount - 1
                    TheRhinoCode &= SendString & vbNewLine

                    ' When the default delay is enabled, every servo line is followed by a delay
                    ' taken from the selected cmbDefDelay item.
                    If chkDefDly.Checked = True Then
                        'delay is enabled
                        TheRhinoCode &= vbTab & "delay(" & Val(cmbDefDelay.SelectedItem.ToString) & ");" & vbTab & vbTab & "//Default Delay" & vbNewLine
                    End If

                ElseIf Textstr.Contains("BEEP") Then
                    TheRhinoCode &= vbNewLine & vbTab & "//BEEP - Line # " & RunCount - 1 & vbNewLine
                Else
                    ' An unrecognised command stops the walk, but everything generated so far is
                    ' still copied to the clipboard below.
                    MsgBox("ERROR IN FILE")
                    Exit Do
                End If     'loop continues until all functions performed
            Loop
        Else
            ' With too few rows only the configuration block is generated, and it is still copied.
            MsgBox("Make a sequence first, use Add Move button to add parameters.", MsgBoxStyle.Exclamation, "Nothing to run !!!")
        End If

        ' Without looping, a one-second delay and an endless LED-toggling while(1) are appended,
        ' so the sketch never returns to repeat the sequence.
        If chkLoop.Checked = False Then
            TheRhinoCode &= vbTab & "delay(1000);" & vbNewLine & vbTab & "// Comment or remove the next 5 lines to run code in loop..." & vbNewLine & vbTab & "while(1)" & vbNewLine & vbTab & "{" & vbNewLine & vbTab & vbTab & "LEDToggle();" & vbNewLine & vbTab & vbTab & "delay(100);" & vbNewLine & vbTab & "}" & vbNewLine
        End If

        ' The closing brace is added here, so the template text in txtArduinoMain must end inside
        ' an open function body for the paste to compile.
        Clipboard.SetText(txtArduinoMain.Text & vbNewLine & TheRhinoCode & vbNewLine & "}", TextDataFormat.Text)
        ' Puts the selection back on the first row after the walk moved it.
        CodeFlow.CurrentCell = CodeFlow.Item(0, 0)
        MsgBox("Code Generated For Arduino and copied to ClipBoard." & vbNewLine & "Paste it in a new sketch in Arduino Ide for running same sequence as in program.", MsgBoxStyle.Information, "Code Generation Success")


    End Sub


    ''' <summary>
    ''' Handles data from the board. The whole received chunk is compared with one-letter codes, so
    ''' a chunk holding several characters matches none of them. CM1.Input is read before On Error
    ''' Resume Next takes effect, so only errors after that read are suppressed.
    ''' </summary>
    Private Sub CM1_OnComm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CM1.OnComm
        ComIn = CM1.Input
        On Error Resume Next
        Got = ComIn
        If Got = Nothing Then
            Exit Sub
        End If
        If GroupBox1.Visible = True Then
            rtbDisplay.AppendText(Got)
        End If
        ' The first "r" marks the link as up and starts the watchdog timer. Because ConStat is now
        ' True, the next block also runs in the same call and restarts that timer.
        If Got = "r" And ConStat = False Then   ' "r" was sent to check the connection after which this block responds...
            ConStat = True
            tmrConnectionAlive.Enabled = True
        End If
        ' Each later "r" restarts tmrConnectionAlive by switching it off and on; if no "r" arrives
        ' before it ticks, the tick handler reports a connection problem.
        If Got = "r" And ConStat = True Then  'if software switch on again...
            tmrConnectionAlive.Enabled = False
            tmrConnectionAlive.Enabled = True
        End If
        If Got = "s" And ConStat = True Then
            ToolStripStatusLabel1.Text = "Servo Speeds Set"
        End If
        If Got = "o" And ConStat = True Then
            ToolStripStatusLabel1.Text = "Servo Offsets Set"
        End If
        If Got = "n" And ConStat = True Then
            ToolStripStatusLabel1.Text = "Servo Minimum Set"
        End If
        If Got = "x" And ConStat = True Then
            ToolStripStatusLabel1.Text = "Servo Maximum Set"
        End If
        If Got = "v" And ConStat = True Then
            ToolStripStatusLabel1.Text = "Servo Directions Set"
        End If
        ' While SendFlag is set, an "r" from the board triggers sending the next set of values.
        If Got = "r" And SendFlag = True Then
            If SetRegComFlag = True Then SetRegComFlag = False
            SendValues()
        End If
        ' "X" reports that servo movement has ended; tmrServoMovementEnd sets the same flag as a
        ' timeout if "X" never arrives.
        If Got = "X" And ServoMovementEndFlag = False Then
            ServoMovementEndFlag = True
            tmrServoMovementEnd.Enabled = False
        End If
        ' While GetOffsetsFlag is set, chunks are collected below. "F" ends the capture: the text
        ' after the first "O" is kept, its final character is dropped and the rest is split on
        ' commas. Example: "O12,-3,...,7," gives 18 values for CenterValue(1..18). With fewer
        ' fields, Resume Next skips the failing assignments and leaves those servos unchanged.
        If GetOffsetsFlag = True And Got = "F" Then
            GetOffsetsFlag = False
            ReceivedOffsetString = ReceivedOffsetString.Substring(ReceivedOffsetString.IndexOf("O") + 1)
            ReceivedOffsetString = ReceivedOffsetString.Substring(0, Len(ReceivedOffsetString) - 1)
            Dim dat() As String = ReceivedOffsetString.Split(",")
            For loo As Byte = 0 To 17
                CenterValue(loo + 1) = Val(dat(loo))
            Next
        End If

        ' This runs after the "F" check, so the terminating "F" itself is never appended because
        ' the flag has already been cleared.
        If GetOffsetsFlag = True Then
            ReceivedOffsetString = ReceivedOffsetString & Got
        End If

    End Sub



    ''' <summary>
    ''' Rebuilds the port list from SerialPort.GetPortNames and removes a trailing "c" from any name
    ''' that ends in one. Selecting index 0 fires cmbComPorts_SelectedIndexChanged, which assigns
    ''' CM1.CommPort. With no ports, nothing is selected.
    ''' </summary>
    Private Sub btnRefreshPorts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPorts.Click
        '************************Refresh Com ports Combobox********************************************
        cmbComPorts.Items.Clear()
        Dim ports() As String = SerialPort.GetPortNames
        Dim PortsCombo As String

        For Each PortsCombo In ports
            If Mid(PortsCombo, Len(PortsCombo), 1) = "c" Then  'If Com port contains a c as last letter in name then change it
                cmbComPorts.Items.Add(Mid(PortsCombo, 1, Len(PortsCombo) - 1))
            Else
                cmbComPorts.Items.Add(PortsCombo)
            End If
        Next

        If cmbComPorts.Items.Count > 0 Then
            cmbComPorts.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Fires on both checking and unchecking, so either change refreshes the port list.
    ''' </summary>
    Private Sub RadioManualComPort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioManualComPort.CheckedChanged
        btnRefreshPorts_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Returns the number after the first three characters, e.g. "COM12" gives 12. Names with no
    ''' digits there give 0 through Val. With no return type declared, the result is returned as
    ''' Object.
    ''' </summary>
    Function ExtractNumber(ByVal ComPort As String)
        'this function extracts numbers from serial port names... Needed because COM 10 or more give errors when given as CM1.CommPort = x (x < 10)
        Dim number As Integer = 1
        number = Val(Mid(ComPort, 4))
        Return number
    End Function

    ''' <summary>
    ''' Watchdog expiry: stops itself, beeps, halts value sending and disables the Connect button.
    ''' tmrPortClose is restarted by switching it off then on, and the caption is reset to
    ''' "Connect".
    ''' </summary>
    Private Sub tmrConnectionAlive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrConnectionAlive.Tick
        On Error Resume Next
        tmrConnectionAlive.Enabled = False
        Beep()
        ToolStripStatusLabel1.Text = "Problem in Connection"
        tmrPortClose.Enabled = False
        btnConnect.Enabled = False
        SendFlag = False
        tmrPortClose.Enabled = True
        btnConnect.Text = "Connect"

    End Sub

    ''' <summary>
    ''' Clicking the port list switches to manual selection; if the radio button was not already
    ''' checked, its handler refreshes the list.
    ''' </summary>
    Private Sub cmbComPorts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbComPorts.Click
        RadioManualComPort.Checked = True
    End Sub

    ''' <summary>
    ''' Timeout fallback: marks movement as finished even though no "X" was received.
    ''' </summary>
    Private Sub tmrServoMovementEnd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrServoMovementEnd.Tick
        If ServoMovementEndFlag = False Then
            ServoMovementEndFlag = True
        End If
    End Sub

    Private Sub btnShowGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowGroups.Click
        ShowGroups()
    End Sub

    ''' <summary>
    ''' Converts the chosen port name into the numeric port CM1 expects, using ExtractNumber.
    ''' </summary>
    Private Sub cmbComPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbComPorts.SelectedIndexChanged
        CM1.CommPort = ExtractNumber(cmbComPorts.Text)      'Assigns a valid com port to serial comm object
    End Sub


End Class
