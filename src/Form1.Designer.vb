<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.label10 = New System.Windows.Forms.Label
        Me.btnSend = New System.Windows.Forms.Button
        Me.label8 = New System.Windows.Forms.Label
        Me.label7 = New System.Windows.Forms.Label
        Me.label9 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.panel1 = New System.Windows.Forms.Panel
        Me.btnClosePort = New System.Windows.Forms.Button
        Me.btnOpenPort = New System.Windows.Forms.Button
        Me.txtBaurdRate = New System.Windows.Forms.TextBox
        Me.cmbPort = New System.Windows.Forms.ComboBox
        Me.label2 = New System.Windows.Forms.Label
        Me.txtResponseValue = New System.Windows.Forms.TextBox
        Me.txtSendValue = New System.Windows.Forms.TextBox
        Me.label3 = New System.Windows.Forms.Label
        Me.panel2 = New System.Windows.Forms.Panel
        Me.panel1.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'label10
        '
        Me.label10.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label10.Location = New System.Drawing.Point(4, 5)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(68, 28)
        Me.label10.Text = "Step 2:"
        '
        'btnSend
        '
        Me.btnSend.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnSend.Location = New System.Drawing.Point(4, 169)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(120, 40)
        Me.btnSend.TabIndex = 13
        Me.btnSend.Text = "Send"
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.label8.Location = New System.Drawing.Point(85, 14)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(211, 48)
        Me.label8.Text = "Select com port and input baud rate to open com port"
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label7.Location = New System.Drawing.Point(6, 14)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(73, 33)
        Me.label7.Text = "Step 1:"
        '
        'label9
        '
        Me.label9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.label9.Location = New System.Drawing.Point(84, 5)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(188, 65)
        Me.label9.Text = "input your send value and click 'send' button to send data"
        '
        'label4
        '
        Me.label4.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label4.Location = New System.Drawing.Point(4, 137)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(142, 29)
        Me.label4.Text = "Response value"
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label1.Location = New System.Drawing.Point(6, 74)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(91, 29)
        Me.label1.Text = "Com port"
        '
        'panel1
        '
        Me.panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.panel1.Controls.Add(Me.label8)
        Me.panel1.Controls.Add(Me.label7)
        Me.panel1.Controls.Add(Me.btnClosePort)
        Me.panel1.Controls.Add(Me.btnOpenPort)
        Me.panel1.Controls.Add(Me.txtBaurdRate)
        Me.panel1.Controls.Add(Me.cmbPort)
        Me.panel1.Controls.Add(Me.label2)
        Me.panel1.Controls.Add(Me.label1)
        Me.panel1.Location = New System.Drawing.Point(15, 17)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(311, 233)
        '
        'btnClosePort
        '
        Me.btnClosePort.Enabled = False
        Me.btnClosePort.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnClosePort.Location = New System.Drawing.Point(176, 172)
        Me.btnClosePort.Name = "btnClosePort"
        Me.btnClosePort.Size = New System.Drawing.Size(120, 40)
        Me.btnClosePort.TabIndex = 6
        Me.btnClosePort.Text = "Close port"
        '
        'btnOpenPort
        '
        Me.btnOpenPort.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.btnOpenPort.Location = New System.Drawing.Point(6, 172)
        Me.btnOpenPort.Name = "btnOpenPort"
        Me.btnOpenPort.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenPort.TabIndex = 5
        Me.btnOpenPort.Text = "Open port"
        '
        'txtBaurdRate
        '
        Me.txtBaurdRate.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtBaurdRate.Location = New System.Drawing.Point(176, 127)
        Me.txtBaurdRate.Name = "txtBaurdRate"
        Me.txtBaurdRate.Size = New System.Drawing.Size(120, 29)
        Me.txtBaurdRate.TabIndex = 4
        Me.txtBaurdRate.Text = "115200"
        '
        'cmbPort
        '
        Me.cmbPort.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.cmbPort.Location = New System.Drawing.Point(176, 74)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(120, 29)
        Me.cmbPort.TabIndex = 3
        '
        'label2
        '
        Me.label2.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label2.Location = New System.Drawing.Point(6, 127)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(103, 29)
        Me.label2.Text = "Baurd rate"
        '
        'txtResponseValue
        '
        Me.txtResponseValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtResponseValue.Location = New System.Drawing.Point(152, 137)
        Me.txtResponseValue.Name = "txtResponseValue"
        Me.txtResponseValue.Size = New System.Drawing.Size(120, 29)
        Me.txtResponseValue.TabIndex = 10
        '
        'txtSendValue
        '
        Me.txtSendValue.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.txtSendValue.Location = New System.Drawing.Point(152, 84)
        Me.txtSendValue.Name = "txtSendValue"
        Me.txtSendValue.Size = New System.Drawing.Size(120, 29)
        Me.txtSendValue.TabIndex = 9
        Me.txtSendValue.Text = "$01M"
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.label3.Location = New System.Drawing.Point(4, 84)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(100, 29)
        Me.label3.Text = "Send value"
        '
        'panel2
        '
        Me.panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.panel2.Controls.Add(Me.label10)
        Me.panel2.Controls.Add(Me.label9)
        Me.panel2.Controls.Add(Me.btnSend)
        Me.panel2.Controls.Add(Me.label4)
        Me.panel2.Controls.Add(Me.txtResponseValue)
        Me.panel2.Controls.Add(Me.txtSendValue)
        Me.panel2.Controls.Add(Me.label3)
        Me.panel2.Location = New System.Drawing.Point(332, 17)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(311, 233)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(662, 269)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.panel2)
        Me.Name = "Form1"
        Me.Text = "7k_basic"
        Me.panel1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents label10 As System.Windows.Forms.Label
    Private WithEvents btnSend As System.Windows.Forms.Button
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Private WithEvents btnClosePort As System.Windows.Forms.Button
    Private WithEvents btnOpenPort As System.Windows.Forms.Button
    Private WithEvents txtBaurdRate As System.Windows.Forms.TextBox
    Private WithEvents cmbPort As System.Windows.Forms.ComboBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents txtResponseValue As System.Windows.Forms.TextBox
    Private WithEvents txtSendValue As System.Windows.Forms.TextBox
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents panel2 As System.Windows.Forms.Panel

End Class
