' Stand-in for System.IO.Ports.SerialPort, whose Mono build throws when DiscardNull or
' ReceivedBytesThreshold is set and can't open a pseudo-terminal. Only the members ArwApp uses.
' COM ports are the links /dev/COM1, /dev/COM2 ...; Open sets the line with stty and reads it on a
' background thread.
Namespace Global.System.IO.Ports
    Public Class SerialPort
        Inherits ComponentModel.Component

        Private _portName As String = "COM1"
        Private input As FileStream
        Private reader As Threading.Thread
        Private ReadOnly received As New Text.StringBuilder()

        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property DataBits As Integer = 8
        Public Property StopBits As StopBits = StopBits.One
        Public Property Handshake As Handshake = Handshake.None
        Public Property DtrEnable As Boolean
        Public Property RtsEnable As Boolean
        Public Property DiscardNull As Boolean
        Public Property ReceivedBytesThreshold As Integer = 1

        Public Event DataReceived As SerialDataReceivedEventHandler

        Public Sub New(container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property PortName As String
            Get
                Return _portName
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then Throw New ArgumentException("The port name can't be empty.", "PortName")
                _portName = value
            End Set
        End Property

        Public Shared Function GetPortNames() As String()
            Return Array.ConvertAll(Directory.GetFiles("/dev", "COM*"), Function(link) Path.GetFileName(link))
        End Function

        Public Sub Open()
            Dim device As String = "/dev/" & PortName
            If Not File.Exists(device) Then Throw New IOException("The port '" & PortName & "' does not exist.")
            ' raw, no echo; "min 0 time 1" lets each read return after a tenth of a second, so Close is seen
            Shell("stty -F " & device & " " & BaudRate & " raw -echo min 0 time 1", AppWinStyle.Hide, True)
            Dim stream As New FileStream(device, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            input = stream
            reader = New Threading.Thread(Sub() ReadLoop(stream))
            reader.IsBackground = True
            reader.Start()
        End Sub

        Private Sub ReadLoop(stream As FileStream)
            Dim buffer(255) As Byte
            Try
                While input Is stream
                    Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                    If count = 0 Then Continue While
                    Dim waiting As Integer
                    SyncLock received
                        received.Append(Text.Encoding.ASCII.GetString(buffer, 0, count))
                        waiting = received.Length
                    End SyncLock
                    ' SerialDataReceivedEventArgs can't be made outside System.dll; ArwApp doesn't read it.
                    If waiting >= ReceivedBytesThreshold AndAlso input Is stream Then RaiseEvent DataReceived(Me, Nothing)
                End While
            Catch ex As IOException
                ' The device went away; the port reads nothing more.
            Finally
                stream.Dispose()
            End Try
        End Sub

        Public Sub Close()
            input = Nothing
            ' Like the real port, Close returns once the thread that raises DataReceived has ended.
            If reader IsNot Nothing Then reader.Join()
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return input IsNot Nothing
            End Get
        End Property

        Public Sub DiscardInBuffer()
            SyncLock received
                received.Clear()
            End SyncLock
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                SyncLock received
                    Return received.Length
                End SyncLock
            End Get
        End Property

        Public Function ReadExisting() As String
            SyncLock received
                ReadExisting = received.ToString()
                received.Clear()
            End SyncLock
        End Function
    End Class
End Namespace
