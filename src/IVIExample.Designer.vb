Partial Class IVIExample
#Region "Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lanaddr As System.Windows.Forms.TextBox
    Friend WithEvents usbaddr As System.Windows.Forms.TextBox
    Friend WithEvents gpibaddr As System.Windows.Forms.TextBox
    Friend WithEvents SelectIOType As System.Windows.Forms.GroupBox
    Friend WithEvents LANType As System.Windows.Forms.RadioButton
    Friend WithEvents USBType As System.Windows.Forms.RadioButton
    Friend WithEvents GPIBType As System.Windows.Forms.RadioButton
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents RunProg As System.Windows.Forms.Button
    Friend WithEvents EndProg As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents InternalClock As System.Windows.Forms.RadioButton
    Friend WithEvents ExternalClock As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents StandardWaveform As System.Windows.Forms.RadioButton
    Friend WithEvents UserWaveform As System.Windows.Forms.RadioButton
    Friend WithEvents WaveformLabel As System.Windows.Forms.Label
    Friend WithEvents StepClock As System.Windows.Forms.RadioButton
    Friend WithEvents ManTrig As System.Windows.Forms.RadioButton
    Friend WithEvents PointsLabel As System.Windows.Forms.Label
    Friend WithEvents PointsData As System.Windows.Forms.TextBox
    Friend WithEvents DivisorLabel As System.Windows.Forms.Label
    Friend WithEvents ExtClkLabel As System.Windows.Forms.Label
    Friend WithEvents ExtClkFreq As System.Windows.Forms.TextBox
    Friend WithEvents ExtClkInfoLbl As System.Windows.Forms.Label
    Friend WithEvents ExtClkDivisor As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ExtTrig As System.Windows.Forms.RadioButton
    Friend WithEvents StandardWave As System.Windows.Forms.ComboBox
    Friend WithEvents ImmTrig As System.Windows.Forms.RadioButton
    Friend WithEvents Volt As System.Windows.Forms.TextBox
    Friend WithEvents Offset As System.Windows.Forms.TextBox
    Friend WithEvents Points As System.Windows.Forms.TextBox
    Friend WithEvents ChanNum As System.Windows.Forms.TextBox
    Friend WithEvents ManTrigLbl As System.Windows.Forms.Label
    Friend WithEvents ImmTrigLbl As System.Windows.Forms.Label
    Friend WithEvents ExtTrigLbl As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents StepLbl As System.Windows.Forms.Label
    Friend WithEvents TraceCycles As System.Windows.Forms.TextBox
    Friend WithEvents Frequency As System.Windows.Forms.TextBox
    Friend WithEvents TraceFreqLbl1 As System.Windows.Forms.Label
    Friend WithEvents TraceFreqLbl As System.Windows.Forms.Label
    Friend WithEvents NumPointsLbl As System.Windows.Forms.Label
    Friend WithEvents PointSizeLbl As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lanaddr = New System.Windows.Forms.TextBox()
        Me.usbaddr = New System.Windows.Forms.TextBox()
        Me.gpibaddr = New System.Windows.Forms.TextBox()
        Me.SelectIOType = New System.Windows.Forms.GroupBox()
        Me.LANType = New System.Windows.Forms.RadioButton()
        Me.USBType = New System.Windows.Forms.RadioButton()
        Me.GPIBType = New System.Windows.Forms.RadioButton()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.RunProg = New System.Windows.Forms.Button()
        Me.EndProg = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Frequency = New System.Windows.Forms.TextBox()
        Me.TraceFreqLbl1 = New System.Windows.Forms.Label()
        Me.TraceFreqLbl = New System.Windows.Forms.Label()
        Me.StepClock = New System.Windows.Forms.RadioButton()
        Me.ExtClkDivisor = New System.Windows.Forms.TextBox()
        Me.ExtClkInfoLbl = New System.Windows.Forms.Label()
        Me.ExtClkFreq = New System.Windows.Forms.TextBox()
        Me.DivisorLabel = New System.Windows.Forms.Label()
        Me.ExternalClock = New System.Windows.Forms.RadioButton()
        Me.InternalClock = New System.Windows.Forms.RadioButton()
        Me.StepLbl = New System.Windows.Forms.Label()
        Me.ExtClkLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Volt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Offset = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Points = New System.Windows.Forms.TextBox()
        Me.NumPointsLbl = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PointsLabel = New System.Windows.Forms.Label()
        Me.StandardWave = New System.Windows.Forms.ComboBox()
        Me.WaveformLabel = New System.Windows.Forms.Label()
        Me.UserWaveform = New System.Windows.Forms.RadioButton()
        Me.StandardWaveform = New System.Windows.Forms.RadioButton()
        Me.PointsData = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ChanNum = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ManTrigLbl = New System.Windows.Forms.Label()
        Me.ManTrig = New System.Windows.Forms.RadioButton()
        Me.ExtTrig = New System.Windows.Forms.RadioButton()
        Me.ImmTrig = New System.Windows.Forms.RadioButton()
        Me.ExtTrigLbl = New System.Windows.Forms.Label()
        Me.ImmTrigLbl = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TraceCycles = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PointSizeLbl = New System.Windows.Forms.Label()
        Me.SelectIOType.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(401, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Select the I/O type and enter the appropriate data; then click on ""Execute"""
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lanaddr
        '
        Me.lanaddr.Location = New System.Drawing.Point(112, 88)
        Me.lanaddr.Name = "lanaddr"
        Me.lanaddr.Size = New System.Drawing.Size(128, 20)
        Me.lanaddr.TabIndex = 3
        Me.lanaddr.Text = "TCPIP0::<IP>"
        '
        'usbaddr
        '
        Me.usbaddr.Location = New System.Drawing.Point(112, 64)
        Me.usbaddr.Name = "usbaddr"
        Me.usbaddr.Size = New System.Drawing.Size(128, 20)
        Me.usbaddr.TabIndex = 2
        Me.usbaddr.Text = "USB0::2391::1287::<sn>"
        '
        'gpibaddr
        '
        Me.gpibaddr.Location = New System.Drawing.Point(112, 40)
        Me.gpibaddr.Name = "gpibaddr"
        Me.gpibaddr.Size = New System.Drawing.Size(128, 20)
        Me.gpibaddr.TabIndex = 0
        Me.gpibaddr.Text = "GPIB0::9"
        '
        'SelectIOType
        '
        Me.SelectIOType.Controls.Add(Me.LANType)
        Me.SelectIOType.Controls.Add(Me.USBType)
        Me.SelectIOType.Controls.Add(Me.GPIBType)
        Me.SelectIOType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectIOType.Location = New System.Drawing.Point(8, 24)
        Me.SelectIOType.Name = "SelectIOType"
        Me.SelectIOType.Size = New System.Drawing.Size(104, 88)
        Me.SelectIOType.TabIndex = 1
        Me.SelectIOType.TabStop = False
        Me.SelectIOType.Text = "Select I/O Type"
        '
        'LANType
        '
        Me.LANType.Location = New System.Drawing.Point(24, 64)
        Me.LANType.Name = "LANType"
        Me.LANType.Size = New System.Drawing.Size(57, 17)
        Me.LANType.TabIndex = 2
        Me.LANType.Text = "LAN"
        '
        'USBType
        '
        Me.USBType.Location = New System.Drawing.Point(24, 40)
        Me.USBType.Name = "USBType"
        Me.USBType.Size = New System.Drawing.Size(57, 17)
        Me.USBType.TabIndex = 1
        Me.USBType.Text = "USB"
        '
        'GPIBType
        '
        Me.GPIBType.Checked = True
        Me.GPIBType.Location = New System.Drawing.Point(24, 16)
        Me.GPIBType.Name = "GPIBType"
        Me.GPIBType.Size = New System.Drawing.Size(64, 17)
        Me.GPIBType.TabIndex = 0
        Me.GPIBType.TabStop = True
        Me.GPIBType.Text = "GPIB"
        '
        'label4
        '
        Me.label4.Location = New System.Drawing.Point(248, 88)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(152, 17)
        Me.label4.TabIndex = 41
        Me.label4.Text = "<IP> = 34980A IP address"
        Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label3
        '
        Me.label3.Location = New System.Drawing.Point(248, 64)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(160, 17)
        Me.label3.TabIndex = 40
        Me.label3.Text = "<sn> = 34980A serial number"
        Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(248, 40)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(136, 17)
        Me.label2.TabIndex = 39
        Me.label2.Text = "9 = default GPIB address"
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RunProg
        '
        Me.RunProg.Location = New System.Drawing.Point(152, 464)
        Me.RunProg.Name = "RunProg"
        Me.RunProg.Size = New System.Drawing.Size(96, 24)
        Me.RunProg.TabIndex = 13
        Me.RunProg.Text = "Execute"
        '
        'EndProg
        '
        Me.EndProg.Location = New System.Drawing.Point(152, 496)
        Me.EndProg.Name = "EndProg"
        Me.EndProg.Size = New System.Drawing.Size(96, 24)
        Me.EndProg.TabIndex = 14
        Me.EndProg.Text = "Exit"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(120, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 16)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Select/Enter Trace Parameters"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Frequency)
        Me.GroupBox1.Controls.Add(Me.TraceFreqLbl1)
        Me.GroupBox1.Controls.Add(Me.TraceFreqLbl)
        Me.GroupBox1.Controls.Add(Me.StepClock)
        Me.GroupBox1.Controls.Add(Me.ExtClkDivisor)
        Me.GroupBox1.Controls.Add(Me.ExtClkInfoLbl)
        Me.GroupBox1.Controls.Add(Me.ExtClkFreq)
        Me.GroupBox1.Controls.Add(Me.DivisorLabel)
        Me.GroupBox1.Controls.Add(Me.ExternalClock)
        Me.GroupBox1.Controls.Add(Me.InternalClock)
        Me.GroupBox1.Controls.Add(Me.StepLbl)
        Me.GroupBox1.Controls.Add(Me.ExtClkLabel)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 80)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select the Clock Source"
        '
        'Frequency
        '
        Me.Frequency.Location = New System.Drawing.Point(110, 40)
        Me.Frequency.Name = "Frequency"
        Me.Frequency.Size = New System.Drawing.Size(58, 20)
        Me.Frequency.TabIndex = 74
        Me.Frequency.Text = "1e3"
        '
        'TraceFreqLbl1
        '
        Me.TraceFreqLbl1.Location = New System.Drawing.Point(176, 40)
        Me.TraceFreqLbl1.Name = "TraceFreqLbl1"
        Me.TraceFreqLbl1.Size = New System.Drawing.Size(168, 16)
        Me.TraceFreqLbl1.TabIndex = 76
        Me.TraceFreqLbl1.Text = "Hz (limited by number of points)"
        Me.TraceFreqLbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TraceFreqLbl
        '
        Me.TraceFreqLbl.Location = New System.Drawing.Point(8, 40)
        Me.TraceFreqLbl.Name = "TraceFreqLbl"
        Me.TraceFreqLbl.Size = New System.Drawing.Size(98, 16)
        Me.TraceFreqLbl.TabIndex = 75
        Me.TraceFreqLbl.Text = "Trace Frequency:"
        Me.TraceFreqLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StepClock
        '
        Me.StepClock.Location = New System.Drawing.Point(264, 16)
        Me.StepClock.Name = "StepClock"
        Me.StepClock.Size = New System.Drawing.Size(70, 16)
        Me.StepClock.TabIndex = 2
        Me.StepClock.Text = "STEP"
        '
        'ExtClkDivisor
        '
        Me.ExtClkDivisor.Location = New System.Drawing.Point(144, 56)
        Me.ExtClkDivisor.Name = "ExtClkDivisor"
        Me.ExtClkDivisor.Size = New System.Drawing.Size(48, 20)
        Me.ExtClkDivisor.TabIndex = 4
        Me.ExtClkDivisor.Text = "50"
        Me.ExtClkDivisor.Visible = False
        '
        'ExtClkInfoLbl
        '
        Me.ExtClkInfoLbl.Location = New System.Drawing.Point(200, 32)
        Me.ExtClkInfoLbl.Name = "ExtClkInfoLbl"
        Me.ExtClkInfoLbl.Size = New System.Drawing.Size(120, 16)
        Me.ExtClkInfoLbl.TabIndex = 72
        Me.ExtClkInfoLbl.Text = "(between 1 and 10e6)"
        Me.ExtClkInfoLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExtClkInfoLbl.Visible = False
        '
        'ExtClkFreq
        '
        Me.ExtClkFreq.Location = New System.Drawing.Point(144, 32)
        Me.ExtClkFreq.Name = "ExtClkFreq"
        Me.ExtClkFreq.Size = New System.Drawing.Size(48, 20)
        Me.ExtClkFreq.TabIndex = 3
        Me.ExtClkFreq.Text = "10e6"
        Me.ExtClkFreq.Visible = False
        '
        'DivisorLabel
        '
        Me.DivisorLabel.Location = New System.Drawing.Point(8, 56)
        Me.DivisorLabel.Name = "DivisorLabel"
        Me.DivisorLabel.Size = New System.Drawing.Size(128, 16)
        Me.DivisorLabel.TabIndex = 69
        Me.DivisorLabel.Text = "Enter Divisor:"
        Me.DivisorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExternalClock
        '
        Me.ExternalClock.Location = New System.Drawing.Point(144, 16)
        Me.ExternalClock.Name = "ExternalClock"
        Me.ExternalClock.Size = New System.Drawing.Size(70, 16)
        Me.ExternalClock.TabIndex = 1
        Me.ExternalClock.Text = "EXTernal"
        '
        'InternalClock
        '
        Me.InternalClock.Checked = True
        Me.InternalClock.Location = New System.Drawing.Point(24, 16)
        Me.InternalClock.Name = "InternalClock"
        Me.InternalClock.Size = New System.Drawing.Size(74, 16)
        Me.InternalClock.TabIndex = 0
        Me.InternalClock.TabStop = True
        Me.InternalClock.Text = "INTernal"
        '
        'StepLbl
        '
        Me.StepLbl.Location = New System.Drawing.Point(8, 40)
        Me.StepLbl.Name = "StepLbl"
        Me.StepLbl.Size = New System.Drawing.Size(312, 16)
        Me.StepLbl.TabIndex = 73
        Me.StepLbl.Text = "Use: Dac.Trigger.TriggerImmediate method"
        Me.StepLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.StepLbl.Visible = False
        '
        'ExtClkLabel
        '
        Me.ExtClkLabel.Location = New System.Drawing.Point(8, 32)
        Me.ExtClkLabel.Name = "ExtClkLabel"
        Me.ExtClkLabel.Size = New System.Drawing.Size(128, 16)
        Me.ExtClkLabel.TabIndex = 70
        Me.ExtClkLabel.Text = "Enter Clock Frequency:"
        Me.ExtClkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExtClkLabel.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(200, 416)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "V (limited by the offset)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Volt
        '
        Me.Volt.Location = New System.Drawing.Point(152, 416)
        Me.Volt.Name = "Volt"
        Me.Volt.Size = New System.Drawing.Size(40, 20)
        Me.Volt.TabIndex = 11
        Me.Volt.Text = "5"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(52, 416)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 16)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "Voltage Level:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Offset
        '
        Me.Offset.Location = New System.Drawing.Point(152, 432)
        Me.Offset.Name = "Offset"
        Me.Offset.Size = New System.Drawing.Size(40, 20)
        Me.Offset.TabIndex = 12
        Me.Offset.Text = "0"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(52, 440)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 16)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Offset:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Points
        '
        Me.Points.Location = New System.Drawing.Point(152, 368)
        Me.Points.Name = "Points"
        Me.Points.Size = New System.Drawing.Size(48, 20)
        Me.Points.TabIndex = 8
        Me.Points.Text = "100"
        '
        'NumPointsLbl
        '
        Me.NumPointsLbl.Location = New System.Drawing.Point(52, 368)
        Me.NumPointsLbl.Name = "NumPointsLbl"
        Me.NumPointsLbl.Size = New System.Drawing.Size(98, 16)
        Me.NumPointsLbl.TabIndex = 58
        Me.NumPointsLbl.Text = "Number of Points:"
        Me.NumPointsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PointsLabel)
        Me.GroupBox2.Controls.Add(Me.StandardWave)
        Me.GroupBox2.Controls.Add(Me.WaveformLabel)
        Me.GroupBox2.Controls.Add(Me.UserWaveform)
        Me.GroupBox2.Controls.Add(Me.StandardWaveform)
        Me.GroupBox2.Controls.Add(Me.PointsData)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 222)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 58)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select Waveform Type"
        '
        'PointsLabel
        '
        Me.PointsLabel.Location = New System.Drawing.Point(8, 32)
        Me.PointsLabel.Name = "PointsLabel"
        Me.PointsLabel.Size = New System.Drawing.Size(128, 16)
        Me.PointsLabel.TabIndex = 66
        Me.PointsLabel.Text = "Enter Waveform Points:"
        Me.PointsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PointsLabel.Visible = False
        '
        'StandardWave
        '
        Me.StandardWave.Location = New System.Drawing.Point(144, 32)
        Me.StandardWave.Name = "StandardWave"
        Me.StandardWave.Size = New System.Drawing.Size(96, 21)
        Me.StandardWave.TabIndex = 1
        Me.StandardWave.Text = "SINusoid"
        '
        'WaveformLabel
        '
        Me.WaveformLabel.Location = New System.Drawing.Point(8, 32)
        Me.WaveformLabel.Name = "WaveformLabel"
        Me.WaveformLabel.Size = New System.Drawing.Size(128, 16)
        Me.WaveformLabel.TabIndex = 65
        Me.WaveformLabel.Text = "Select Waveform Type:"
        Me.WaveformLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserWaveform
        '
        Me.UserWaveform.Location = New System.Drawing.Point(144, 16)
        Me.UserWaveform.Name = "UserWaveform"
        Me.UserWaveform.Size = New System.Drawing.Size(104, 16)
        Me.UserWaveform.TabIndex = 2
        Me.UserWaveform.Text = "User Generated"
        '
        'StandardWaveform
        '
        Me.StandardWaveform.Checked = True
        Me.StandardWaveform.Location = New System.Drawing.Point(24, 16)
        Me.StandardWaveform.Name = "StandardWaveform"
        Me.StandardWaveform.Size = New System.Drawing.Size(74, 16)
        Me.StandardWaveform.TabIndex = 0
        Me.StandardWaveform.TabStop = True
        Me.StandardWaveform.Text = "Standard"
        '
        'PointsData
        '
        Me.PointsData.Location = New System.Drawing.Point(144, 32)
        Me.PointsData.Name = "PointsData"
        Me.PointsData.Size = New System.Drawing.Size(208, 20)
        Me.PointsData.TabIndex = 3
        Me.PointsData.Text = "1.0, 0, -1.0, 0"
        Me.PointsData.Visible = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(200, 440)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 16)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "V (limited by voltage level)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChanNum
        '
        Me.ChanNum.Location = New System.Drawing.Point(152, 344)
        Me.ChanNum.Name = "ChanNum"
        Me.ChanNum.Size = New System.Drawing.Size(40, 20)
        Me.ChanNum.TabIndex = 7
        Me.ChanNum.Text = "1001"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(52, 344)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 16)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "Channel Number:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ManTrigLbl)
        Me.GroupBox3.Controls.Add(Me.ManTrig)
        Me.GroupBox3.Controls.Add(Me.ExtTrig)
        Me.GroupBox3.Controls.Add(Me.ImmTrig)
        Me.GroupBox3.Controls.Add(Me.ExtTrigLbl)
        Me.GroupBox3.Controls.Add(Me.ImmTrigLbl)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(368, 58)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Select Trigger"
        '
        'ManTrigLbl
        '
        Me.ManTrigLbl.Location = New System.Drawing.Point(8, 32)
        Me.ManTrigLbl.Name = "ManTrigLbl"
        Me.ManTrigLbl.Size = New System.Drawing.Size(312, 16)
        Me.ManTrigLbl.TabIndex = 67
        Me.ManTrigLbl.Text = "Use: Dac.Trigger.TriggerImmediate method"
        Me.ManTrigLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ManTrigLbl.Visible = False
        '
        'ManTrig
        '
        Me.ManTrig.Location = New System.Drawing.Point(144, 16)
        Me.ManTrig.Name = "ManTrig"
        Me.ManTrig.Size = New System.Drawing.Size(74, 16)
        Me.ManTrig.TabIndex = 1
        Me.ManTrig.Text = "MANual"
        '
        'ExtTrig
        '
        Me.ExtTrig.Location = New System.Drawing.Point(264, 16)
        Me.ExtTrig.Name = "ExtTrig"
        Me.ExtTrig.Size = New System.Drawing.Size(72, 16)
        Me.ExtTrig.TabIndex = 2
        Me.ExtTrig.Text = "EXTernal"
        '
        'ImmTrig
        '
        Me.ImmTrig.Checked = True
        Me.ImmTrig.Location = New System.Drawing.Point(24, 16)
        Me.ImmTrig.Name = "ImmTrig"
        Me.ImmTrig.Size = New System.Drawing.Size(80, 16)
        Me.ImmTrig.TabIndex = 0
        Me.ImmTrig.TabStop = True
        Me.ImmTrig.Text = "IMMediate"
        '
        'ExtTrigLbl
        '
        Me.ExtTrigLbl.Location = New System.Drawing.Point(8, 32)
        Me.ExtTrigLbl.Name = "ExtTrigLbl"
        Me.ExtTrigLbl.Size = New System.Drawing.Size(312, 16)
        Me.ExtTrigLbl.TabIndex = 69
        Me.ExtTrigLbl.Text = "Apply trigger signal to pin 25 of module's D-sub connector"
        Me.ExtTrigLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExtTrigLbl.Visible = False
        '
        'ImmTrigLbl
        '
        Me.ImmTrigLbl.Location = New System.Drawing.Point(8, 32)
        Me.ImmTrigLbl.Name = "ImmTrigLbl"
        Me.ImmTrigLbl.Size = New System.Drawing.Size(312, 16)
        Me.ImmTrigLbl.TabIndex = 68
        Me.ImmTrigLbl.Text = "Continuous triggers"
        Me.ImmTrigLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ImmTrigLbl.Visible = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(52, 392)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 16)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Number of Cycles:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TraceCycles
        '
        Me.TraceCycles.Location = New System.Drawing.Point(152, 392)
        Me.TraceCycles.Name = "TraceCycles"
        Me.TraceCycles.Size = New System.Drawing.Size(40, 20)
        Me.TraceCycles.TabIndex = 9
        Me.TraceCycles.Text = "INF"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(200, 392)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 16)
        Me.Label15.TabIndex = 69
        Me.Label15.Text = "(1 to 254, INF/0 = continuous)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PointSizeLbl
        '
        Me.PointSizeLbl.Location = New System.Drawing.Point(208, 368)
        Me.PointSizeLbl.Name = "PointSizeLbl"
        Me.PointSizeLbl.Size = New System.Drawing.Size(168, 16)
        Me.PointSizeLbl.TabIndex = 70
        Me.PointSizeLbl.Text = "(between 8 and 512,000 points)"
        Me.PointSizeLbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IVIExample
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 525)
        Me.Controls.Add(Me.PointSizeLbl)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TraceCycles)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ChanNum)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Points)
        Me.Controls.Add(Me.Offset)
        Me.Controls.Add(Me.Volt)
        Me.Controls.Add(Me.lanaddr)
        Me.Controls.Add(Me.usbaddr)
        Me.Controls.Add(Me.gpibaddr)
        Me.Controls.Add(Me.NumPointsLbl)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.EndProg)
        Me.Controls.Add(Me.RunProg)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.SelectIOType)
        Me.Name = "IVIExample"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IVI Example"
        Me.SelectIOType.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
