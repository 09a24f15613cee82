' Lets the user pick one of 18 servos and edit its stored limits, center, home position, direction
' and group, and mirrors each change onto the matching slider sld1 to sld18 on frmMain. Choosing a
' servo in ComboServo sets the shared ServoIndex field and reloads this form's controls from the
' GlobalVars arrays. The button handlers then read sls.Value and write it into those arrays at
' ServoIndex + 1 and into the same main slider. Much of the work happens through event chains,
' because assigning a control's value here raises that control's own changed handler.
Option Explicit On
Option Strict On
Public Class frmSettings
    Dim I As Int32
    ''' <summary>
    ''' Zero-based position of the servo chosen in ComboServo, 0 to 17, while every GlobalVars array
    ''' is read and written at ServoIndex + 1, so servo 1 lives at index 1. Every per-servo Select
    ''' Case below keys on this field, so it must already hold the right servo before any handler
    ''' that writes per-servo data runs.
    ''' </summary>
    Dim ServoIndex As Byte

    '-> assigned on deActivate
    Private Sub frmSettings_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        ' Runs each time this form loses activation, not only when it closes. It re-enables
        ' frmMain and gives it focus, so if frmMain had been disabled, it becomes usable again as
        ' soon as the user switches away from this window.
        frmMain.Enabled = True
        frmMain.Activate()
    End Sub

    '-> Initialize the form the first time it is loaded
    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'select the Item Index to 0
        ComboServo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the chosen servo into every control on this form and sets up the range of the main
    ''' slider. ServoIndex is updated first because the assignments below raise
    ''' cmbGroup_SelectedIndexChanged, chkDir_CheckedChanged and sls_ValueChanged, which all write
    ''' back to the servo at ServoIndex + 1. With the old index still in place, they would copy this
    ''' servo's values onto the previously selected one.
    ''' </summary>
    Private Sub ComboServo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboServo.SelectedIndexChanged
        ' CByte takes the combo's zero-based item index. The Select Case blocks in this class
        ' cover only 0 to 17, matching 18 servos.
        ServoIndex = CByte(ComboServo.SelectedIndex)
        ' Assigning SelectedIndex raises cmbGroup_SelectedIndexChanged when the index actually
        ' changes, and that handler writes the same group straight back into GlobalVars.Group, so
        ' the stored value is unchanged. The stored group has to be a valid item index of
        ' cmbGroup, because ComboBox rejects an out-of-range SelectedIndex.
        cmbGroup.SelectedIndex = GlobalVars.Group(ServoIndex + 1) ' set the group index 

        ' ServoIndex + 1 is evaluated as a number before the & concatenation, so index 4 shows
        ' "Settings for Servo 5".
        Label2.Text = "Settings for Servo " & ServoIndex + 1

        ' All four labels read the stored arrays rather than any slider, so they show the saved
        ' settings even when the main slider currently sits elsewhere.
        lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(ServoIndex + 1)
        lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(ServoIndex + 1)
        lblCent.Text = "Center Position : " & GlobalVars.CenterValue(ServoIndex + 1)
        lblHome.Text = "Home Position : " & GlobalVars.HomeValue(ServoIndex + 1)

        ' Direction is shown inverted: a stored True leaves chkDir unchecked and a stored False
        ' checks it. chkDir_CheckedChanged applies the same inversion in reverse, so the round
        ' trip keeps the stored value. If Checked actually changes here, that handler runs too and
        ' sets SendState to 34 and FileChanged to True just from switching servos.
        If (GlobalVars.Direction(ServoIndex + 1)) Then
            chkDir.Checked = False
        Else
            chkDir.Checked = True
        End If

        ' The two center buttons are kept mutually exclusive. Once a servo's center differs from
        ' DefaultCenter, only btnRstOffset is active. While it equals DefaultCenter, only btnCent
        ' is active. btnCent_Click and btnRstOffset_Click keep the same pairing.
        If ((GlobalVars.CenterValue(ServoIndex + 1)) <> DefaultCenter) Then
            btnRstOffset.Enabled = True
            btnCent.Enabled = False
        Else
            btnRstOffset.Enabled = False
            btnCent.Enabled = True
        End If
        ' Only indexes 0 to 17 are handled, and any other index leaves sls and the main sliders as
        ' they are. For each servo, the main slider's current position is copied into sls first.
        ' That raises sls_ValueChanged, which writes the same value back when it lies inside the
        ' slider's range. Only then are the main slider's Maximum and Minimum set from the stored
        ' limits.
        Select Case ServoIndex
            Case 0
                sls.Value = frmMain.sld1.Value
                frmMain.sld1.Maximum = GlobalVars.MaxValue(1)
                frmMain.sld1.Minimum = GlobalVars.MinValue(1)
            Case 1
                sls.Value = frmMain.sld2.Value
                frmMain.sld2.Maximum = GlobalVars.MaxValue(2)
                frmMain.sld2.Minimum = GlobalVars.MinValue(2)
            Case 2
                sls.Value = frmMain.sld3.Value
                frmMain.sld3.Maximum = GlobalVars.MaxValue(3)
                frmMain.sld3.Minimum = GlobalVars.MinValue(3)
            Case 3
                sls.Value = frmMain.sld4.Value
                frmMain.sld4.Maximum = GlobalVars.MaxValue(4)
                frmMain.sld4.Minimum = GlobalVars.MinValue(4)
            Case 4
                sls.Value = frmMain.sld5.Value
                frmMain.sld5.Maximum = GlobalVars.MaxValue(5)
                frmMain.sld5.Minimum = GlobalVars.MinValue(5)
            Case 5
                sls.Value = frmMain.sld6.Value
                frmMain.sld6.Maximum = GlobalVars.MaxValue(6)
                frmMain.sld6.Minimum = GlobalVars.MinValue(6)
            Case 6
                sls.Value = frmMain.sld7.Value
                frmMain.sld7.Maximum = GlobalVars.MaxValue(7)
                frmMain.sld7.Minimum = GlobalVars.MinValue(7)
            Case 7
                sls.Value = frmMain.sld8.Value
                frmMain.sld8.Maximum = GlobalVars.MaxValue(8)
                frmMain.sld8.Minimum = GlobalVars.MinValue(8)
            Case 8
                sls.Value = frmMain.sld9.Value
                frmMain.sld9.Maximum = GlobalVars.MaxValue(9)
                frmMain.sld9.Minimum = GlobalVars.MinValue(9)
            Case 9
                sls.Value = frmMain.sld10.Value
                frmMain.sld10.Maximum = GlobalVars.MaxValue(10)
                frmMain.sld10.Minimum = GlobalVars.MinValue(10)
            Case 10
                sls.Value = frmMain.sld11.Value
                frmMain.sld11.Maximum = GlobalVars.MaxValue(11)
                frmMain.sld11.Minimum = GlobalVars.MinValue(11)
            Case 11
                sls.Value = frmMain.sld12.Value
                frmMain.sld12.Maximum = GlobalVars.MaxValue(12)
                frmMain.sld12.Minimum = GlobalVars.MinValue(12)
            Case 12
                sls.Value = frmMain.sld13.Value
                frmMain.sld13.Maximum = GlobalVars.MaxValue(13)
                frmMain.sld13.Minimum = GlobalVars.MinValue(13)

            Case 13
                sls.Value = frmMain.sld14.Value
                frmMain.sld14.Maximum = GlobalVars.MaxValue(14)
                frmMain.sld14.Minimum = GlobalVars.MinValue(14)
            Case 14
                sls.Value = frmMain.sld15.Value
                frmMain.sld15.Maximum = GlobalVars.MaxValue(15)
                frmMain.sld15.Minimum = GlobalVars.MinValue(15)
            Case 15
                sls.Value = frmMain.sld16.Value
                frmMain.sld16.Maximum = GlobalVars.MaxValue(16)
                frmMain.sld16.Minimum = GlobalVars.MinValue(16)
            Case 16
                sls.Value = frmMain.sld17.Value
                frmMain.sld17.Maximum = GlobalVars.MaxValue(17)
                frmMain.sld17.Minimum = GlobalVars.MinValue(17)
            Case 17
                sls.Value = frmMain.sld18.Value

                frmMain.sld18.Maximum = GlobalVars.MaxValue(18)
                frmMain.sld18.Minimum = GlobalVars.MinValue(18)

        End Select

    End Sub

    ''' <summary>
    ''' Takes the current sls position as the new upper limit for the selected servo. The value is
    ''' stored in GlobalVars.MaxValue, becomes the main slider's Maximum, and the main slider is
    ''' moved onto it. Maximum is assigned before Value, so the new value already lies inside the
    ''' slider's range when it is set. For example, with servo 3 selected and sls at 2100,
    ''' MaxValue(3), sld3.Maximum and sld3.Value all become 2100.
    ''' </summary>
    Private Sub btnMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMax.Click
        Select Case (ServoIndex)
            Case 0
                ' Servo 1 is stored at array index 1 even though its Case is 0. Every later Case
                ' follows the same offset of one, ending with Case 17 writing index 18.
                GlobalVars.MaxValue(1) = sls.Value
                frmMain.sld1.Maximum = sls.Value
                frmMain.sld1.Value = sls.Value
                ' The label text is built from the array value just stored, so it reads "Maximum
                ' Movement : 2100" in the example above.
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(1)
            Case 1
                GlobalVars.MaxValue(2) = sls.Value
                frmMain.sld2.Maximum = sls.Value
                frmMain.sld2.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(2)
            Case 2
                GlobalVars.MaxValue(3) = sls.Value
                frmMain.sld3.Maximum = sls.Value
                frmMain.sld3.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(3)
            Case 3
                GlobalVars.MaxValue(4) = sls.Value
                frmMain.sld4.Maximum = sls.Value
                frmMain.sld4.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(4)
            Case 4
                GlobalVars.MaxValue(5) = sls.Value
                frmMain.sld5.Maximum = sls.Value
                frmMain.sld5.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(5)
            Case 5
                GlobalVars.MaxValue(6) = sls.Value
                frmMain.sld6.Maximum = sls.Value
                frmMain.sld6.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(6)
            Case 6
                GlobalVars.MaxValue(7) = sls.Value
                frmMain.sld7.Maximum = sls.Value
                frmMain.sld7.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(7)
            Case 7
                GlobalVars.MaxValue(8) = sls.Value
                frmMain.sld8.Maximum = sls.Value
                frmMain.sld8.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(8)
            Case 8
                GlobalVars.MaxValue(9) = sls.Value
                frmMain.sld9.Maximum = sls.Value
                frmMain.sld9.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(9)
            Case 9
                GlobalVars.MaxValue(10) = sls.Value
                frmMain.sld10.Maximum = sls.Value
                frmMain.sld10.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(10)
            Case 10
                GlobalVars.MaxValue(11) = sls.Value
                frmMain.sld11.Maximum = sls.Value
                frmMain.sld11.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(11)
            Case 11
                GlobalVars.MaxValue(12) = sls.Value
                frmMain.sld12.Maximum = sls.Value
                frmMain.sld12.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(12)
            Case 12
                GlobalVars.MaxValue(13) = sls.Value
                frmMain.sld13.Maximum = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(13)
                frmMain.sld13.Value = sls.Value
            Case 13
                GlobalVars.MaxValue(14) = sls.Value
                frmMain.sld14.Maximum = sls.Value
                frmMain.sld14.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(14)
            Case 14
                GlobalVars.MaxValue(15) = sls.Value
                frmMain.sld15.Maximum = sls.Value
                frmMain.sld15.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(15)
            Case 15
                GlobalVars.MaxValue(16) = sls.Value
                frmMain.sld16.Maximum = sls.Value
                frmMain.sld16.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(16)
            Case 16
                GlobalVars.MaxValue(17) = sls.Value
                frmMain.sld17.Maximum = sls.Value
                frmMain.sld17.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(17)
            Case 17
                GlobalVars.MaxValue(18) = sls.Value
                frmMain.sld18.Maximum = sls.Value
                frmMain.sld18.Value = sls.Value
                lblMax.Text = "Maximum Movement : " & GlobalVars.MaxValue(18)
        End Select
        ' Leaves SendState at 32 for a maximum change. The other handlers use 31 for minimum, 33
        ' for center, 34 for direction and 11 for a full reset. FileChanged is set to True, as in
        ' the other handlers that alter stored servo data.
        GlobalVars.SendState = 32
        GlobalVars.FileChanged = True
    End Sub

    ''' <summary>
    ''' Works like btnMax_Click but for the lower limit. sls.Value becomes the stored MinValue, then
    ''' the main slider's Minimum, then its Value, in that order so the assigned value is already
    ''' within range. With servo 1 selected and sls at 700, MinValue(1), sld1.Minimum and sld1.Value
    ''' all become 700, and lblMin reads "Minimum Movement : 700".
    ''' </summary>
    Private Sub btnMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMin.Click
        Select Case (ServoIndex)
            Case 0
                GlobalVars.MinValue(1) = sls.Value
                frmMain.sld1.Minimum = sls.Value
                frmMain.sld1.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(1)
            Case 1
                GlobalVars.MinValue(2) = sls.Value
                frmMain.sld2.Minimum = sls.Value
                frmMain.sld2.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(2)
            Case 2
                GlobalVars.MinValue(3) = sls.Value
                frmMain.sld3.Minimum = sls.Value
                frmMain.sld3.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(3)
            Case 3
                GlobalVars.MinValue(4) = sls.Value
                frmMain.sld4.Minimum = sls.Value
                frmMain.sld4.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(4)
            Case 4
                GlobalVars.MinValue(5) = sls.Value
                frmMain.sld5.Minimum = sls.Value
                frmMain.sld5.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(5)
            Case 5
                GlobalVars.MinValue(6) = sls.Value
                frmMain.sld6.Minimum = sls.Value
                frmMain.sld6.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(6)
            Case 6
                GlobalVars.MinValue(7) = sls.Value
                frmMain.sld7.Minimum = sls.Value
                frmMain.sld7.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(7)
            Case 7
                GlobalVars.MinValue(8) = sls.Value
                frmMain.sld8.Minimum = sls.Value
                frmMain.sld8.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(8)
            Case 8
                GlobalVars.MinValue(9) = sls.Value
                frmMain.sld9.Minimum = sls.Value
                frmMain.sld9.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(9)
            Case 9
                GlobalVars.MinValue(10) = sls.Value
                frmMain.sld10.Minimum = sls.Value
                frmMain.sld10.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(10)
            Case 10
                GlobalVars.MinValue(11) = sls.Value
                frmMain.sld11.Minimum = sls.Value
                frmMain.sld11.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(11)
            Case 11
                GlobalVars.MinValue(12) = sls.Value
                frmMain.sld12.Minimum = sls.Value
                frmMain.sld12.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(12)
            Case 12
                GlobalVars.MinValue(13) = sls.Value
                frmMain.sld13.Minimum = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(13)
                frmMain.sld13.Value = sls.Value
            Case 13
                GlobalVars.MinValue(14) = sls.Value
                frmMain.sld14.Minimum = sls.Value
                frmMain.sld14.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(14)
            Case 14
                GlobalVars.MinValue(15) = sls.Value
                frmMain.sld15.Minimum = sls.Value
                frmMain.sld15.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(15)
            Case 15
                GlobalVars.MinValue(16) = sls.Value
                frmMain.sld16.Minimum = sls.Value
                frmMain.sld16.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(16)
            Case 16
                GlobalVars.MinValue(17) = sls.Value
                frmMain.sld17.Minimum = sls.Value
                frmMain.sld17.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(17)
            Case 17
                GlobalVars.MinValue(18) = sls.Value
                frmMain.sld18.Minimum = sls.Value
                frmMain.sld18.Value = sls.Value
                lblMin.Text = "Minimum Movement : " & GlobalVars.MinValue(18)
        End Select
        ' Code 31 here separates a minimum update from the 32 written by btnMax_Click.
        GlobalVars.SendState = 31
        GlobalVars.FileChanged = True
    End Sub

    ''' <summary>
    ''' Records the sls position as the selected servo's center, clamped into 1000 to 2000, with a
    ''' message box whenever it had to be limited. The main slider is moved to the unclamped sls
    ''' value, limited only by its own Minimum and Maximum, so the stored center and the slider
    ''' position can differ. Afterwards, the button pair is recomputed from the new center,
    ''' SendState becomes 33, and sls returns to DefaultCenter.
    ''' </summary>
    Private Sub btnCent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCent.Click
        Select Case (ServoIndex)
            Case 0
                ' Worked example: with the slider at 900, the center is stored as 1000 and the
                ' message is shown, while the main window's slider still receives 900, kept within
                ' its own range. With the slider at 2300, 2000 is stored.
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(1) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(1) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(1) = sls.Value
                End If

                ' Math.Max followed by Math.Min pins the value into the slider's range. With sld1
                ' spanning 800 to 2200 and sls at 2500, Min(Max(2500, 800), 2200) gives 2200.
                frmMain.sld1.Value = Math.Min(Math.Max(sls.Value, frmMain.sld1.Minimum), frmMain.sld1.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(1)

            Case 1
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(2) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(2) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(2) = sls.Value
                End If

                frmMain.sld2.Value = Math.Min(Math.Max(sls.Value, frmMain.sld2.Minimum), frmMain.sld2.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(2)
            Case 2
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(3) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(3) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(3) = sls.Value
                End If

                frmMain.sld3.Value = Math.Min(Math.Max(sls.Value, frmMain.sld3.Minimum), frmMain.sld3.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(3)
            Case 3
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(4) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(4) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(4) = sls.Value
                End If

                frmMain.sld4.Value = Math.Min(Math.Max(sls.Value, frmMain.sld4.Minimum), frmMain.sld4.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(4)
            Case 4
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(5) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(5) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(5) = sls.Value
                End If

                frmMain.sld5.Value = Math.Min(Math.Max(sls.Value, frmMain.sld5.Minimum), frmMain.sld5.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(5)
            Case 5
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(6) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(6) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(6) = sls.Value
                End If

                frmMain.sld6.Value = Math.Min(Math.Max(sls.Value, frmMain.sld6.Minimum), frmMain.sld6.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(6)
            Case 6
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(7) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(7) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(7) = sls.Value
                End If

                frmMain.sld7.Value = Math.Min(Math.Max(sls.Value, frmMain.sld7.Minimum), frmMain.sld7.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(7)
            Case 7
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(8) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(8) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(8) = sls.Value
                End If

                frmMain.sld8.Value = Math.Min(Math.Max(sls.Value, frmMain.sld8.Minimum), frmMain.sld8.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(8)
            Case 8
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(9) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(9) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(9) = sls.Value
                End If

                frmMain.sld9.Value = Math.Min(Math.Max(sls.Value, frmMain.sld9.Minimum), frmMain.sld9.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(9)
            Case 9
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(10) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(10) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(10) = sls.Value
                End If

                frmMain.sld10.Value = Math.Min(Math.Max(sls.Value, frmMain.sld10.Minimum), frmMain.sld10.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(10)
            Case 10
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(11) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(11) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(11) = sls.Value
                End If

                frmMain.sld11.Value = Math.Min(Math.Max(sls.Value, frmMain.sld11.Minimum), frmMain.sld11.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(11)
            Case 11
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(12) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(12) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(12) = sls.Value
                End If

                frmMain.sld12.Value = Math.Min(Math.Max(sls.Value, frmMain.sld12.Minimum), frmMain.sld12.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(12)
            Case 12
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(13) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(13) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(13) = sls.Value
                End If

                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(13)
                frmMain.sld13.Value = Math.Min(Math.Max(sls.Value, frmMain.sld13.Minimum), frmMain.sld13.Maximum)

            Case 13
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(14) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(14) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(14) = sls.Value
                End If

                frmMain.sld14.Value = Math.Min(Math.Max(sls.Value, frmMain.sld14.Minimum), frmMain.sld14.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(14)
            Case 14
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(15) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(15) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(15) = sls.Value
                End If

                frmMain.sld15.Value = Math.Min(Math.Max(sls.Value, frmMain.sld15.Minimum), frmMain.sld15.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(15)
            Case 15
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(16) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(16) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(16) = sls.Value
                End If

                frmMain.sld16.Value = Math.Min(Math.Max(sls.Value, frmMain.sld16.Minimum), frmMain.sld16.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(16)
            Case 16
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(17) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(17) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(17) = sls.Value
                End If

                frmMain.sld17.Value = Math.Min(Math.Max(sls.Value, frmMain.sld17.Minimum), frmMain.sld17.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(17)
            Case 17
                If sls.Value < 1000 Then
                    GlobalVars.CenterValue(18) = 1000
                    MsgBox("Center value should be between 1000 to 2000")
                ElseIf sls.Value > 2000 Then
                    GlobalVars.CenterValue(18) = 2000
                    MsgBox("Center value should be between 1000 to 2000")
                Else
                    GlobalVars.CenterValue(18) = sls.Value
                End If

                frmMain.sld18.Value = Math.Min(Math.Max(sls.Value, frmMain.sld18.Minimum), frmMain.sld18.Maximum)
                lblCent.Text = "Center Position : " & GlobalVars.CenterValue(18)
        End Select
        ' This is the same test as in ComboServo_SelectedIndexChanged, run on the value just
        ' stored. Any center other than DefaultCenter, including one produced by clamping,
        ' disables btnCent until btnRstOffset_Click restores the default. A center equal to
        ' DefaultCenter leaves btnCent available.
        If ((GlobalVars.CenterValue(ServoIndex + 1)) <> DefaultCenter) Then
            btnRstOffset.Enabled = True
            btnCent.Enabled = False
        Else
            btnRstOffset.Enabled = False
            btnCent.Enabled = True
        End If
        ' Code 33 is shared with btnRstOffset_Click, since both handlers write CenterValue.
        GlobalVars.SendState = 33
        ' sls is reset only after the center has been stored, because every store above reads
        ' sls.Value. The assignment raises sls_ValueChanged, which also moves the selected main
        ' slider to DefaultCenter when that value lies in its range.
        sls.Value = DefaultCenter
        GlobalVars.FileChanged = True
    End Sub

    ''' <summary>
    ''' Stores the sls position as the servo's home after pinning it into the main slider's current
    ''' Minimum to Maximum, so the stored home always fits the range the slider has at that moment.
    ''' With sld2 spanning 900 to 2100 and sls at 600, HomeValue(2) becomes 900. The main slider is
    ''' then moved onto that stored home.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        Select Case (ServoIndex)
            Case 0
                GlobalVars.HomeValue(1) = Math.Min(Math.Max(sls.Value, frmMain.sld1.Minimum), frmMain.sld1.Maximum)
                ' The slider is set from the already pinned value, so this assignment stays within
                ' its range.
                frmMain.sld1.Value = GlobalVars.HomeValue(1)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(1)
            Case 1
                GlobalVars.HomeValue(2) = Math.Min(Math.Max(sls.Value, frmMain.sld2.Minimum), frmMain.sld2.Maximum)
                frmMain.sld2.Value = GlobalVars.HomeValue(2)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(2)
            Case 2
                GlobalVars.HomeValue(3) = Math.Min(Math.Max(sls.Value, frmMain.sld3.Minimum), frmMain.sld3.Maximum)
                frmMain.sld3.Value = GlobalVars.HomeValue(3)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(3)
            Case 3
                GlobalVars.HomeValue(4) = Math.Min(Math.Max(sls.Value, frmMain.sld4.Minimum), frmMain.sld4.Maximum)
                frmMain.sld4.Value = GlobalVars.HomeValue(4)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(4)
            Case 4
                GlobalVars.HomeValue(5) = Math.Min(Math.Max(sls.Value, frmMain.sld5.Minimum), frmMain.sld5.Maximum)
                frmMain.sld5.Value = GlobalVars.HomeValue(5)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(5)
            Case 5
                GlobalVars.HomeValue(6) = Math.Min(Math.Max(sls.Value, frmMain.sld6.Minimum), frmMain.sld6.Maximum)
                frmMain.sld6.Value = GlobalVars.HomeValue(6)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(6)
            Case 6
                GlobalVars.HomeValue(7) = Math.Min(Math.Max(sls.Value, frmMain.sld7.Minimum), frmMain.sld7.Maximum)
                frmMain.sld7.Value = GlobalVars.HomeValue(7)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(7)
            Case 7
                GlobalVars.HomeValue(8) = Math.Min(Math.Max(sls.Value, frmMain.sld8.Minimum), frmMain.sld8.Maximum)
                frmMain.sld8.Value = GlobalVars.HomeValue(8)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(8)
            Case 8
                GlobalVars.HomeValue(9) = Math.Min(Math.Max(sls.Value, frmMain.sld9.Minimum), frmMain.sld9.Maximum)
                frmMain.sld9.Value = GlobalVars.HomeValue(9)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(9)
            Case 9
                GlobalVars.HomeValue(10) = Math.Min(Math.Max(sls.Value, frmMain.sld10.Minimum), frmMain.sld10.Maximum)
                frmMain.sld10.Value = GlobalVars.HomeValue(10)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(10)
            Case 10
                GlobalVars.HomeValue(11) = Math.Min(Math.Max(sls.Value, frmMain.sld11.Minimum), frmMain.sld11.Maximum)
                frmMain.sld11.Value = GlobalVars.HomeValue(11)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(11)
            Case 11
                GlobalVars.HomeValue(12) = Math.Min(Math.Max(sls.Value, frmMain.sld12.Minimum), frmMain.sld12.Maximum)
                frmMain.sld12.Value = GlobalVars.HomeValue(12)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(12)
            Case 12
                GlobalVars.HomeValue(13) = Math.Min(Math.Max(sls.Value, frmMain.sld13.Minimum), frmMain.sld13.Maximum)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(13)
                frmMain.sld13.Value = GlobalVars.HomeValue(13)
            Case 13
                GlobalVars.HomeValue(14) = Math.Min(Math.Max(sls.Value, frmMain.sld14.Minimum), frmMain.sld14.Maximum)
                frmMain.sld14.Value = GlobalVars.HomeValue(14)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(14)
            Case 14
                GlobalVars.HomeValue(15) = Math.Min(Math.Max(sls.Value, frmMain.sld15.Minimum), frmMain.sld15.Maximum)
                frmMain.sld15.Value = GlobalVars.HomeValue(15)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(15)
            Case 15
                GlobalVars.HomeValue(16) = Math.Min(Math.Max(sls.Value, frmMain.sld16.Minimum), frmMain.sld16.Maximum)
                frmMain.sld16.Value = GlobalVars.HomeValue(16)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(16)
            Case 16
                GlobalVars.HomeValue(17) = Math.Min(Math.Max(sls.Value, frmMain.sld17.Minimum), frmMain.sld17.Maximum)
                frmMain.sld17.Value = GlobalVars.HomeValue(17)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(17)
            Case 17
                GlobalVars.HomeValue(18) = Math.Min(Math.Max(sls.Value, frmMain.sld18.Minimum), frmMain.sld18.Maximum)
                frmMain.sld18.Value = GlobalVars.HomeValue(18)
                lblHome.Text = "Home Position : " & GlobalVars.HomeValue(18)
        End Select
        ' Only FileChanged is set here. This handler writes no SendState code, unlike the limit,
        ' center and direction handlers.
        GlobalVars.FileChanged = True
    End Sub

    ''' <summary>
    ''' After a Yes in the confirmation box, restores every servo's center, home, limits, group and
    ''' direction to the Default constants and leaves SendState at 11. Any other answer changes
    ''' nothing.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        'Reset all settings and clear eeprom
        Dim msgResult As Integer
        msgResult = MsgBox("This will reset all setting and stored setting in EEPROM. Do you wish to Reset all settings?", MsgBoxStyle.YesNo, "Reset Settings?")
        ' MsgBox returns a MsgBoxResult, held here in an Integer and compared with
        ' MsgBoxResult.Yes.
        If msgResult = MsgBoxResult.Yes Then

            'reset all values
            Dim ServoIndex As Integer = 1
            ' The local ServoIndex here counts 1 to 18 and hides the field of the same name, so
            ' the array writes use it directly without + 1. The form's field changes only through
            ' the ComboServo handler that the selection below raises.
            Do While ServoIndex <= 18
                GlobalVars.CenterValue(ServoIndex) = DefaultCenter
                GlobalVars.HomeValue(ServoIndex) = DefaultCenter
                GlobalVars.MinValue(ServoIndex) = DefaultMin
                GlobalVars.MaxValue(ServoIndex) = DefaultMax
                GlobalVars.Group(ServoIndex) = DefaultGroup
                ' HomeValue is reset to DefaultCenter, not to a separate home default, so after a
                ' reset each servo's home equals its center.
                GlobalVars.Direction(ServoIndex) = DefaultDirection
                'cause the event to fire
                ComboServo.SelectedIndex = ServoIndex - 1
                ' The counter advances after the combo selection, so servo n is selected as item n
                ' - 1. When that selection changes the index, the ComboServo handler reloads the
                ' labels and copies the default MaxValue and MinValue onto that servo's main
                ' slider.
                ServoIndex = ServoIndex + 1
            Loop

            ' Assigned after the loop, so 11 is the code left even when handlers run by the combo
            ' selections set another one, such as 34 from chkDir_CheckedChanged. The final
            ' selection of item 0 then shows the first servo's reset values.
            GlobalVars.SendState = 11
            'select the Item Index to 0
            ComboServo.SelectedIndex = 0
            ' FileChanged is set only on the Yes path.
            GlobalVars.FileChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Stores the inverse of the checkbox into Direction for the selected servo: checked stores
    ''' False and unchecked stores True, matching how ComboServo_SelectedIndexChanged displays it.
    ''' This handler also runs when that one sets Checked for a newly selected servo. In that case,
    ''' the value written back equals the stored one, but SendState and FileChanged are still set
    ''' below.
    ''' </summary>
    Private Sub chkDir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDir.CheckedChanged
        Select Case ServoIndex
            Case 0
                If chkDir.Checked Then
                    GlobalVars.Direction(1) = False
                Else
                    GlobalVars.Direction(1) = True
                End If

            Case 1
                If chkDir.Checked Then
                    GlobalVars.Direction(2) = False
                Else
                    GlobalVars.Direction(2) = True
                End If
            Case 2
                If chkDir.Checked Then
                    GlobalVars.Direction(3) = False
                Else
                    GlobalVars.Direction(3) = True
                End If
            Case 3
                If chkDir.Checked Then
                    GlobalVars.Direction(4) = False
                Else
                    GlobalVars.Direction(4) = True
                End If
            Case 4
                If chkDir.Checked Then
                    GlobalVars.Direction(5) = False
                Else
                    GlobalVars.Direction(5) = True
                End If
            Case 5
                If chkDir.Checked Then
                    GlobalVars.Direction(6) = False
                Else
                    GlobalVars.Direction(6) = True
                End If
            Case 6
                If chkDir.Checked Then
                    GlobalVars.Direction(7) = False
                Else
                    GlobalVars.Direction(7) = True
                End If
            Case 7
                If chkDir.Checked Then
                    GlobalVars.Direction(8) = False
                Else
                    GlobalVars.Direction(8) = True
                End If
            Case 8
                If chkDir.Checked Then
                    GlobalVars.Direction(9) = False
                Else
                    GlobalVars.Direction(9) = True
                End If
            Case 9
                If chkDir.Checked Then
                    GlobalVars.Direction(10) = False
                Else
                    GlobalVars.Direction(10) = True
                End If
            Case 10
                If chkDir.Checked Then
                    GlobalVars.Direction(11) = False
                Else
                    GlobalVars.Direction(11) = True
                End If
            Case 11
                If chkDir.Checked Then
                    GlobalVars.Direction(12) = False
                Else
                    GlobalVars.Direction(12) = True
                End If
            Case 12
                If chkDir.Checked Then
                    GlobalVars.Direction(13) = False
                Else
                    GlobalVars.Direction(13) = True
                End If
            Case 13
                If chkDir.Checked Then
                    GlobalVars.Direction(14) = False
                Else
                    GlobalVars.Direction(14) = True
                End If
            Case 14
                If chkDir.Checked Then
                    GlobalVars.Direction(15) = False
                Else
                    GlobalVars.Direction(15) = True
                End If
            Case 15
                If chkDir.Checked Then
                    GlobalVars.Direction(16) = False
                Else
                    GlobalVars.Direction(16) = True
                End If
            Case 16
                If chkDir.Checked Then
                    GlobalVars.Direction(17) = False
                Else
                    GlobalVars.Direction(17) = True
                End If
            Case 17
                If chkDir.Checked Then
                    GlobalVars.Direction(18) = False
                Else
                    GlobalVars.Direction(18) = True
                End If

        End Select
        ' 34 is the code left for a direction change, set for every index including ones outside 0
        ' to 17.
        GlobalVars.SendState = 34
        GlobalVars.FileChanged = True
    End Sub

    ''' <summary>
    ''' Keeps the chosen servo's main slider following sls while the user moves it, and shows the
    ''' raw number in Label1. It writes nothing into GlobalVars, so a position becomes a stored
    ''' setting only through the button handlers.
    ''' </summary>
    Private Sub sls_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sls.ValueChanged
        Label1.Text = CStr(sls.Value)
        Select Case (ServoIndex)
            Case 0
                ' This guard keeps the assignment inside the main slider's range, since
                ' TrackBar.Value throws outside Minimum to Maximum.
                If sls.Value <= frmMain.sld1.Maximum And sls.Value >= frmMain.sld1.Minimum Then
                    frmMain.sld1.Value = sls.Value
                End If
            Case 1
                ' With sld2 limited to 1000 to 2000 and sls at 2100, sld2 keeps its previous
                ' position. Once sls comes back to 2000 or below, sld2 follows it again.
                If sls.Value <= frmMain.sld2.Maximum And sls.Value >= frmMain.sld2.Minimum Then
                    frmMain.sld2.Value = sls.Value
                End If
            Case 2
                If sls.Value <= frmMain.sld3.Maximum And sls.Value >= frmMain.sld3.Minimum Then
                    frmMain.sld3.Value = sls.Value
                End If
            Case 3
                If sls.Value <= frmMain.sld4.Maximum And sls.Value >= frmMain.sld4.Minimum Then
                    frmMain.sld4.Value = sls.Value
                End If
            Case 4
                If sls.Value <= frmMain.sld5.Maximum And sls.Value >= frmMain.sld5.Minimum Then
                    frmMain.sld5.Value = sls.Value
                End If
            Case 5
                If sls.Value <= frmMain.sld6.Maximum And sls.Value >= frmMain.sld6.Minimum Then
                    frmMain.sld6.Value = sls.Value
                End If
            Case 6
                If sls.Value <= frmMain.sld7.Maximum And sls.Value >= frmMain.sld7.Minimum Then
                    frmMain.sld7.Value = sls.Value
                End If
            Case 7
                If sls.Value <= frmMain.sld8.Maximum And sls.Value >= frmMain.sld8.Minimum Then
                    frmMain.sld8.Value = sls.Value
                End If
            Case 8
                If sls.Value <= frmMain.sld9.Maximum And sls.Value >= frmMain.sld9.Minimum Then
                    frmMain.sld9.Value = sls.Value
                End If
            Case 9
                If sls.Value <= frmMain.sld10.Maximum And sls.Value >= frmMain.sld10.Minimum Then
                    frmMain.sld10.Value = sls.Value
                End If
            Case 10
                If sls.Value <= frmMain.sld11.Maximum And sls.Value >= frmMain.sld11.Minimum Then
                    frmMain.sld11.Value = sls.Value
                End If
            Case 11
                If sls.Value <= frmMain.sld12.Maximum And sls.Value >= frmMain.sld12.Minimum Then
                    frmMain.sld12.Value = sls.Value
                End If
            Case 12
                If sls.Value <= frmMain.sld13.Maximum And sls.Value >= frmMain.sld13.Minimum Then
                    frmMain.sld13.Value = sls.Value
                End If

            Case 13
                If sls.Value <= frmMain.sld14.Maximum And sls.Value >= frmMain.sld14.Minimum Then
                    frmMain.sld14.Value = sls.Value
                End If
            Case 14
                If sls.Value <= frmMain.sld15.Maximum And sls.Value >= frmMain.sld15.Minimum Then
                    frmMain.sld15.Value = sls.Value
                End If
            Case 15
                If sls.Value <= frmMain.sld16.Maximum And sls.Value >= frmMain.sld16.Minimum Then
                    frmMain.sld16.Value = sls.Value
                End If
            Case 16
                If sls.Value <= frmMain.sld17.Maximum And sls.Value >= frmMain.sld17.Minimum Then
                    frmMain.sld17.Value = sls.Value
                End If
            Case 17
                If sls.Value <= frmMain.sld18.Maximum And sls.Value >= frmMain.sld18.Minimum Then
                    frmMain.sld18.Value = sls.Value
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Removes a stored center offset for the selected servo. CenterValue returns to DefaultCenter
    ''' and the button pair flips back so that btnCent is usable again. The stored value is written
    ''' before the label is rebuilt, so the label shows the default.
    ''' </summary>
    Private Sub btnRstOffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRstOffset.Click
        'Reset Center value for the selected servo and uppdate to center
        GlobalVars.CenterValue(ServoIndex + 1) = DefaultCenter
        btnRstOffset.Enabled = False
        btnCent.Enabled = True
        lblCent.Text = "Center Position : " & GlobalVars.CenterValue(ServoIndex + 1)

        ' Moving sls raises sls_ValueChanged, which touches only Label1 and the main slider. This
        ' also moves the main slider to DefaultCenter when that value lies in its range.
        sls.Value = DefaultCenter
        GlobalVars.SendState = 33
        GlobalVars.FileChanged = True
    End Sub

    ''' <summary>
    ''' Only moves sls, and through sls_ValueChanged the main slider, to DefaultCenter. Unlike
    ''' btnRstOffset_Click, it stores nothing and leaves SendState and FileChanged untouched.
    ''' </summary>
    Private Sub C1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1.Click
        'center value for processing
        sls.Value = DefaultCenter
    End Sub

    ''' <summary>
    ''' Writes the item index picked in cmbGroup into the selected servo's group slot, so item 0 is
    ''' group 0. It also fires when ComboServo_SelectedIndexChanged or btnClrGroups_Click assign
    ''' SelectedIndex, which is why ServoIndex must already point at the right servo before those
    ''' assignments. No SendState or FileChanged is set here.
    ''' </summary>
    Private Sub cmbGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroup.SelectedIndexChanged
        GlobalVars.Group(ServoIndex + 1) = CByte(cmbGroup.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Delegates to GlobalVars.ShowGroups, and nothing on this form changes.
    ''' </summary>
    Private Sub btnShowGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowGroups.Click
        GlobalVars.ShowGroups()

    End Sub

    ''' <summary>
    ''' After a Yes, sets the group of all 18 servos to 0, then selects item 0 in cmbGroup so the
    ''' display matches. That selection raises cmbGroup_SelectedIndexChanged when the index changes,
    ''' which writes 0 again for the current servo. SendState and FileChanged are left as they were.
    ''' </summary>
    Private Sub btnClrGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClrGroups.Click
        Dim msgResult As Integer
        ' Only the Yes answer clears anything, and any other answer returns with every group kept.
        msgResult = MsgBox("This will reset all current defined Groups. Do you wish to clear all Groups?", MsgBoxStyle.YesNo, "Clear Groups?")
        If msgResult = MsgBoxResult.Yes Then
            ' This local counter hides the ServoIndex field, so the field keeps the selected servo
            ' while all 18 slots are cleared.
            Dim ServoIndex As Integer
            For ServoIndex = 1 To 18
                GlobalVars.Group(ServoIndex) = 0
            Next ServoIndex
            'select the Item Index to 0
            cmbGroup.SelectedIndex = 0
        End If
    End Sub


End Class
