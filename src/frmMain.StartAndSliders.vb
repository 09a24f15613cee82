' Starts up the main servo window and keeps its sliders in step. On load it fills the per-servo
' Center, Home, Min, Max, Direction and Group arrays with defaults. It also restores the last
' connection type from contype.conf beside the executable and opens a file passed as the first
' command-line argument. Each slider's ValueChanged handler shows the value in its text box. While
' chkInit is checked, that handler also calls MoveGroupSliders so the other sliders sharing its
' nonzero group number follow. The About item disables this window, and the GotFocus handler
' enables it again.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Management
Imports AlraDor.Settings
Imports AlraDor.GlobalVars
Imports AlraDor.AdditionalForms
Imports System.Runtime.InteropServices


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Re-enables the window when it regains focus after a dialog such as About has disabled it,
    ''' and hides frmSettings at the same time so the user is returned to a usable main window.
    ''' </summary>
    Private Sub frmMain_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus
        If Not Me.Enabled Then
            frmSettings.Visible = False
            Me.Enabled = True
        End If
    End Sub

    Private Sub frmMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ExitToolStripMenuItem_Click(Nothing, Nothing)
        ' Exit ends the program unless the answer is Cancel or the save did not happen, so the
        ' window stays open as after Exit.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Order matters here: the default arrays are filled before any file is opened, and chkInit is
    ''' checked last so group-following in the slider handlers only starts once setup is done.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 1180

        tmrDisplayClear.Enabled = False 'timer to clear receive buffer, not used now.
        Me.Text = FormTitle
        btnRefreshPorts_Click(Nothing, Nothing) 'refresh the com ports


        cmbDefDelay.SelectedIndex = 2

        Call btnResetLabels_Click(Nothing, Nothing)

        ' Indices 0 through 18 give 19 entries, while MoveGroupSliders only reads 1 to 18, one per
        ' servo slider.
        Dim i As Integer
        For i = 0 To 18
            CenterValue(i) = DefaultCenter
            HomeValue(i) = DefaultCenter
            MinValue(i) = DefaultMin
            MaxValue(i) = DefaultMax
            Direction(i) = DefaultDirection
            Group(i) = DefaultGroup
        Next
        SendState = GetEnded

        GetOffsetsFlag = False

        CodeFlow.Rows.Add()
        cmbDelay.SelectedIndex = 0
        cmbGoto.SelectedIndex = 0
        cmbSpeed.SelectedIndex = 0
        cmbFunction.SelectedIndex = 0

        SerialConnectionAliveFlag = False


        ''Show the last opened connection type
        ConTypeFileName = Application.StartupPath + "\contype.conf"

        ' A missing file is created holding USB. Errors from that write are skipped, and
        ' GetLastConType still returns USB if the file cannot be read afterwards.
        If Not (IO.File.Exists(ConTypeFileName)) Then
            On Error Resume Next

            SaveTextToFile("USB", ConTypeFileName, "")
            On Error GoTo 0

        End If

        Dim SelConType As String
        SelConType = GetLastConType()
        ' An unrecognised value falls back to USB, the same default GetLastConType uses.
        If SelConType = "USB" Then
            RadioUSB.Checked = True
        ElseIf SelConType = "Bluetooth" Then
            radioBluetooth.Checked = True
        ElseIf SelConType = "Manual" Then
            RadioManualComPort.Checked = True
        Else
            RadioUSB.Checked = True
        End If

        CurrentOpenedorSavedFile = ""
        FileChanged = False

        ' Only the first argument is used, and a path that does not exist is ignored without any
        ' message.
        If My.Application.CommandLineArgs.Count > 0 Then
            FileToOpenOnStart = My.Application.CommandLineArgs(0)

            If IO.File.Exists(FileToOpenOnStart) Then
                OpenFiles(FileToOpenOnStart)
            End If

        End If

        ' The slider handlers call MoveGroupSliders only while this box is checked.
        chkInit.CheckState = CheckState.Checked

    End Sub

    ''' <summary>
    ''' Reads the whole file and returns the first of USB, Bluetooth or Manual that it contains,
    ''' tested in that order, so text holding both USB and Bluetooth yields USB. A missing file, a
    ''' read error skipped by On Error Resume Next, or text with none of the three words leaves the
    ''' default USB.
    ''' </summary>
    Function GetLastConType() As String
        GetLastConType = "USB" 'set default
        On Error Resume Next
        If (IO.File.Exists(ConTypeFileName)) Then
            Dim Configtxt As String = ""
            'file is exist now
            Dim reader As New System.IO.StreamReader(ConTypeFileName)

            Configtxt = reader.ReadToEnd()
            reader.Close()
            If Configtxt.Contains("USB") = True Then
                GetLastConType = "USB"
            ElseIf Configtxt.Contains("Bluetooth") = True Then
                GetLastConType = "Bluetooth"
            ElseIf Configtxt.Contains("Manual") = True Then
                GetLastConType = "Manual"
            End If


        End If
    End Function

    ''' <summary>
    ''' Overwrites the connection-type file with the given text for GetLastConType to read on the
    ''' next start. Write errors are skipped, and the result is True either way.
    ''' </summary>
    Function SetLastConType(ByVal ConType As String)
        On Error Resume Next
        SaveTextToFile(ConType, ConTypeFileName, "")
        SetLastConType = True

    End Function

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        MsgBox("Help content is not available now. It will be available in future versions.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "HELP")
    End Sub

    ''' <summary>
    ''' Disabling this window keeps input on the About form until frmMain_GotFocus enables it again.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Me.Enabled = False

        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Restores the default caption of each of the 18 servo labels; frmMain_Load also calls this at
    ''' startup.
    ''' </summary>
    Private Sub btnResetLabels_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnResetLabels.Click

        lblS1.Text = "Servo 1"
        lblS2.Text = "Servo 2"
        lblS3.Text = "Servo 3"
        lblS4.Text = "Servo 4"
        lblS5.Text = "Servo 5"
        lblS6.Text = "Servo 6"
        lblS7.Text = "Servo 7"
        lblS8.Text = "Servo 8"
        lblS9.Text = "Servo 9"
        lblS10.Text = "Servo 10"
        lblS11.Text = "Servo 11"
        lblS12.Text = "Servo 12"
        lblS13.Text = "Servo 13"
        lblS14.Text = "Servo 14"
        lblS15.Text = "Servo 15"
        lblS16.Text = "Servo 16"
        lblS17.Text = "Servo 17"
        lblS18.Text = "Servo 18"

    End Sub


    ''' <summary>
    ''' Takes every slider other than Slider whose Group entry equals Slider's and is above zero. If
    ''' sldValue lies within that slider's Minimum and Maximum, it copies the value in; otherwise
    ''' that slider keeps its place. Group 0 therefore means unlinked. For example, with Group(1)=2,
    ''' Group(4)=2 and Group(7)=0, moving slider 1 to 1500 sets slider 4 to 1500 if its range allows
    ''' and leaves slider 7 alone.
    ''' </summary>
    Private Sub MoveGroupSliders(ByVal Slider As Byte, ByVal sldValue As Integer)


        Dim i As Byte

        For i = 1 To 18
            ' Setting a slider below runs its ValueChanged handler if the value changes, and that
            ' handler can call back here for the same group.
            If i <> Slider Then
                If Group(i) = Group(Slider) And Group(i) > 0 Then
                    Select Case i
                        Case 1
                            ' The range test keeps the value inside each slider's own limits, so a
                            ' slider with narrower limits is left where it was.
                            If (sldValue <= sld1.Maximum And sldValue >= sld1.Minimum) Then
                                sld1.Value = sldValue
                            End If
                        Case 2
                            If (sldValue <= sld2.Maximum And sldValue >= sld2.Minimum) Then
                                sld2.Value = sldValue
                            End If
                        Case 3
                            If (sldValue <= sld3.Maximum And sldValue >= sld3.Minimum) Then
                                sld3.Value = sldValue
                            End If
                        Case 4
                            If (sldValue <= sld4.Maximum And sldValue >= sld4.Minimum) Then
                                sld4.Value = sldValue
                            End If
                        Case 5
                            If (sldValue <= sld5.Maximum And sldValue >= sld5.Minimum) Then
                                sld5.Value = sldValue
                            End If
                        Case 6
                            If (sldValue <= sld6.Maximum And sldValue >= sld6.Minimum) Then
                                sld6.Value = sldValue
                            End If
                        Case 7
                            If (sldValue <= sld7.Maximum And sldValue >= sld7.Minimum) Then
                                sld7.Value = sldValue
                            End If
                        Case 8
                            If (sldValue <= sld8.Maximum And sldValue >= sld8.Minimum) Then
                                sld8.Value = sldValue
                            End If
                        Case 9
                            If (sldValue <= sld9.Maximum And sldValue >= sld9.Minimum) Then
                                sld9.Value = sldValue
                            End If
                        Case 10
                            If (sldValue <= sld10.Maximum And sldValue >= sld10.Minimum) Then
                                sld10.Value = sldValue
                            End If
                        Case 11
                            If (sldValue <= sld11.Maximum And sldValue >= sld11.Minimum) Then
                                sld11.Value = sldValue
                            End If
                        Case 12
                            If (sldValue <= sld12.Maximum And sldValue >= sld12.Minimum) Then
                                sld12.Value = sldValue
                            End If
                        Case 13
                            If (sldValue <= sld13.Maximum And sldValue >= sld13.Minimum) Then
                                sld13.Value = sldValue
                            End If
                        Case 14
                            If (sldValue <= sld14.Maximum And sldValue >= sld14.Minimum) Then
                                sld14.Value = sldValue
                            End If
                        Case 15
                            If (sldValue <= sld15.Maximum And sldValue >= sld15.Minimum) Then
                                sld15.Value = sldValue
                            End If
                        Case 16
                            If (sldValue <= sld16.Maximum And sldValue >= sld16.Minimum) Then
                                sld16.Value = sldValue
                            End If
                        Case 17
                            If (sldValue <= sld17.Maximum And sldValue >= sld17.Minimum) Then
                                sld17.Value = sldValue
                            End If
                        Case 18
                            If (sldValue <= sld18.Maximum And sldValue >= sld18.Minimum) Then
                                sld18.Value = sldValue
                            End If
                    End Select
                End If
            End If
        Next


    End Sub

    ''' <summary>
    ''' Shows the new position in sV1 and then, while chkInit is checked, makes the rest of slider
    ''' 1's group follow. Sliders 2 to 5 repeat this pattern with their own numbers.
    ''' </summary>
    Private Sub sld1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sld1.ValueChanged

        sV1.Text = sld1.Value
        If chkInit.CheckState = CheckState.Checked Then
            Call MoveGroupSliders(1, sld1.Value)
        End If
    End Sub


    Private Sub sld2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sld2.ValueChanged

        sV2.Text = sld2.Value
        If chkInit.CheckState = CheckState.Checked Then
            Call MoveGroupSliders(2, sld2.Value)
        End If
    End Sub


    Private Sub sld3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sld3.ValueChanged

        sV3.Text = sld3.Value
        If chkInit.CheckState = CheckState.Checked Then
            Call MoveGroupSliders(3, sld3.Value)
        End If
    End Sub


    Private Sub sld4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sld4.ValueChanged

        sV4.Text = sld4.Value
        If chkInit.CheckState = CheckState.Checked Then
            Call MoveGroupSliders(4, sld4.Value)
        End If
    End Sub


    Private Sub sld5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sld5.ValueChanged

        sV5.Text = sld5.Value
        If chkInit.CheckState = CheckState.Checked Then
            Call MoveGroupSliders(5, sld5.Value)
        End If
    End Sub


End Class
