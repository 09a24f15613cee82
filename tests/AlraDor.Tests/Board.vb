Imports System.Text
Imports Microsoft.Win32

''' <summary>
''' The board stand-in, started by stubs/board.sh on COM(port) and stopped on Dispose; Log holds
''' what it wrote to standard error.
''' </summary>
Friend Class Board
    Implements IDisposable

    ''' <summary>
    ''' Holds the bash process that runs board.sh; Dispose signals it by its Id.
    ''' </summary>
    Private ReadOnly process As Process
    ''' <summary>
    ''' Gathers the board's standard-error lines; it is locked because ErrorDataReceived runs off
    ''' the test thread while Log reads it.
    ''' </summary>
    Private ReadOnly text As New StringBuilder

    Public Sub New(ByVal port As Integer, ByVal kind As String, ParamArray offsets() As Integer)
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs one folder at a time from the output folder until stubs/board.sh exists; trimming
        ' the trailing slash first makes GetDirectoryName drop a whole level, so "/x/bin/Debug/"
        ' becomes "/x/bin".
        Do Until File.Exists(Path.Combine(root, "stubs", "board.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        ' Arguments go as port, kind, then any offsets, the order Board.Main reads them, and are
        ' joined by spaces; with no offsets the board stores 1500 for every servo.
        Dim start As New ProcessStartInfo("bash", String.Join(" ", {Path.Combine(root, "stubs", "board.sh"), CStr(port), kind}.Concat(offsets.Select(Function(o) CStr(o))))) With {
            .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardInput = True}
        process = Process.Start(start)
        AddHandler process.ErrorDataReceived, Sub(s, e)
                                                  SyncLock text
                                                      text.AppendLine(e.Data)
                                                  End SyncLock
                                              End Sub
        ' Reading starts only after the handler is attached, so no early line is lost.
        process.BeginErrorReadLine()
        ' "ready" is logged by the board only after it has written its port into the serial device
        ' map.
        Ui.Wait(Function() Log.Contains("ready"))
    End Sub

    Public ReadOnly Property Log As String
        Get
            SyncLock text
                Return text.ToString()
            End SyncLock
        End Get
    End Property

    ''' <summary>Announces a port in the serial device map that nothing answers on.</summary>
    Public Shared Sub Announce(ByVal device As String, ByVal port As String)
        ' The same key the board writes, so a test can list a port with no board behind it;
        ' Nothing removes the entry, and DeleteValue with False ignores one that is absent.
        Using map As RegistryKey = Registry.LocalMachine.CreateSubKey("HARDWARE\DEVICEMAP\SERIALCOMM")
            If port Is Nothing Then map.DeleteValue(device, False) Else map.SetValue(device, port)
            map.Flush()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-TERM " & process.Id).WaitForExit()
        process.WaitForExit()
        ' The board logs "port closed" when its input ends, just before it removes its device map
        ' entry.
        Ui.Wait(Function() Log.Contains("port closed"))
    End Sub
End Class
