' Stand-in for System.IO.Ports.SerialPort, with the members that the CT2000 screen calls. Mono's own
' never raises DataReceived, and cannot open a pseudo-terminal, the only kind of port this machine
' offers (the CT2000 stand-in makes one). This one reads the port's device file and raises
' DataReceived, on a thread of its own, when data comes in.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub SerialDataReceivedEventHandler(sender As Object, e As SerialDataReceivedEventArgs)

    Public Class SerialPort
        Inherits Component

        Public Event DataReceived As SerialDataReceivedEventHandler

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property DataBits As Integer = 8
        Public Property Parity As Parity = Parity.None
        Public Property StopBits As StopBits = StopBits.One
        Public Property Handshake As Handshake = Handshake.None
        Public Property Encoding As Encoding = Encoding.ASCII

        Private port As FileStream
        Private ReadOnly received As New StringBuilder
        Private ReadOnly arrived As New AutoResetEvent(False)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The ports that Mono lists: /dev/ttyS*, /dev/ttyUSB* and /dev/ttyACM*.</summary>
        Public Shared Function GetPortNames() As String()
            Return {"ttyS*", "ttyUSB*", "ttyACM*"}.SelectMany(Function(pattern) Directory.GetFiles("/dev", pattern)).ToArray()
        End Function

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return port IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("ポートは既に開いています。")
            Dim opened As New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            port = opened
            received.Clear()
            Dim reader As New Thread(Sub() Receive(opened)) With {.IsBackground = True}
            Dim events As New Thread(Sub() Raise(opened)) With {.IsBackground = True}
            reader.Start()
            events.Start()
        End Sub

        Public Sub Close()
            Dim opened As FileStream = port
            port = Nothing
            If opened IsNot Nothing Then opened.Dispose()
            arrived.Set()
        End Sub

        Private Sub Receive(opened As FileStream)
            Dim decoder As Decoder = Encoding.GetDecoder()
            Dim bytes(255) As Byte
            Dim chars(256) As Char
            Try
                Do While port Is opened
                    Dim count As Integer = opened.Read(bytes, 0, bytes.Length)
                    If count = 0 Then Exit Do
                    SyncLock received
                        received.Append(chars, 0, decoder.GetChars(bytes, 0, count, chars, 0))
                        Monitor.PulseAll(received)
                    End SyncLock
                    arrived.Set()
                Loop
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            End Try
        End Sub

        ''' <summary>One DataReceived at a time, once data has come in: what comes in together raises it once, as on a real port.</summary>
        Private Sub Raise(opened As FileStream)
            Do While port Is opened
                arrived.WaitOne()
                If port Is opened AndAlso BytesToRead > 0 Then RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs)
            Loop
        End Sub

        ''' <summary>The bytes received and not yet read.</summary>
        Public ReadOnly Property BytesToRead As Integer
            Get
                SyncLock received
                    Return Encoding.GetByteCount(received.ToString())
                End SyncLock
            End Get
        End Property

        ''' <summary>The text up to the value, which is read and dropped; waits until the value comes in.</summary>
        Public Function ReadTo(value As String) As String
            SyncLock received
                Do
                    Dim at As Integer = received.ToString().IndexOf(value)
                    If at >= 0 Then
                        Dim text As String = received.ToString(0, at)
                        received.Remove(0, at + value.Length)
                        Return text
                    End If
                    If Not IsOpen Then Throw New InvalidOperationException("ポートが閉じられました。")
                    Monitor.Wait(received, 500)
                Loop
            End SyncLock
        End Function
    End Class
End Namespace
