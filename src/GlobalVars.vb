''' <summary>
''' Shared state for an 18-servo controller and the routines that turn it into serial frames, all
''' written through frmMain.CM1 and sent only while that port is open. Each frame starts with byte
''' 170, then a command byte, then a payload. SendValues reads the sliders and uses SendState to
''' choose one frame per call, so repeated calls step through a multi-frame sequence. SendConfig
''' pushes the min, max, centre and direction tables at once. Two helpers convert between binary
''' digit strings and numbers, and ShowGroups reports the servo grouping in a message box.
''' </summary>
Module GlobalVars
    ''' <summary>
    ''' Each array is declared with upper bound 18, giving indices 0 to 18; the code here only uses
    ''' 1 to 18, one slot per servo.
    ''' </summary>
    Public CenterValue(18), MinValue(18), MaxValue(18), HomeValue(18) As Integer
    Public Direction(18) As Boolean
    Public comm As New CommManager
    Public ConStat As Boolean
    Public X, Y, fnum, Z, a As Long
    Public Group(18) As Byte
    Public Bytes() As Byte
    Public SuperString, ConvertedString, Str As String
    Public CommPort As String
    Public Address, Pages As Integer
    Public tempstring As String
    Public Got, ComIn, StrIn, StrFinal As String
    Public CommPortsList() As String
    Public TryComPort As String
    Public ErrorCon As Boolean
    Public PageSize As Integer
    Public ProgramFurthur As Boolean
    Public SerialPortsAvailable As String
    Public DelayOver As Boolean
    Public GetOffsetsFlag As Boolean
    Public tm1Flag As Boolean
    Public ResetFlag As Boolean
    Public EraseFlag As Boolean
    Public Initialized As Boolean
    Public RichChar As Double
    Public RichLine As Double
    Public RichColumn As Double
    Public NewAdd As String
    Public mainOffcetErrorLine As Integer
    Public ErrorOrSuccess As Boolean
    Public EventMsg As String
    ''' <summary>
    ''' Scans the string from its last character to its first, adding 2^(EachBit-1) for every
    ''' character whose Val is not zero. For example, "101" gives 1 + 0 + 4 = 5. An empty string
    ''' returns 0.
    ''' </summary>
    Public Function GetBinDecNum(ByVal Bin As String)
        Dim dec As Long, EachBit As Integer, BinLength As Integer, GValue As Integer
        dec = 0
        BinLength = Len(Bin)
        GValue = 0
        For EachBit = 1 To BinLength
            GValue = Val(Mid$(Bin, BinLength, 1))
            BinLength = BinLength - 1
            ' Val returns 0 for a non-digit character, so such characters are skipped like '0'.
            ' Any other non-zero digit counts as a set bit.
            If GValue = "0" Then GoTo NextVal
            dec = dec + 2 ^ (EachBit - 1)
NextVal:
        Next EachBit
        GetBinDecNum = dec
    End Function
    ''' <summary>
    ''' Collects remainders of repeated division by two, least significant bit first, then reverses
    ''' them. For example, 6 gives "0", then "01", then a final remainder of 1 makes "011", which
    ''' reverses to "110".
    ''' </summary>
    Public Function GetDecBinStr(ByVal xDecimal As Double) As String
        Dim sTemp As String
        ' Get remainder after dividing by two
        Dim Remainder As Integer = xDecimal Mod 2
        ' Get quotient after dividing by two
        Dim Quotient As Long = xDecimal \ 2
        sTemp = ""
        Do While Quotient > 0
            sTemp = sTemp & Remainder
            xDecimal = Quotient
            Remainder = xDecimal Mod 2
            Quotient = xDecimal \ 2
        Loop
        ' The loop stops before appending the last remainder, which is the top bit, so it is added
        ' here.
        If Remainder > 0 Then sTemp = sTemp & Remainder
        ' Input 0 leaves sTemp empty, so the result is forced to "0".
        If sTemp = "" Then
            sTemp = "0"
        End If
        GetDecBinStr = StrReverse(sTemp)
    End Function
    Public SendFlag As Boolean
    Public SendString As String
    Public SendString1 As String
    Public PrevSendString As String
    Public ServoLSB(18), ServoMSB(18) As Integer
    Public SliderValue(18) As Integer, SendState As Byte
    Public ReqVal(18) As Integer
    Dim I As Long
    Public ServoMovementEndFlag As Boolean
    Public SerialConnectionAliveFlag As Boolean
    Public CurrentValue As Integer
    Public ReceivedOffsetString As String
    ''' <summary>
    ''' One call sends at most one frame of most kinds. States 11 to 14 advance one step per call,
    ''' so four calls send min, max, offset and reverse in that order. State 20 sends command 21 and
    ''' sets GetOffsetsFlag. States 31 to 34 send a single table. Any other state sends positions or
    ''' a speed frame. State still advances when the port is closed, even though nothing is written.
    ''' </summary>
    Sub SendValues()
        SliderValue(1) = frmMain.sld1.Value
        SliderValue(2) = frmMain.sld2.Value
        SliderValue(3) = frmMain.sld3.Value
        SliderValue(4) = frmMain.sld4.Value
        SliderValue(5) = frmMain.sld5.Value
        SliderValue(6) = frmMain.sld6.Value
        SliderValue(7) = frmMain.sld7.Value
        SliderValue(8) = frmMain.sld8.Value
        SliderValue(9) = frmMain.sld9.Value
        SliderValue(10) = frmMain.sld10.Value
        SliderValue(11) = frmMain.sld11.Value
        SliderValue(12) = frmMain.sld12.Value
        SliderValue(13) = frmMain.sld13.Value
        SliderValue(14) = frmMain.sld14.Value
        SliderValue(15) = frmMain.sld15.Value
        SliderValue(16) = frmMain.sld16.Value
        SliderValue(17) = frmMain.sld17.Value
        SliderValue(18) = frmMain.sld18.Value
        ' Splits each value into two 7-bit bytes so no payload byte reaches 128 or more. For
        ' example, 1000 gives MSB Int(1000/128) = 7 and LSB 1000 Mod 128 = 104, since 7*128 + 104
        ' = 1000.
        For J As Integer = 1 To 18
            ServoMSB(J) = Int(SliderValue(J) / 128)
            ServoLSB(J) = SliderValue(J) Mod 128
        Next
        If SendState = 11 Then
            SendMin()
            SendState = 12
        ElseIf SendState = 12 Then
            SendMax()
            SendState = 13
        ElseIf SendState = 13 Then
            SendOffset()
            SendState = 14
        ElseIf SendState = 14 Then
            SendReverse()
            SendState = GetEnded
        ElseIf SendState = 20 Then
            If frmMain.CM1.PortOpen Then
                frmMain.CM1.Output = Chr(170) & Chr(21)
                GetOffsetsFlag = True
            End If
            SendState = GetEnded
        ElseIf SendState = 31 Then
            SendMin()
            SendState = GetEnded
        ElseIf SendState = 32 Then
            SendMax()
            SendState = GetEnded
        ElseIf SendState = 33 Then
            SendOffset()
            SendState = GetEnded
        ElseIf SendState = 34 Then
            SendReverse()
            SendState = GetEnded
        Else
            ' A pending speed change takes priority over positions for one call. The flag is
            ' cleared, so the next call sends positions again.
            If SlowSpeedOutputEnable = False Then
                ' Command 10 frame: header and command, then 36 bytes as LSB, MSB pairs for servos
                ' 1 to 18.
                SendString = Chr(170) & Chr(10) & Chr(ServoLSB(1)) & Chr(ServoMSB(1)) & Chr(ServoLSB(2)) & Chr(ServoMSB(2)) & Chr(ServoLSB(3)) & Chr(ServoMSB(3)) & Chr(ServoLSB(4)) & Chr(ServoMSB(4)) & Chr(ServoLSB(5)) & Chr(ServoMSB(5)) & Chr(ServoLSB(6)) & Chr(ServoMSB(6)) & Chr(ServoLSB(7)) & Chr(ServoMSB(7)) & Chr(ServoLSB(8)) & Chr(ServoMSB(8)) & Chr(ServoLSB(9)) & Chr(ServoMSB(9)) & Chr(ServoLSB(10)) & Chr(ServoMSB(10)) & Chr(ServoLSB(11)) & Chr(ServoMSB(11)) & Chr(ServoLSB(12)) & Chr(ServoMSB(12)) & Chr(ServoLSB(13)) & Chr(ServoMSB(13)) & Chr(ServoLSB(14)) & Chr(ServoMSB(14)) & Chr(ServoLSB(15)) & Chr(ServoMSB(15)) & Chr(ServoLSB(16)) & Chr(ServoMSB(16)) & Chr(ServoLSB(17)) & Chr(ServoMSB(17)) & Chr(ServoLSB(18)) & Chr(ServoMSB(18))
                SendState = 0
            Else
                SlowSpeedOutputEnable = False
                SendString = Chr(170) & Chr(8) & Chr(Runspeed)
                SendState = 1
            End If
            If frmMain.CM1.PortOpen Then
                frmMain.CM1.Output = SendString
            End If
            ' Stores the last position or speed frame built, whether or not the port was open.
            PrevSendString = SendString
        End If
    End Sub
    ''' <summary>
    ''' Sends the same four frames as SendMin, SendMax, SendOffset and SendReverse, in that order,
    ''' within one call.
    ''' </summary>
    Sub SendConfig()
        SendString = Chr(170) & Chr(11)
        For J = 1 To 18
            ' Same 7-bit split as in SendValues, LSB first, then MSB.
            SendString = SendString & Chr(MinValue(J) Mod 128)
            SendString = SendString & Chr(Int(MinValue(J) / 128))
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
        SendString = Chr(170) & Chr(12)
        For J = 1 To 18
            SendString = SendString & Chr(MaxValue(J) Mod 128)
            SendString = SendString & Chr(Int(MaxValue(J) / 128))
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
        SendString = Chr(170) & Chr(13)
        For J = 1 To 18
            SendString = SendString & Chr(CenterValue(J) Mod 128)
            SendString = SendString & Chr(Int(CenterValue(J) / 128))
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
        SendString = Chr(170) & Chr(14)
        For J = 1 To 18
            ' Payload byte is 0 for True and 1 for False, one byte per servo.
            If Direction(J) Then
                SendString = SendString & Chr(0)
            Else
                SendString = SendString & Chr(1)
            End If
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
    End Sub
    Sub SendMin()
        SendString = Chr(170) & Chr(11)
        For J = 1 To 18
            SendString = SendString & Chr(MinValue(J) Mod 128)
            SendString = SendString & Chr(Int(MinValue(J) / 128))
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
    End Sub
    Sub SendMax()
        SendString = Chr(170) & Chr(12)
        For J = 1 To 18
            SendString = SendString & Chr(MaxValue(J) Mod 128)
            SendString = SendString & Chr(Int(MaxValue(J) / 128))
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
    End Sub
    ''' <summary>
    ''' Command 13 carries CenterValue, not HomeValue.
    ''' </summary>
    Sub SendOffset()
        SendString = Chr(170) & Chr(13)
        For J = 1 To 18
            SendString = SendString & Chr(CenterValue(J) Mod 128)
            SendString = SendString & Chr(Int(CenterValue(J) / 128))
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
    End Sub
    ''' <summary>
    ''' One byte per servo, 18 bytes after the header: 0 when Direction is True, 1 when it is False.
    ''' </summary>
    Sub SendReverse()
        SendString = Chr(170) & Chr(14)
        For J = 1 To 18
            If Direction(J) Then
                SendString = SendString & Chr(0)
            Else
                SendString = SendString & Chr(1)
            End If
        Next
        If frmMain.CM1.PortOpen Then
            frmMain.CM1.Output = SendString
        End If
    End Sub
    ''' <summary>
    ''' Builds a comma-separated servo list for each group number by scanning Group. For example,
    ''' Group(3) = 2 and Group(7) = 2 produce "Group 2 - 3,7". Lists are collected for numbers 1 to
    ''' 11, but only groups 1 to 9 are printed. Servos whose group is 0 are listed as ungrouped.
    ''' </summary>
    Sub ShowGroups()
        Dim GroupsArr(11) As String
        Dim GroupsList As String = ""
        For J = 1 To 11
            For I As Integer = 1 To 18
                If Group(I) = J Then
                    GroupsArr(J) = GroupsArr(J) & I & ","
                End If
            Next
        Next
        For J = 1 To 9
            ' A list such as "5," has length 2 and loses its trailing comma. An empty group stays
            ' empty.
            If Len(GroupsArr(J)) > 1 Then GroupsArr(J) = Mid(GroupsArr(J), 1, Len(GroupsArr(J)) - 1)
            GroupsList = GroupsList & "Group " & J & " - " & GroupsArr(J) & vbCrLf
        Next
        GroupsList = GroupsList & "Ungrouped - "
        For J = 1 To 18
            If Group(J) = 0 Then GroupsList = GroupsList & J & ","
        Next
        ' Drops the last character of the whole text. With ungrouped servos this is the trailing
        ' comma; with none it is the space after "Ungrouped -".
        GroupsList = Mid(GroupsList, 1, Len(GroupsList) - 1)
        MsgBox(GroupsList & vbCrLf & vbCrLf & "Servo Groups can be defined from Settings.", MsgBoxStyle.OkOnly, "Servo Groups")

    End Sub
    Public MaxChange As Integer
    Public MaxChangingSLD As Integer
    Public SetRegComFlag As Boolean
    Public NextValue(18) As Integer
    Public ValueIncr(18) As Integer
    Public CurrentVal(18) As Integer
    Public Running As Boolean
    Public DelayRunning As Boolean
    Public CurrentOpenedorSavedFile As String
    Public FileChanged As Boolean
    Public Runspeed As Integer
    Public RunCount As Integer
    Public FileToOpenOnStart As String
    Public Acount As Long
    Public Content As String
    Public SlowSpeedSend As Byte
    Public SlowSpeedOutputEnable As Boolean = False
    Public StartTime As DateTime
    Public FinalSpan As TimeSpan
    Public ConTypeFileName As String
    Public TheRhinoCode As String
    ''' <summary>
    ''' Evaluated once when the module is first initialised: the main form's caption followed by "
    ''' V" and the application version.
    ''' </summary>
    Public FormTitle As String = frmMain.Text & " V" & My.Application.Info.Version.ToString
End Module
