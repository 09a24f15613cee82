' Stand-in for the 18-servo controller board, a device that cannot be had here. It speaks the
' board's serial protocol on its standard input and output, which board.sh joins to a
' pseudo-terminal, announces its port in Windows' serial device map while it runs, and writes a
' line to standard error for each frame it handles.
' Arguments: PORT usb|bluetooth [18 stored offsets]
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading
Imports Microsoft.Win32

Module Board
    Private Const SerialMap As String = "HARDWARE\DEVICEMAP\SERIALCOMM"
    Private ReadOnly Incoming As New BlockingCollection(Of Integer)
    Private ReadOnly Positions(17), Minimums(17), Maximums(17), Offsets(17), Directions(17) As Integer
    Private Speed As Integer
    Private Output As Stream

    Function Main(ByVal args() As String) As Integer
        Dim device As String = If(args(1) = "bluetooth", "\Device\BthModem", "\Device\ProlificSerial") & args(0)
        For i As Integer = 0 To 17
            Offsets(i) = If(args.Length > i + 2, CInt(args(i + 2)), 1500)
        Next
        Output = Console.OpenStandardOutput()
        Dim reader As New Thread(AddressOf ReadInput) With {.IsBackground = True}
        reader.Start()
        Using map As RegistryKey = Registry.LocalMachine.CreateSubKey(SerialMap)
            map.SetValue(device, "COM" & args(0))
            map.Flush()
        End Using
        Log("ready as COM" & args(0) & " (" & device & "), offsets " & Join(Offsets))
        Try
            ' Each cycle says it is ready, then handles the frame that comes, or says so again
            ' after a second of silence.
            Do
                Send("r")
                Dim first As Integer = Take(1000)
                If first = 170 Then Handle(Take(1000))
            Loop
        Catch ex As IOException
            ' The input closed, or the output with it.
            Log("port closed")
        Finally
            Using map As RegistryKey = Registry.LocalMachine.CreateSubKey(SerialMap)
                map.DeleteValue(device, False)
                map.Flush()
            End Using
        End Try
        Return 0
    End Function

    Private Sub Handle(ByVal command As Integer)
        Select Case command
            Case 10
                ReadPairs(Positions)
                Log("positions " & Join(Positions))
                Send("X")
            Case 8
                Speed = Take(1000)
                Log("speed " & Speed)
                Send("s")
            Case 11
                ReadPairs(Minimums)
                Log("minimums " & Join(Minimums))
                Send("n")
            Case 12
                ReadPairs(Maximums)
                Log("maximums " & Join(Maximums))
                Send("x")
            Case 13
                ReadPairs(Offsets)
                Log("offsets " & Join(Offsets))
                Send("o")
            Case 14
                For i As Integer = 0 To 17
                    Directions(i) = Take(1000)
                Next
                Log("directions " & Join(Directions))
                Send("v")
            Case 21
                Log("offsets requested, sending " & Join(Offsets))
                Send("O" & String.Join("", Array.ConvertAll(Offsets, Function(o) o & ",")))
                Send("F")
            Case Else
                Log("unknown command " & command)
        End Select
    End Sub

    ' Values go as LSB then MSB, 7 bits each.
    Private Sub ReadPairs(ByVal values() As Integer)
        For i As Integer = 0 To 17
            Dim lsb As Integer = Take(1000)
            values(i) = Take(1000) * 128 + lsb
        Next
    End Sub

    ' The next byte, or -1 after the timeout; EndOfStreamException once the input has closed.
    Private Function Take(ByVal timeout As Integer) As Integer
        Dim value As Integer
        If Not Incoming.TryTake(value, timeout) Then Return -1
        If value < 0 Then Throw New EndOfStreamException()
        Return value
    End Function

    Private Sub ReadInput()
        Dim input As Stream = Console.OpenStandardInput()
        Dim value As Integer
        Do
            value = input.ReadByte()
            Incoming.Add(value)
        Loop While value >= 0
    End Sub

    ' Each answer goes out alone, with a pause after it, as the program reads whole chunks.
    Private Sub Send(ByVal text As String)
        Dim bytes() As Byte = System.Text.Encoding.ASCII.GetBytes(text)
        Output.Write(bytes, 0, bytes.Length)
        Output.Flush()
        Thread.Sleep(100)
    End Sub

    Private Function Join(ByVal values() As Integer) As String
        Return String.Join(" ", values)
    End Function

    Private Sub Log(ByVal text As String)
        Console.Error.WriteLine(text)
        Console.Error.Flush()
    End Sub
End Module
