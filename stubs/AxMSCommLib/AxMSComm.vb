' Stand-in for Microsoft's MSComm ActiveX control (AxMSCommLib.AxMSComm), which needs COM and
' cannot be had here. It keeps only the members the program uses. Port n is the device file COMn
' in the folder named by the SERVO_PORT_DIR environment variable (/tmp/servo-ports when unset),
' read and written as a plain stream, one byte per character.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace AxMSCommLib

    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly received As New StringBuilder()
        Private writer As FileStream
        Private reader As FileStream
        Private owner As Control

        Public Event OnComm As EventHandler

        Public Sub New()
            ' Like the real control, it shows nothing at run time.
            Visible = False
        End Sub

        Public Property CommPort As Short

        Public Property InBufferSize As Short

        Public Property OcxState As AxHost.State

        Private Shared ReadOnly Property PortFolder As String
            Get
                Dim folder As String = Environment.GetEnvironmentVariable("SERVO_PORT_DIR")
                If String.IsNullOrEmpty(folder) Then folder = "/tmp/servo-ports"
                Return folder
            End Get
        End Property

        Public Property PortOpen As Boolean
            Get
                Return writer IsNot Nothing
            End Get
            Set(value As Boolean)
                If value = PortOpen Then Return
                If value Then
                    Dim device As String = Path.Combine(PortFolder, "COM" & CommPort)
                    reader = New FileStream(device, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
                    writer = New FileStream(device, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                    owner = FindForm()
                    SyncLock received
                        received.Clear()
                    End SyncLock
                    Dim thread As New Thread(AddressOf ReadLoop) With {.IsBackground = True}
                    thread.Start(reader)
                Else
                    Dim closing As FileStream = writer
                    writer = Nothing
                    reader = Nothing
                    closing.Dispose()
                End If
            End Set
        End Property

        Public WriteOnly Property Output As Object
            Set(value As Object)
                If writer Is Nothing Then Throw New InvalidOperationException("Port is closed")
                Dim text As String = CStr(value)
                Dim bytes(text.Length - 1) As Byte
                For i As Integer = 0 To text.Length - 1
                    bytes(i) = CByte(Asc(text(i)) And 255)
                Next
                writer.Write(bytes, 0, bytes.Length)
                writer.Flush()
            End Set
        End Property

        Public ReadOnly Property Input As Object
            Get
                SyncLock received
                    Dim text As String = received.ToString()
                    received.Clear()
                    Return text
                End SyncLock
            End Get
        End Property

        Private Sub ReadLoop(state As Object)
            Dim stream As FileStream = CType(state, FileStream)
            Dim buffer(255) As Byte
            Try
                Do
                    Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                    ' A closed port, or one opened again, leaves this reader behind.
                    If count <= 0 OrElse stream IsNot reader Then Exit Do
                    SyncLock received
                        For i As Integer = 0 To count - 1
                            received.Append(Chr(buffer(i)))
                        Next
                    End SyncLock
                    owner.BeginInvoke(New Action(Sub() RaiseEvent OnComm(Me, EventArgs.Empty)))
                Loop
            Catch ex As IOException
                ' The device went away: nothing more arrives.
            Catch ex As ObjectDisposedException
            End Try
            stream.Dispose()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
