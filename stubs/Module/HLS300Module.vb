' Stand-in for the HLS300 module, a device that cannot be had here. It holds 65,536 holding
' registers, all 0 but the model number (register 65) and the software version (66), and answers
' Modbus RTU function 3 (read holding registers) and 6 (write single register) on one end of a
' socat pseudo-terminal pair and, for the USB link, on a TCP port on 127.0.0.1. Each write is
' printed as "write <register> <value>".
' Usage: mono HLS300Module.exe <serial device> <model> <version> [slave address, 1] [TCP port]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module HLS300Module
    Private ReadOnly Registers(65535) As UShort
    Private Address As Byte = 1

    Sub Main(ByVal Args() As String)
        Registers(65) = CUShort(Args(1))
        Registers(66) = CUShort(Args(2))
        If Args.Length > 3 Then Address = CByte(Args(3))
        If Args.Length > 4 Then
            Dim Listener As New TcpListener(IPAddress.Loopback, CInt(Args(4)))
            Listener.Start()
            Dim Accept As New Thread(Sub()
                                         Do
                                             Dim Client As TcpClient = Listener.AcceptTcpClient()
                                             Dim Link As New Thread(Sub() Serve(Client.GetStream(), False))
                                             Link.IsBackground = True
                                             Link.Start()
                                         Loop
                                     End Sub)
            Accept.IsBackground = True
            Accept.Start()
        End If
        Using Line As New FileStream(Args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Serve(Line, True)
        End Using
    End Sub

    ''' <summary>
    ''' Answers the 8-byte request frames that come in on Link. On the serial line a frame is for
    ''' this module when its first byte is the slave address or 0; over USB that byte is a sequence
    ''' code, and any is answered. A frame whose CRC is wrong gets no answer.
    ''' </summary>
    Private Sub Serve(ByVal Link As Stream, ByVal Serial As Boolean)
        Dim Frame As New List(Of Byte)
        Dim B As Integer = Link.ReadByte()
        Do While B >= 0
            Frame.Add(CByte(B))
            If Frame.Count = 8 Then
                If Crc(Frame.ToArray(), 6) = Frame(6) + Frame(7) * 256 Then
                    If Not Serial OrElse Frame(0) = Address OrElse Frame(0) = 0 Then
                        Dim Reply() As Byte = Answer(Frame.ToArray())
                        If Reply IsNot Nothing Then
                            Link.Write(Reply, 0, Reply.Length)
                            Link.Flush()
                        End If
                    End If
                    Frame.Clear()
                Else
                    Frame.RemoveAt(0)
                End If
            End If
            B = Link.ReadByte()
        Loop
    End Sub

    Private Function Answer(ByVal Frame() As Byte) As Byte()
        Dim Register As Integer = Frame(2) * 256 + Frame(3)
        Dim Word As Integer = Frame(4) * 256 + Frame(5)
        SyncLock Registers
            Select Case Frame(1)
                Case 3
                    Dim Reply(4 + Word * 2) As Byte
                    Reply(0) = Frame(0)
                    Reply(1) = 3
                    Reply(2) = CByte((Word * 2) And 255)
                    For i As Integer = 0 To Word - 1
                        Dim Value As UShort = Registers((Register + i) And 65535)
                        Reply(3 + i * 2) = CByte(Value >> 8)
                        Reply(4 + i * 2) = CByte(Value And 255)
                    Next
                    Dim C As Integer = Crc(Reply, Reply.Length - 2)
                    Reply(Reply.Length - 2) = CByte(C And 255)
                    Reply(Reply.Length - 1) = CByte(C >> 8)
                    Return Reply
                Case 6
                    Registers(Register) = CUShort(Word)
                    Console.WriteLine("write {0} {1}", Register, Word)
                    Return Frame
            End Select
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>Modbus CRC-16 of the first Count bytes: start FFFF, reflected polynomial A001.</summary>
    Private Function Crc(ByVal Data() As Byte, ByVal Count As Integer) As Integer
        Dim C As Integer = &HFFFF
        For i As Integer = 0 To Count - 1
            C = C Xor Data(i)
            For k As Integer = 1 To 8
                If (C And 1) = 1 Then C = (C >> 1) Xor &HA001 Else C = C >> 1
            Next
        Next
        Return C
    End Function
End Module
