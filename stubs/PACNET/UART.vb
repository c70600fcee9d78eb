' Stands in for the controller maker's PACNET library: a serial line through System.IO.Ports.
Imports System.IO.Ports

Public Class UART
    Private Shared ReadOnly Ports As New Dictionary(Of IntPtr, SerialPort)
    Private Shared LastHandle As Integer

    ' Text is "port,baud", e.g. "COM1,115200"; the port is set to 8 data bits, no parity, one stop bit.
    Public Shared Function Open(ByVal portSetting As String) As IntPtr
        Dim parts() As String = portSetting.Split(","c)
        Dim baudRate As Integer
        If parts.Length <> 2 OrElse Not Integer.TryParse(parts(1), baudRate) Then
            ErrHandling.LastError = ErrCode.PortOpenFailed
            Return IntPtr.Zero
        End If
        Dim port As New SerialPort(parts(0), baudRate, Parity.None, 8, StopBits.One)
        port.ReadTimeout = 1000
        Try
            port.Open()
        Catch ex As Exception
            ErrHandling.LastError = ErrCode.PortOpenFailed
            Return IntPtr.Zero
        End Try
        LastHandle += 1
        Ports(New IntPtr(LastHandle)) = port
        Return New IntPtr(LastHandle)
    End Function

    Public Shared Sub Close(ByVal hPort As IntPtr)
        If Ports.ContainsKey(hPort) Then
            Ports(hPort).Close()
            Ports.Remove(hPort)
        End If
    End Sub

    ' Sends the command with a carriage return and puts the reply, without it, 0-ended into reply.
    Public Shared Function SendCmdExt(ByVal hPort As IntPtr, ByVal cmd As Byte(), ByVal cmdLen As UInteger, ByVal reply As Byte(), ByVal replyLen As UInteger) As Boolean
        If Not Ports.ContainsKey(hPort) Then
            ErrHandling.LastError = ErrCode.PortNotOpen
            Return False
        End If
        Dim port As SerialPort = Ports(hPort)
        port.Write(cmd, 0, CInt(cmdLen))
        port.Write(New Byte() {13}, 0, 1)
        Dim received As New List(Of Byte)
        Try
            Dim b As Integer = port.ReadByte()
            While b <> 13
                received.Add(CByte(b))
                b = port.ReadByte()
            End While
        Catch ex As TimeoutException
            ErrHandling.LastError = ErrCode.ReplyTimeout
            Return False
        End Try
        Dim length As Integer = Math.Min(received.Count, CInt(replyLen) - 1)
        received.CopyTo(0, reply, 0, length)
        reply(length) = 0
        Return True
    End Function
End Class
