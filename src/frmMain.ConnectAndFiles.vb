Imports AlraDor.GlobalVars
Imports System.Management
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button's caption holds the connection state. Connect disables the button while
    ''' cmdOpen_Click blocks in its Delay waits, and that routine re-enables it and resets the
    ''' caption if no board answers. Disconnect stops the watchdog, clears SendFlag so an incoming
    ''' "r" no longer calls SendValues, and leaves the actual close to tmrPortClose_Tick.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        If (btnConnect.Text = "Connect") Then
            ' Stopped so that a close still pending from an earlier disconnect or watchdog timeout
            ' cannot close the port that is about to be opened.
            tmrPortClose.Enabled = 0
            btnConnect.Enabled = 0
            btnConnect.Text = "Disconnect"
            cmdOpen_Click(Nothing, Nothing)

        Else
            tmrConnectionAlive.Enabled = 0
            tmrPortClose.Enabled = 0
            btnConnect.Enabled = 0
            SendFlag = 0  'data transmission is disabled at disconnect event.
            ' Switched off above and on here so its interval starts fresh. When it ticks,
            ' tmrPortClose_Tick calls cmdClose_Click.
            tmrPortClose.Enabled = 1
            btnConnect.Text = "Connect"
        End If

    End Sub
    ''' <summary>
    ''' Tries each comma-separated name in CommPort in turn. Each port is opened on CM1, and ConStat
    ''' is then checked once a second for three seconds. CM1_OnComm sets ConStat when the board
    ''' sends "r". The first port that answers sets SendFlag and SendState and returns. The message
    ''' below is shown only if every name fails.
    ''' </summary>
    Private Sub Test_all_available_Ports()
        Dim x As String
        ' For example, "COM3,COM7" gives two attempts, COM3 first.
        CommPortsList = CommPort.Split(",")

        For Each x In CommPortsList
            TryComPort = x
            ' Cleared so that only an "r" received after this port opens counts as an answer.
            ConStat = False
            If CM1.PortOpen = True Then
                CM1.PortOpen = False
            End If
            ' From here on, a failing statement is skipped. Opening a missing or busy port
            ' therefore leaves PortOpen False and reaches the Else branch instead of raising an
            ' error.
            On Error Resume Next
            ' ExtractNumber reads the digits after the first three characters, so "COM12" gives
            ' 12.
            CM1.CommPort = ExtractNumber(x)
            lblStatus.Text = ""
            ' Refresh repaints the label at once instead of waiting for the handler to return.
            lblStatus.Refresh()
            Delay(100)
            lblStatus.Text = "Trying COM" & CM1.CommPort
            ToolStripStatusLabel1.Text = lblStatus.Text
            lblStatus.Refresh()
            CM1.InBufferSize = 0
            CM1.InBufferSize = 1024
            CM1.PortOpen = True
            Delay(100)

            ' Still False here if the open above failed and was skipped.
            If CM1.PortOpen Then

                btnConnect.Enabled = True
                cmdOpen.Enabled = 0
                cmdClose.Enabled = 1
                CM1.InBufferSize = 0
                CM1.InBufferSize = 1024
                Dim k As Integer
                ' ConStat can only become True when CM1_OnComm runs during one of these waits.
                ' After the third check with no reply, the port is closed and the loop moves on to
                ' the next name.
                For k = 1 To 3
                    Delay(1000)
                    If ConStat Then
                        SendFlag = 1
                        Pic2Green.Visible = True
                        lblStatus.Text = "Connected to COM" & CM1.CommPort
                        btnConnect.Enabled = True
                        btnConnect.Text = "Disconnect"
                        ToolStripStatusLabel1.Text = lblStatus.Text
                        ' Set only after a confirmed reply. After this, each "r" with SendFlag set
                        ' makes CM1_OnComm call SendValues.
                        SendState = 20
                        Exit Sub
                    End If
                    If k >= 3 Then
                        CM1.PortOpen = False
                        Pic2Green.Visible = False
                        lblStatus.Text = "Disconnected"
                        ToolStripStatusLabel1.Text = lblStatus.Text
                        btnConnect.Enabled = True
                        cmdOpen.Enabled = 1
                        cmdClose.Enabled = 0
                        Exit For
                    End If
                Next k
            Else
                btnConnect.Enabled = True
                btnConnect.Text = "Connect"
                lblStatus.Text = "Disconnected"
                ToolStripStatusLabel1.Text = lblStatus.Text
            End If
            ' A short pause before the next port is tried.
            Call Delay(500)
        Next

        ' Reached only when no port answered, because a success exits the Sub above.
        btnConnect.Enabled = True
        btnConnect.Text = "Connect"
        lblStatus.Text = "Disconnected"
        ToolStripStatusLabel1.Text = lblStatus.Text

        MsgBox("No Servo Controller detected. Please check connection and try again.")

    End Sub
    ''' <summary>
    ''' Builds CommPort from the selected connection type. USB and Bluetooth names come from
    ''' CommManager's registry scans, and Manual takes the combo text. The choice is recorded
    ''' through SetLastConType. A single port name is tried here, and a list is handed to
    ''' Test_all_available_Ports.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        If RadioUSB.Checked Then

            SetLastConType("USB")
            ' Gives either "None" or the matching COM names joined with "," and ordered by device
            ' name.
            CommPort = comm.GetPl2303Ports
            If CommPort = "None" Then
                btnConnect.Enabled = True
                btnConnect.Text = "Connect"
                lblStatus.Text = "Disconnected"
                ToolStripStatusLabel1.Text = lblStatus.Text
                MsgBox("No USB Devices Detected.")
                Exit Sub
            End If
        ElseIf radioBluetooth.Checked Then
            SetLastConType("Bluetooth")
            CommPort = comm.GetBluetoothPorts
            If CommPort = "None" Then
                btnConnect.Enabled = True
                btnConnect.Text = "Connect"
                lblStatus.Text = "Disconnected"
                ToolStripStatusLabel1.Text = lblStatus.Text
                MsgBox("No Bluetooth Devices Detected.")
                Exit Sub
            End If
        ElseIf RadioManualComPort.Checked Then
            SetLastConType("Manual")
            ' Can be empty. ExtractNumber then gives 0.
            CommPort = cmbComPorts.Text
        End If

        ' CM1_OnComm clears this at the first "r" it receives while sending is active.
        SetRegComFlag = 1

        ' A single name such as "COM3" or "COM12" is shorter than 7 characters. Two joined names
        ' such as "COM3,COM4" are 9 characters, so they take the Else branch.
        If Len(CommPort) < 7 Then
            On Error Resume Next
            If CM1.PortOpen Then
                CM1.PortOpen = False
            End If

            Delay(20)
            CM1.CommPort = ExtractNumber(CommPort)

            ConStat = False
            lblStatus.Text = ""
            lblStatus.Refresh()
            Delay(100)
            lblStatus.Text = "Trying COM" & CM1.CommPort
            lblStatus.Refresh()
            ToolStripStatusLabel1.Text = lblStatus.Text
            CM1.PortOpen = True
            Delay(100)

            If CM1.PortOpen Then
                On Error Resume Next
                btnConnect.Enabled = True
                cmdOpen.Enabled = 0
                cmdClose.Enabled = 1
                CM1.InBufferSize = 0
                CM1.InBufferSize = 1024
                Dim k As Integer
                For k = 1 To 3
                    ' Each wait here is 3.6 seconds, so a single port gets up to about 10.8
                    ' seconds to answer. Each port in the multi-port loop gets 1 second per check.
                    Delay(3600)
                    If ConStat Then
                        SendFlag = 1
                        Pic2Green.Visible = True
                        lblStatus.Text = "Connected to COM" & CM1.CommPort
                        btnConnect.Enabled = True
                        btnConnect.Text = "Disconnect"

                        ToolStripStatusLabel1.Text = lblStatus.Text
                        SendState = 20
                        Exit Sub
                    End If
                    If k >= 3 Then
                        CM1.PortOpen = False
                        Pic2Green.Visible = False
                        lblStatus.Text = "Disconnected"
                        ToolStripStatusLabel1.Text = lblStatus.Text
                        btnConnect.Enabled = True
                        cmdOpen.Enabled = 1
                        cmdClose.Enabled = 0
                        Exit For
                    End If
                Next k
            Else
                btnConnect.Enabled = True
                btnConnect.Text = "Connect"
                lblStatus.Text = "Disconnected"
                ToolStripStatusLabel1.Text = lblStatus.Text
            End If

            ' Reached after a failed open and after three checks with no reply. A successful
            ' connection has already exited the Sub.
            btnConnect.Enabled = True
            btnConnect.Text = "Connect"
            lblStatus.Text = "Disconnected"
            ToolStripStatusLabel1.Text = lblStatus.Text
            MsgBox("No Servo Controller detected. Please check connection and try again.")
        Else
            Test_all_available_Ports()
        End If

    End Sub

    ''' <summary>
    ''' Runs from the Close button and from tmrPortClose_Tick. The watchdog is stopped first so it
    ''' cannot report "Problem in Connection" after the port is closed. Errors are skipped so that
    ''' closing a port that has disappeared does not raise.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click


        On Error Resume Next
        tmrConnectionAlive.Enabled = 0
        If CM1.PortOpen Then
            CM1.PortOpen = False
        End If

        Pic2Green.Visible = False
        lblStatus.Text = "Disconnected"
        ToolStripStatusLabel1.Text = lblStatus.Text
        btnConnect.Enabled = True
        cmdOpen.Enabled = 1
        cmdClose.Enabled = 0
    End Sub

    ''' <summary>
    ''' Disabled first so that each enable produces exactly one close.
    ''' </summary>
    Private Sub tmrPortClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPortClose.Tick
        tmrPortClose.Enabled = 0
        cmdClose_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Reloads the manual port list, selects the first cboPort entry and disables the Close button.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnRefreshPorts_Click(Nothing, Nothing)
        SetDefaults()
        SetControlState()
    End Sub

    Private Sub tmrDisplayClear_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDisplayClear.Tick
        ' Keeps the display short. Once the text passes 1500 characters, all of it is cleared
        ' rather than trimmed.
        If rtbDisplay.Text.Length > 1500 Then rtbDisplay.Clear()
    End Sub

    Private Sub SetDefaults()
        ' Selecting index 0 in an empty list raises an error, which is skipped here.
        On Error Resume Next
        cboPort.SelectedIndex = 0
    End Sub

    Private Sub SetControlState()
        cmdClose.Enabled = 0
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        OpenDlg.Filter = "Servo Controller Files (*.sc3)|*.sc3"
        If OpenDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            OpenFiles(OpenDlg.FileName)
        End If
    End Sub
    ''' <summary>
    ''' Loads a file written by PrepareSaveContents. The first eight lines must be the Max, Min,
    ''' Cen, Hom, Dir, Lab, Prm and Grp headers in that order, and each must have enough fields.
    ''' Only then is the current program replaced. A file of 230 characters or fewer is ignored
    ''' without a message.
    ''' </summary>
    Sub OpenFiles(ByVal FileName As String)
        Dim sr As IO.StreamReader       'A tool to read a file.
        Dim x As String = ""            'Contains the file's content.
        sr = New IO.StreamReader(FileName)
        Dim valid As Boolean = True
        x = sr.ReadToEnd
        sr.Close()
        Dim str() As String
        If Len(x) > 230 Then
            ' Splitting on vbLf alone leaves the CR of each vbCrLf line ending at the end of each
            ' piece. Val stops reading at that CR.
            str = x.Split(vbLf)
            If UBound(str) < 7 Then
                MsgBox("Invalid or corrupted file.")
                Exit Sub
            End If
            ' The line needs at least 19 space-separated fields, the tag plus 18 values. For
            ' example, "Max: 2500 ... 2500" with 18 numbers gives a UBound of 18.
            If str(0).Contains("Max:") = False Or UBound(str(0).Split(" ")) < 18 Then
                valid = False
            End If
            If str(1).Contains("Min:") = False Or UBound(str(1).Split(" ")) < 18 Then
                valid = False

            End If
            If str(2).Contains("Cen:") = False Or UBound(str(2).Split(" ")) < 18 Then
                valid = False
            End If
            If str(3).Contains("Hom:") = False Or UBound(str(3).Split(" ")) < 18 Then
                valid = False
            End If
            If str(4).Contains("Dir:") = False Or UBound(str(4).Split(" ")) < 18 Then
                valid = False
            End If
            ' Labels are separated by colons. "Lab:" followed by 18 labels, each ending in ":",
            ' gives 20 parts. A colon inside a label would split it into two fields and shift the
            ' labels after it.
            If str(5).Contains("Lab:") = False Or UBound(str(5).Split(":")) < 18 Then
                valid = False
            End If
            ' Only the tag is checked. The fields are read later with errors skipped.
            If str(6).Contains("Prm:") = False Then
                valid = False
            End If
            If str(7).Contains("Grp:") = False Or UBound(str(7).Split(" ")) < 18 Then
                valid = False
            End If

            If valid = False Then
                MsgBox("Invalid or corrupted file.")
                Exit Sub
            End If

            ' The current rows are cleared only after all eight headers pass, so a rejected file
            ' leaves the open program unchanged.
            CodeFlow.Rows.Clear()
            Dim str1() As String
            Dim str2() As String
            Dim str3() As String
            Dim str4() As String
            Dim str5() As String
            Dim str6() As String
            Dim str7() As String
            Dim str8() As String
            For Each line As String In str
                ' Each line is matched by its first four characters, so "SERV" catches "SERVO:"
                ' rows and "DELA" catches "DELAY". Blank lines and lines with other prefixes are
                ' dropped.
                If (Mid(line, 1, 4) = "Max:") Then
                    str1 = line.Split(" ")
                    For i As Integer = 1 To 18
                        MaxValue(i) = Val(str1(i))
                    Next
                ElseIf (Mid(line, 1, 4) = "Min:") Then
                    str2 = line.Split(" ")
                    For i As Integer = 1 To 18
                        MinValue(i) = Val(str2(i))
                    Next
                ElseIf (Mid(line, 1, 4) = "Cen:") Then
                    str3 = line.Split(" ")
                    For i As Integer = 1 To 18
                        CenterValue(i) = Val(str3(i))
                    Next
                ElseIf (Mid(line, 1, 4) = "Hom:") Then
                    str4 = line.Split(" ")
                    For i As Integer = 1 To 18
                        HomeValue(i) = Val(str4(i))
                    Next
                ElseIf (Mid(line, 1, 4) = "Dir:") Then
                    str5 = line.Split(" ")
                    For i As Integer = 1 To 18
                        ' Saved values appear as "True" or "False". Any field containing "False"
                        ' sets 0, and any other text sets 1.
                        If str5(i).Contains("False") Then
                            Direction(i) = 0
                        Else
                            Direction(i) = 1
                        End If
                    Next
                ElseIf (Mid(line, 1, 4) = "Lab:") Then
                    ' Example: "Lab:Hip:Knee:..." gives str6(1) = "Hip". Index 0 holds the tag.
                    str6 = line.Split(":")

                    lblS1.Text = str6(1)
                    lblS2.Text = str6(2)
                    lblS3.Text = str6(3)
                    lblS4.Text = str6(4)
                    lblS5.Text = str6(5)
                    lblS6.Text = str6(6)
                    lblS7.Text = str6(7)
                    lblS8.Text = str6(8)
                    lblS9.Text = str6(9)
                    lblS10.Text = str6(10)
                    lblS11.Text = str6(11)
                    lblS12.Text = str6(12)
                    lblS13.Text = str6(13)
                    lblS14.Text = str6(14)
                    lblS15.Text = str6(15)
                    lblS16.Text = str6(16)
                    lblS17.Text = str6(17)
                    lblS18.Text = str6(18)

                ElseIf (Mid(line, 1, 4) = "Prm:") Then
                    ' A missing field, or a delay index outside cmbDefDelay's list, skips only
                    ' that assignment. On Error GoTo 0 below restores normal error handling for
                    ' the rest of the loop.
                    On Error Resume Next
                    str7 = line.Split(" ")

                    chkDefDly.CheckState = Val(str7(1))
                    cmbDefDelay.SelectedIndex = Val(str7(2))
                    chkLoop.CheckState = Val(str7(3))
                    chkStLine.CheckState = Val(str7(4))
                    chkControllerDelay.CheckState = Val(str7(5))
                    On Error GoTo 0
                ElseIf (Mid(line, 1, 4) = "Grp:") Then
                    str8 = line.Split(" ")
                    For i As Integer = 1 To 18
                        Group(i) = Val(str8(i))
                    Next

                ElseIf (Mid(line, 1, 4) = "SERV") Then
                    ' Each recognised command becomes a new row, with its text in column 1.
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "HOME") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "BEEP") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "SPEE") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "GOTO") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "DELA") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "SPEE") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "PAUS") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                ElseIf (Mid(line, 1, 4) = "FUNC") Then
                    CodeFlow.Rows.Add()
                    CodeFlow.Rows(CodeFlow.RowCount - 1).Cells(1).Value = line
                End If
            Next
            ' A blank row follows the loaded lines. The save and export code both treat a grid
            ' with a single row as empty.
            CodeFlow.Rows.Add()
            ReArrange()
            If valid = False Then
                MsgBox("Invalid or corrupted file.")
                Exit Sub
            End If
            ToolStripStatusLabel1.Text = "File opened successfully."
            ' Remembered so that Save can write back without showing a dialog.
            CurrentOpenedorSavedFile = FileName
            Me.Text = FormTitle & " : " & CurrentOpenedorSavedFile
            FileChanged = 0
            'After opening the file by user, the max and min limits on Gui controls (slider and up/down controls) should follow the values defined for Max and Min limit values of that specific servo
            sld1.Maximum = MaxValue(1)
            sld2.Maximum = MaxValue(2)
            sld3.Maximum = MaxValue(3)
            sld4.Maximum = MaxValue(4)
            sld5.Maximum = MaxValue(5)
            sld6.Maximum = MaxValue(6)
            sld7.Maximum = MaxValue(7)
            sld8.Maximum = MaxValue(8)
            sld9.Maximum = MaxValue(9)
            sld10.Maximum = MaxValue(10)
            sld11.Maximum = MaxValue(11)
            sld12.Maximum = MaxValue(12)
            sld13.Maximum = MaxValue(13)
            sld14.Maximum = MaxValue(14)
            sld15.Maximum = MaxValue(15)
            sld16.Maximum = MaxValue(16)
            sld17.Maximum = MaxValue(17)
            sld18.Maximum = MaxValue(18)

            sld1.Minimum = MinValue(1)
            sld2.Minimum = MinValue(2)
            sld3.Minimum = MinValue(3)
            sld4.Minimum = MinValue(4)
            sld5.Minimum = MinValue(5)
            sld6.Minimum = MinValue(6)
            sld7.Minimum = MinValue(7)
            sld8.Minimum = MinValue(8)
            sld9.Minimum = MinValue(9)
            sld10.Minimum = MinValue(10)
            sld11.Minimum = MinValue(11)
            sld12.Minimum = MinValue(12)
            sld13.Minimum = MinValue(13)
            sld14.Minimum = MinValue(14)
            sld15.Minimum = MinValue(15)
            sld16.Minimum = MinValue(16)
            sld17.Minimum = MinValue(17)
            sld18.Minimum = MinValue(18)

        End If
    End Sub

    ''' <summary>
    ''' With no remembered path, this falls through to Save As. FileChanged is cleared only on a
    ''' successful write, and Exit and New check it to decide whether to go on.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If CurrentOpenedorSavedFile = "" Then
            SaveAsToolStripMenuItem_Click(Nothing, Nothing)
        Else
            If SaveTextToFile(PrepareSaveContents(), CurrentOpenedorSavedFile) Then
                ToolStripStatusLabel1.Text = "File Saved Successfully"
                Me.Text = FormTitle & " : " & CurrentOpenedorSavedFile
                FileChanged = 0
            Else
                ToolStripStatusLabel1.Text = "Error in saving file, check path for permissions."
            End If
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveDlg.Filter = "Servo Controller Files (*.sc3)|*.sc3"
        If SaveDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If SaveTextToFile(PrepareSaveContents(), SaveDlg.FileName) Then
                ToolStripStatusLabel1.Text = "File Saved Successfully"

                CurrentOpenedorSavedFile = SaveDlg.FileName
                Me.Text = FormTitle & " : " & CurrentOpenedorSavedFile
                FileChanged = 0
            Else
                ToolStripStatusLabel1.Text = "Error in saving file, check path for permissions."
            End If
        End If
    End Sub
    ''' <summary>
    ''' Produces the text that OpenFiles reads back. It contains eight header lines in fixed order,
    ''' each ending in vbCrLf, followed by column 1 of the grid rows.
    ''' </summary>
    Function PrepareSaveContents()
        Dim STR As String = ""
        Dim maxstr As String = ""
        Dim minstr As String = ""
        Dim centstr As String = ""
        Dim homestr As String = ""
        Dim dirstr As String = ""
        Dim grpstr As String = ""
        For idx As Integer = 1 To 18
            ' Each value is followed by a space, and Trim removes the last one. The line then has
            ' exactly the tag plus 18 fields, which passes OpenFiles' check.
            maxstr = maxstr & MaxValue(idx) & " "
            minstr = minstr & MinValue(idx) & " "
            centstr = centstr & CenterValue(idx) & " "
            homestr = homestr & HomeValue(idx) & " "
            dirstr = dirstr & Direction(idx) & " "
            grpstr = grpstr & Group(idx) & " "
        Next

        STR = "Max: " & Trim(maxstr) & vbCrLf
        STR = STR & "Min: " & Trim(minstr) & vbCrLf
        STR = STR & "Cen: " & Trim(centstr) & vbCrLf
        STR = STR & "Hom: " & Trim(homestr) & vbCrLf
        ' This line keeps a trailing space, giving 20 fields. OpenFiles only requires at least 19.
        STR = STR & "Dir: " & Trim(dirstr) & " " & vbCrLf
        ' The trailing ":" after label 18 produces the 20 colon-separated parts that OpenFiles
        ' expects.
        STR = STR & "Lab:" & lblS1.Text & ":" & lblS2.Text & ":" & lblS3.Text & ":" & lblS4.Text & ":" & lblS5.Text & ":" & lblS6.Text & ":" & lblS7.Text & ":" & lblS8.Text & ":" & lblS9.Text & ":" & lblS10.Text & ":" & lblS11.Text & ":" & lblS12.Text & ":" & lblS13.Text & ":" & lblS14.Text & ":" & lblS15.Text & ":" & lblS16.Text & ":" & lblS17.Text & ":" & lblS18.Text & ":" & vbCrLf
        STR = STR & "Prm: " & chkDefDly.CheckState & " " & cmbDefDelay.SelectedIndex & " " & chkLoop.CheckState & " " & chkStLine.CheckState & " " & chkControllerDelay.CheckState & " " & vbCrLf
        STR = STR & "Grp: " & Trim(grpstr) & vbCrLf
        Dim i As Integer
        ' A grid holding only its single blank row writes no program lines. Otherwise every row is
        ' written, including the blank last one, whose empty line OpenFiles drops.
        If CodeFlow.RowCount > 1 Then
            For i = 0 To CodeFlow.RowCount - 1
                STR = STR & CodeFlow(1, i).Value & vbCrLf
            Next
        End If
        Return STR
    End Function
    ''' <summary>
    ''' Returns True only if the writer was created, written and closed without an exception.
    ''' StreamWriter overwrites any existing file at the path.
    ''' </summary>
    Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, _
       Optional ByVal ErrInfo As String = "") As Boolean

        Dim bAns As Boolean = False
        Dim objReader As IO.StreamWriter
        Try
            objReader = New IO.StreamWriter(FullPath)
            objReader.Write(strData)
            objReader.Close()
            bAns = True
        Catch Ex As Exception
            bAns = False
            ErrInfo = Ex.Message
        End Try
        Return bAns
    End Function

    ''' <summary>
    ''' With unsaved changes, Yes saves and ends only if the save cleared FileChanged, No ends at
    ''' once, and Cancel keeps the program open. Only the path with nothing unsaved reaches the port
    ''' close below.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click


        If FileChanged Then
            Dim selection As Integer
            selection = MsgBox("Contents of program or settings are modified, Do you want to save current file first?", MsgBoxStyle.YesNoCancel, "Program Contents Changed !!!")
            Select Case selection
                Case MsgBoxResult.Yes
                    SaveToolStripMenuItem_Click(Nothing, Nothing)
                    ' A cancelled Save As dialog or a failed write leaves FileChanged set, so the
                    ' program stays open.
                    If FileChanged Then Exit Sub
                    End
                Case MsgBoxResult.No
                    End

                Case MsgBoxResult.Cancel
                    ToolStripStatusLabel1.Text = "Nothing Changed"
                    Exit Sub
            End Select
        End If
        ' Closes the port before End terminates the program.
        If CM1.PortOpen Then
            CM1.PortOpen = False
        End If
        End
    End Sub


End Class
