' Lists the machine's serial ports, opens the chosen one through PACNET's UART calls, sends the
' typed text as a command and shows the reply. The handle in hPort is shared: opening stores it,
' while sending and closing use it.
Imports PACNET
Imports System.IO.Ports
Public Class Form1
    Dim hPort As IntPtr

    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    Public Sub New()
        InitializeComponent()
        Dim s As String
        Dim ports() As String = SerialPort.GetPortNames
        ' String sort puts COM10 before COM2.
        Array.Sort(ports)
        For Each s In ports
            Me.cmbPort.Items.Add(s)
        Next
        If cmbPort.Items.Count > 0 Then
            cmbPort.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnOpenPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPort.Click
        ' The open string joins port and baud rate, for example "COM1,9600"; a zero handle means
        ' failure.
        hPort = UART.Open(cmbPort.Text & "," & txtBaurdRate.Text) 'open port
        If hPort = IntPtr.Zero Then
            Dim LastError As UInteger = ErrHandling.GetLastError()
            ' Shows the error both as its ErrCode name and as hex.
            MessageBox.Show(CType(LastError, ErrCode).ToString() + vbLf + "Error Code: 0x" + LastError.ToString("X"))

            Return
        End If
        btnOpenPort.Enabled = False
        btnClosePort.Enabled = True
    End Sub

    Private Sub btnClosePort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosePort.Click
        UART.Close(hPort)
        btnClosePort.Enabled = False
        btnOpenPort.Enabled = True
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Upper bound 19 gives a 20-byte reply buffer.
        Dim pRcvBuff(19) As Byte
        Dim bSuccess As Boolean
        ' The length sent is the text's character count.
        bSuccess = UART.SendCmdExt(hPort, MISC.AnsiString(txtSendValue.Text), CUInt(txtSendValue.Text.Length), pRcvBuff, CUInt(pRcvBuff.Length))

        If bSuccess = False Then
            Dim LastError As UInteger = ErrHandling.GetLastError()
            MessageBox.Show(CType(LastError, ErrCode).ToString() + vbLf + "Error Code: 0x" + LastError.ToString("X"))

            Return
        End If
        txtResponseValue.Text = MISC.WideString(pRcvBuff)
    End Sub

End Class
