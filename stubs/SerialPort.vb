' Stand-in for System.IO.Ports.SerialPort of System.dll, which on Mono cannot open a pseudo-terminal
' here (ioctl TIOCMGET fails), never raises DataReceived and lists /dev/tty* names. The ports are the
' COMn entries of the working directory (links to pseudo-terminals, e.g. made by socat); the chosen
' one is set raw by stty and opened as a file, and a reader thread raises DataReceived.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
        Public ReadOnly Property EventType As SerialData

        Friend Sub New(ByVal eventType As SerialData)
            Me.EventType = eventType
        End Sub
    End Class

    Public Class SerialPort
        Inherits Component

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property Encoding As Encoding = System.Text.Encoding.ASCII
        Public Event DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)

        Private input, output As FileStream
        Private reader As Thread
        Private ReadOnly received As New List(Of Byte)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Shared Function GetPortNames() As String()
            Return Directory.GetFiles(".", "COM*").Select(Function(f) Path.GetFileName(f)).Where(Function(n) IsNumeric(n.Substring(3))).ToArray()
        End Function

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return input IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If Not File.Exists(PortName) Then Throw New IOException("The port '" & PortName & "' does not exist.")
            ' min 0 time 1: a read returns after 0.1 s without data, so the reader can see Close.
            Process.Start(New ProcessStartInfo("stty", "-F " & PortName & " raw -echo min 0 time 1") With {.UseShellExecute = False}).WaitForExit()
            input = New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            output = New FileStream(PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            ' Bytes that came while the port was closed are not received, as on a serial line.
            Dim buffer(4095) As Byte
            Do While input.Read(buffer, 0, buffer.Length) > 0
            Loop
            received.Clear()
            reader = New Thread(AddressOf Receive) With {.IsBackground = True}
            reader.Start(input)
        End Sub

        Private Sub Receive(ByVal stream As Object)
            Dim buffer(4095) As Byte
            Dim n As Integer
            Do While stream Is input
                n = CType(stream, FileStream).Read(buffer, 0, buffer.Length)
                If n > 0 Then
                    SyncLock received
                        received.AddRange(buffer.Take(n))
                    End SyncLock
                    RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs(SerialData.Chars))
                End If
            Loop
        End Sub

        Public Sub Close()
            If input Is Nothing Then Exit Sub
            Dim stream As FileStream = input
            input = Nothing
            reader.Join()
            stream.Dispose()
            output.Dispose()
        End Sub

        Public Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
            If input Is Nothing Then Throw New InvalidOperationException("The port is closed.")
            output.Write(buffer, offset, count)
            output.Flush()
        End Sub

        Public Function ReadExisting() As String
            SyncLock received
                ReadExisting = Encoding.GetString(received.ToArray())
                received.Clear()
            End SyncLock
        End Function
    End Class

End Namespace
