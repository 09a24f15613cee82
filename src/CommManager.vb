Imports Microsoft.Win32

''' <summary>
''' Finds serial ports by their driver in Windows' serial device map, where each value's name is a
''' device and its data the COM name given to it.
''' </summary>
Public Class CommManager
    Private Const SerialMap As String = "HARDWARE\DEVICEMAP\SERIALCOMM"

    ''' <summary>
    ''' The COM names of the Prolific PL2303 USB cables, joined with ",", or "None".
    ''' </summary>
    Public Function GetPl2303Ports() As String
        Return GetPorts("\Device\ProlificSerial")
    End Function

    ''' <summary>
    ''' The COM names of the Bluetooth serial ports, joined with ",", or "None".
    ''' </summary>
    Public Function GetBluetoothPorts() As String
        Return GetPorts("\Device\BthModem")
    End Function

    Private Function GetPorts(ByVal DevicePrefix As String) As String
        Dim ports As New List(Of String)
        Using map As RegistryKey = Registry.LocalMachine.OpenSubKey(SerialMap)
            If map IsNot Nothing Then
                Dim devices() As String = map.GetValueNames()
                Array.Sort(devices)
                For Each device As String In devices
                    If device.StartsWith(DevicePrefix, StringComparison.OrdinalIgnoreCase) Then
                        ports.Add(CStr(map.GetValue(device)))
                    End If
                Next
            End If
        End Using
        If ports.Count = 0 Then Return "None"
        Return String.Join(",", ports)
    End Function
End Class
