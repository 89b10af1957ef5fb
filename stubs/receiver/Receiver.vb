' Receiver stand-in: plays the radio (CI-V address 7E) on the far end of the virtual cable. It keeps
' its own frequency, mode, AF level and squelch settings, answers each read from them, applies each
' set and acknowledges it with FB, and prints every frame it takes. Argument: the device to open
' (default /tmp/ttyRADIO).
Imports System.IO

Module Receiver
    Dim frequency As Long = 145500000                      ' Hz
    Dim mode As Byte = &H5                                 ' 02 AM, 05 FM, 06 WFM
    Dim level As Integer = 128                             ' AF level 0..255
    ReadOnly squelch As New Dictionary(Of Byte, Byte)      ' 16 xx yy: function xx set to yy

    Sub Main(ByVal args As String())
        Dim path As String = If(args.Length > 0, args(0), "/tmp/ttyRADIO")
        ' One stream a direction: Mono's FileStream writes back bytes still in its read buffer.
        Using port As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1),
              outgoing As New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Dim frame As New List(Of Byte)
            Do
                Dim b As Integer = port.ReadByte()
                If b = -1 Then Exit Do
                frame.Add(CByte(b))
                If b = &HFD Then
                    ' FE FE <to> <from> <command> [data] FD
                    If frame.Count >= 6 AndAlso frame(0) = &HFE AndAlso frame(1) = &HFE AndAlso frame(2) = &H7E Then
                        Dim reply As Byte() = Answer(frame(4), frame.GetRange(5, frame.Count - 6))
                        Dim framed As New List(Of Byte)({&HFE, &HFE, frame(3), &H7E})
                        framed.AddRange(reply)
                        framed.Add(&HFD)
                        outgoing.Write(framed.ToArray(), 0, framed.Count)
                        outgoing.Flush()
                    End If
                    frame.Clear()
                End If
            Loop
        End Using
    End Sub

    Function Answer(ByVal command As Byte, ByVal data As List(Of Byte)) As Byte()
        Const Ack As Byte = &HFB
        Select Case command
            Case &H3
                Console.WriteLine("read frequency: {0} Hz", frequency)
                Dim bcd As List(Of Byte) = ToBcd(frequency, 5)
                bcd.Reverse()                               ' least significant byte first
                bcd.Insert(0, &H3)
                Return bcd.ToArray()
            Case &H4
                Console.WriteLine("read mode: {0:X2}", mode)
                Return New Byte() {&H4, mode, &H1}
            Case &H5
                data.Reverse()
                frequency = FromBcd(data)
                Console.WriteLine("set frequency: {0} Hz", frequency)
            Case &H6
                mode = data(0)
                Console.WriteLine("set mode: {0:X2}", mode)
            Case &H14
                If data.Count = 1 Then
                    Console.WriteLine("read AF level: {0}", level)
                    Dim bcd As List(Of Byte) = ToBcd(level, 2)
                    bcd.InsertRange(0, {&H14, data(0)})
                    Return bcd.ToArray()
                End If
                level = CInt(FromBcd(data.GetRange(1, 2)))
                Console.WriteLine("set AF level: {0}", level)
            Case &H16
                squelch(data(0)) = data(1)
                Console.WriteLine("set squelch function {0:X2}: {1:X2}", data(0), data(1))
        End Select
        Return New Byte() {Ack}
    End Function

    ' Most significant byte first, two decimal digits a byte.
    Function ToBcd(ByVal value As Long, ByVal bytes As Integer) As List(Of Byte)
        Dim result As New List(Of Byte)
        For i As Integer = 1 To bytes
            result.Insert(0, CByte((value Mod 10) + ((value \ 10) Mod 10) * 16))
            value \= 100
        Next
        Return result
    End Function

    Function FromBcd(ByVal bcd As List(Of Byte)) As Long
        Dim value As Long = 0
        For Each b As Byte In bcd
            value = value * 100 + (b \ 16) * 10 + (b Mod 16)
        Next
        Return value
    End Function
End Module
