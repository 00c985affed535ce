' Stand-in for the module's USB (HID) link, whose driver cannot be had here. WriteReport sends one
' request frame and ReadReport takes one whole reply, over TCP to 127.0.0.1 on the port that the
' environment variable HLS300_USB names, where the module stand-in (stubs/Module) answers.
Imports System.Net.Sockets

Module UsbHid
    Private Usb As TcpClient

    Public Function WriteReport(ByVal Data() As Byte) As Boolean
        Try
            If Usb Is Nothing Then Usb = New TcpClient("127.0.0.1", CInt(Environment.GetEnvironmentVariable("HLS300_USB")))
            ' A reply that came after its wait ended is dropped, as the serial path discards it.
            While Usb.Available > 0
                Usb.GetStream().ReadByte()
            End While
            Usb.GetStream().Write(Data, 0, Data.Length)
            Return True
        Catch ex As Exception
            Usb = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True once the reply, as long as Data, has arrived and is in Data.
    ''' </summary>
    Public Function ReadReport(ByVal Data() As Byte) As Boolean
        If Usb Is Nothing OrElse Usb.Available < Data.Length Then Return False
        Usb.GetStream().Read(Data, 0, Data.Length)
        Return True
    End Function
End Module
