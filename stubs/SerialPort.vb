' Stand-in for System.IO.Ports.SerialPort, compiled only where the build is not on Windows: Mono's
' own class cannot open a pseudo-terminal and never raises DataReceived. It opens PortName as a
' device file; a background thread reads what arrives into a buffer and raises DataReceived from
' that thread, as the framework does, and Close waits for a running handler to return, as the
' framework's does. Only the members that Form1 uses are here.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits Component

        Public Event DataReceived As SerialDataReceivedEventHandler
        Public Property PortName As String
        Public Property BaudRate As Integer
        Public Property Parity As Parity

        ' One stream a direction: Mono's FileStream writes back bytes still in its read buffer.
        Private device As FileStream
        Private incoming As FileStream
        Private ReadOnly received As New Queue(Of Byte)
        Private ReadOnly raising As New Object

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return device IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            device = New FileStream(PortName, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            incoming = New FileStream(PortName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            Dim reader As New Thread(AddressOf ReadLoop)
            reader.IsBackground = True
            reader.Start(incoming)
        End Sub

        Public Sub Close()
            SyncLock raising
                If device IsNot Nothing Then
                    device.Close()
                    incoming.Close()
                End If
                device = Nothing
                incoming = Nothing
            End SyncLock
        End Sub

        Public Sub Write(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer)
            If device Is Nothing Then Throw New InvalidOperationException("The port is closed.")
            device.Write(buffer, offset, count)
            device.Flush()
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                SyncLock received
                    Return received.Count
                End SyncLock
            End Get
        End Property

        Public Function Read(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As Integer
            SyncLock received
                Dim n As Integer = Math.Min(count, received.Count)
                For i As Integer = 0 To n - 1
                    buffer(offset + i) = received.Dequeue()
                Next
                Return n
            End SyncLock
        End Function

        ' Runs until the device is closed or hung up. The framework's SerialDataReceivedEventArgs
        ' has no public constructor, so the event is raised with Nothing for it.
        Private Sub ReadLoop(ByVal opened As Object)
            Dim source As FileStream = opened
            Dim chunk(255) As Byte
            Try
                Do
                    Dim n As Integer = source.Read(chunk, 0, chunk.Length)
                    If n = 0 OrElse source IsNot incoming Then Exit Do
                    SyncLock received
                        For i As Integer = 0 To n - 1
                            received.Enqueue(chunk(i))
                        Next
                    End SyncLock
                    SyncLock raising
                        RaiseEvent DataReceived(Me, Nothing)
                    End SyncLock
                Loop
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            End Try
        End Sub
    End Class
End Namespace
