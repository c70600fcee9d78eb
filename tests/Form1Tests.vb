Imports Xunit

' Drives the program's window through its controls, on the stand-in line that stubs/line.sh starts.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so each test gets a fresh
    ''' window.
    ''' </summary>
    Private ReadOnly form As New I7k_basic.Form1()

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Find(Of Button)("btnClosePort").PerformClick()
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(ByVal name As String) As T
        ' The search goes into nested controls and takes the first match; a missing name throws
        ' IndexOutOfRangeException and a wrong type throws InvalidCastException.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Sub OpenStandInLine()
        Find(Of ComboBox)("cmbPort").Text = Environment.GetEnvironmentVariable("STANDIN_LINE")
        Find(Of TextBox)("txtBaurdRate").Text = "115200"
        Find(Of Button)("btnOpenPort").PerformClick()
    End Sub

    ' Clicks the button, then reads and closes the message box that it shows (Nothing where none shows).
    Private Function ClickAndReadMessageBox(ByVal buttonName As String) As String
        Dim text As String = Nothing
        ' A message box blocks PerformClick inside its own message loop; this timer ticks in that
        ' loop every 100 ms, reads the box and closes it so the click can return.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box IsNot form Then
                        timer.Stop()
                        ' The box's text sits in its non-public msgbox_text field; if that field
                        ' is absent, GetField returns Nothing and GetValue throws.
                        text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                        box.Close()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
        Find(Of Button)(buttonName).PerformClick()
        ' When no box shows, PerformClick returns with no loop running, so the timer never ticks
        ' and text stays Nothing.
        timer.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub Start_ListsTheSerialPortsSortedWithTheFirstSelected()
        Dim ports() As String = IO.Ports.SerialPort.GetPortNames()
        Array.Sort(ports)
        Dim cmbPort As ComboBox = Find(Of ComboBox)("cmbPort")

        Assert.Equal(ports, cmbPort.Items.Cast(Of String)())
        ' With no serial ports the list is empty and nothing is selected, which gives -1.
        Assert.Equal(If(ports.Length > 0, 0, -1), cmbPort.SelectedIndex)
    End Sub

    <Fact>
    Public Sub OpenAndClose_ToggleTheButtonsAndReleaseThePort()
        Dim btnOpenPort As Button = Find(Of Button)("btnOpenPort")
        Dim btnClosePort As Button = Find(Of Button)("btnClosePort")

        Find(Of ComboBox)("cmbPort").Text = "/tmp/i7kbasic-no-line"
        Assert.Equal("PortOpenFailed" & vbLf & "Error Code: 0x11", ClickAndReadMessageBox("btnOpenPort"))
        Assert.True(btnOpenPort.Enabled)
        Assert.False(btnClosePort.Enabled)

        OpenStandInLine()
        Assert.False(btnOpenPort.Enabled)
        Assert.True(btnClosePort.Enabled)

        btnClosePort.PerformClick()
        Assert.True(btnOpenPort.Enabled)
        Assert.False(btnClosePort.Enabled)
        Assert.Equal("PortNotOpen" & vbLf & "Error Code: 0x10", ClickAndReadMessageBox("btnSend"))

        OpenStandInLine()
        Assert.Null(ClickAndReadMessageBox("btnSend"))
    End Sub

    <Fact>
    Public Sub Send_ShowsTheModuleReply()
        OpenStandInLine()
        Find(Of Button)("btnSend").PerformClick()

        Assert.Equal("!01STANDIN", Find(Of TextBox)("txtResponseValue").Text)
    End Sub

    <Fact>
    Public Sub FailedSend_ShowsTheErrorNameAndItsHexCode()
        OpenStandInLine()
        Find(Of TextBox)("txtSendValue").Text = "$02M"
        Assert.Equal("ReplyTimeout" & vbLf & "Error Code: 0x1A", ClickAndReadMessageBox("btnSend"))
        Assert.Equal("", Find(Of TextBox)("txtResponseValue").Text)
    End Sub
End Class
