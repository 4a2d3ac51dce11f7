Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.rbSendByte = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.smbusSend = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.ackSendByte = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ackWriteWord = New System.Windows.Forms.Label
        Me.ackWriteBlock = New System.Windows.Forms.Label
        Me.ackWriteByte = New System.Windows.Forms.Label
        Me.ackRxByte = New System.Windows.Forms.Label
        Me.ackReadByte = New System.Windows.Forms.Label
        Me.ackReadWord = New System.Windows.Forms.Label
        Me.ackReadBlock = New System.Windows.Forms.Label
        Me.ackProcessCall = New System.Windows.Forms.Label
        Me.ackRbWbProcessCall = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.dataWriteWordHi = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.dataWriteWordLow = New System.Windows.Forms.TextBox
        Me.dataWriteByte = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.dataSendByte = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dataWriteBlock = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.dataRxByte = New System.Windows.Forms.Label
        Me.dataReadByte = New System.Windows.Forms.Label
        Me.dataReadWordHi = New System.Windows.Forms.Label
        Me.dataReadWordLow = New System.Windows.Forms.Label
        Me.dataReadBlock = New System.Windows.Forms.Label
        Me.dataLoFromProcessCall = New System.Windows.Forms.Label
        Me.dataFromRbWbProcessCall = New System.Windows.Forms.Label
        Me.dataHiFromProcessCall = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.dataToRbWbProcessCall = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.dataHiToProcessCall = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.dataLoToProcessCall = New System.Windows.Forms.TextBox
        Me.countFromRbWbProcessCall = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdWriteBlock = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdWriteWord = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdWriteByte = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdReadByte = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmdReadWord = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cmdReadBlock = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmdProcessCall = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmdRbWbProcessCall = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.devAddrWriteWord = New System.Windows.Forms.NumericUpDown
        Me.devAddrWriteBlock = New System.Windows.Forms.NumericUpDown
        Me.devAddrSendByte = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.devAddrWriteByte = New System.Windows.Forms.NumericUpDown
        Me.devAddrRxByte = New System.Windows.Forms.NumericUpDown
        Me.devAddrReadByte = New System.Windows.Forms.NumericUpDown
        Me.devAddrReadWord = New System.Windows.Forms.NumericUpDown
        Me.devAddrReadBlock = New System.Windows.Forms.NumericUpDown
        Me.devAddrProcessCall = New System.Windows.Forms.NumericUpDown
        Me.devAddrRbWbProcessCall = New System.Windows.Forms.NumericUpDown
        Me.rbWriteByte = New System.Windows.Forms.RadioButton
        Me.rbWriteWord = New System.Windows.Forms.RadioButton
        Me.rbWriteBlock = New System.Windows.Forms.RadioButton
        Me.rbRxByte = New System.Windows.Forms.RadioButton
        Me.rbReadByte = New System.Windows.Forms.RadioButton
        Me.rbReadWord = New System.Windows.Forms.RadioButton
        Me.rbReadBlock = New System.Windows.Forms.RadioButton
        Me.rbProcessCall = New System.Windows.Forms.RadioButton
        Me.rbRbWbProcessCall = New System.Windows.Forms.RadioButton
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mmFileDebug = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mmFilePecEnabled = New System.Windows.Forms.MenuItem
        Me.mmBusSpeed = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mmUpdateUsbFirmware = New System.Windows.Forms.MenuItem
        Me.mmValidateUsbFirmware = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mmFileExit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mmEditCopy = New System.Windows.Forms.MenuItem
        Me.mmEditCut = New System.Windows.Forms.MenuItem
        Me.mmEditPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mmHelpAbout = New System.Windows.Forms.MenuItem
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.csControlSet = New System.Windows.Forms.Button
        Me.csControlGet = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.csControl5 = New System.Windows.Forms.CheckBox
        Me.csControl4 = New System.Windows.Forms.CheckBox
        Me.csControl3 = New System.Windows.Forms.CheckBox
        Me.csControl2 = New System.Windows.Forms.CheckBox
        Me.csControl1 = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.csInputGet = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.csAlert = New System.Windows.Forms.CheckBox
        Me.sb = New System.Windows.Forms.StatusBar
        Me.sbStatus = New System.Windows.Forms.StatusBarPanel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.cmdGroupCommand = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.devAddrGroupCommand = New System.Windows.Forms.NumericUpDown
        Me.pmbusSend = New System.Windows.Forms.Button
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.ackGroupCommand = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.gcLastSegment = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.dataGroupCommand = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.i2cReadLength = New System.Windows.Forms.TextBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.devAddrI2cWrite = New System.Windows.Forms.NumericUpDown
        Me.devAddrI2cRead = New System.Windows.Forms.NumericUpDown
        Me.i2cSend = New System.Windows.Forms.Button
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.i2cWriteAck = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.i2cReadAck = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.i2cReadCommand = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.i2cWriteData = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.i2cReadData = New System.Windows.Forms.Label
        Me.i2cWriteCommand = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.rbI2cWrite = New System.Windows.Forms.RadioButton
        Me.rbI2cRead = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.b7Read = New System.Windows.Forms.CheckBox
        Me.b6Read = New System.Windows.Forms.CheckBox
        Me.b5Read = New System.Windows.Forms.CheckBox
        Me.b4Read = New System.Windows.Forms.CheckBox
        Me.b3Read = New System.Windows.Forms.CheckBox
        Me.b2Read = New System.Windows.Forms.CheckBox
        Me.b1Read = New System.Windows.Forms.CheckBox
        Me.b0Read = New System.Windows.Forms.CheckBox
        Me.gpioButton = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.b0Data = New System.Windows.Forms.CheckBox
        Me.b1Data = New System.Windows.Forms.CheckBox
        Me.b2Data = New System.Windows.Forms.CheckBox
        Me.b3Data = New System.Windows.Forms.CheckBox
        Me.b4Data = New System.Windows.Forms.CheckBox
        Me.b5Data = New System.Windows.Forms.CheckBox
        Me.b6Data = New System.Windows.Forms.CheckBox
        Me.b7Data = New System.Windows.Forms.CheckBox
        Me.updateUsbFirmwareOpenDialog = New System.Windows.Forms.OpenFileDialog
        Me.verifyUsbFirmwareOpenDialog = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.puSetButton = New System.Windows.Forms.Button
        Me.pu0Ohm = New System.Windows.Forms.RadioButton
        Me.pu22kOhm = New System.Windows.Forms.RadioButton
        Me.pu11kOhm = New System.Windows.Forms.RadioButton
        Me.pu668Ohm = New System.Windows.Forms.RadioButton
        Me.captureDebugSaveDialog = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.devAddrWriteWord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrWriteBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrSendByte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrWriteByte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrRxByte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrReadByte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrReadWord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrReadBlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrProcessCall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrRbWbProcessCall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.sbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel11.SuspendLayout()
        CType(Me.devAddrGroupCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.devAddrI2cWrite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAddrI2cRead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'rbSendByte
        '
        Me.rbSendByte.Checked = True
        Me.rbSendByte.Location = New System.Drawing.Point(10, 63)
        Me.rbSendByte.Name = "rbSendByte"
        Me.rbSendByte.Size = New System.Drawing.Size(80, 16)
        Me.rbSendByte.TabIndex = 0
        Me.rbSendByte.TabStop = True
        Me.rbSendByte.Text = "Send Byte"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.smbusSend)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.rbSendByte)
        Me.GroupBox1.Controls.Add(Me.rbWriteByte)
        Me.GroupBox1.Controls.Add(Me.rbWriteWord)
        Me.GroupBox1.Controls.Add(Me.rbWriteBlock)
        Me.GroupBox1.Controls.Add(Me.rbRxByte)
        Me.GroupBox1.Controls.Add(Me.rbReadByte)
        Me.GroupBox1.Controls.Add(Me.rbReadWord)
        Me.GroupBox1.Controls.Add(Me.rbReadBlock)
        Me.GroupBox1.Controls.Add(Me.rbProcessCall)
        Me.GroupBox1.Controls.Add(Me.rbRbWbProcessCall)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(632, 403)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SMBus"
        '
        'smbusSend
        '
        Me.smbusSend.Location = New System.Drawing.Point(568, 374)
        Me.smbusSend.Name = "smbusSend"
        Me.smbusSend.Size = New System.Drawing.Size(56, 24)
        Me.smbusSend.TabIndex = 10
        Me.smbusSend.Text = "Send"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.ackSendByte)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.ackWriteWord)
        Me.Panel4.Controls.Add(Me.ackWriteBlock)
        Me.Panel4.Controls.Add(Me.ackWriteByte)
        Me.Panel4.Controls.Add(Me.ackRxByte)
        Me.Panel4.Controls.Add(Me.ackReadByte)
        Me.Panel4.Controls.Add(Me.ackReadWord)
        Me.Panel4.Controls.Add(Me.ackReadBlock)
        Me.Panel4.Controls.Add(Me.ackProcessCall)
        Me.Panel4.Controls.Add(Me.ackRbWbProcessCall)
        Me.Panel4.Location = New System.Drawing.Point(477, 9)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(88, 389)
        Me.Panel4.TabIndex = 9
        '
        'ackSendByte
        '
        Me.ackSendByte.Location = New System.Drawing.Point(16, 54)
        Me.ackSendByte.Name = "ackSendByte"
        Me.ackSendByte.Size = New System.Drawing.Size(48, 16)
        Me.ackSendByte.TabIndex = 4
        Me.ackSendByte.Text = "n/a"
        Me.ackSendByte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "ACK/NACK"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ackWriteWord
        '
        Me.ackWriteWord.Enabled = False
        Me.ackWriteWord.Location = New System.Drawing.Point(16, 97)
        Me.ackWriteWord.Name = "ackWriteWord"
        Me.ackWriteWord.Size = New System.Drawing.Size(48, 16)
        Me.ackWriteWord.TabIndex = 4
        Me.ackWriteWord.Text = "n/a"
        Me.ackWriteWord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackWriteBlock
        '
        Me.ackWriteBlock.Enabled = False
        Me.ackWriteBlock.Location = New System.Drawing.Point(16, 120)
        Me.ackWriteBlock.Name = "ackWriteBlock"
        Me.ackWriteBlock.Size = New System.Drawing.Size(48, 16)
        Me.ackWriteBlock.TabIndex = 4
        Me.ackWriteBlock.Text = "n/a"
        Me.ackWriteBlock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackWriteByte
        '
        Me.ackWriteByte.Enabled = False
        Me.ackWriteByte.Location = New System.Drawing.Point(16, 76)
        Me.ackWriteByte.Name = "ackWriteByte"
        Me.ackWriteByte.Size = New System.Drawing.Size(48, 16)
        Me.ackWriteByte.TabIndex = 4
        Me.ackWriteByte.Text = "n/a"
        Me.ackWriteByte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackRxByte
        '
        Me.ackRxByte.Enabled = False
        Me.ackRxByte.Location = New System.Drawing.Point(17, 156)
        Me.ackRxByte.Name = "ackRxByte"
        Me.ackRxByte.Size = New System.Drawing.Size(48, 16)
        Me.ackRxByte.TabIndex = 4
        Me.ackRxByte.Text = "n/a"
        Me.ackRxByte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackReadByte
        '
        Me.ackReadByte.Enabled = False
        Me.ackReadByte.Location = New System.Drawing.Point(17, 185)
        Me.ackReadByte.Name = "ackReadByte"
        Me.ackReadByte.Size = New System.Drawing.Size(48, 16)
        Me.ackReadByte.TabIndex = 4
        Me.ackReadByte.Text = "n/a"
        Me.ackReadByte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackReadWord
        '
        Me.ackReadWord.Enabled = False
        Me.ackReadWord.Location = New System.Drawing.Point(17, 210)
        Me.ackReadWord.Name = "ackReadWord"
        Me.ackReadWord.Size = New System.Drawing.Size(48, 16)
        Me.ackReadWord.TabIndex = 4
        Me.ackReadWord.Text = "n/a"
        Me.ackReadWord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackReadBlock
        '
        Me.ackReadBlock.Enabled = False
        Me.ackReadBlock.Location = New System.Drawing.Point(18, 248)
        Me.ackReadBlock.Name = "ackReadBlock"
        Me.ackReadBlock.Size = New System.Drawing.Size(48, 16)
        Me.ackReadBlock.TabIndex = 4
        Me.ackReadBlock.Text = "n/a"
        Me.ackReadBlock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackProcessCall
        '
        Me.ackProcessCall.Enabled = False
        Me.ackProcessCall.Location = New System.Drawing.Point(18, 281)
        Me.ackProcessCall.Name = "ackProcessCall"
        Me.ackProcessCall.Size = New System.Drawing.Size(48, 16)
        Me.ackProcessCall.TabIndex = 4
        Me.ackProcessCall.Text = "n/a"
        Me.ackProcessCall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ackRbWbProcessCall
        '
        Me.ackRbWbProcessCall.Enabled = False
        Me.ackRbWbProcessCall.Location = New System.Drawing.Point(18, 346)
        Me.ackRbWbProcessCall.Name = "ackRbWbProcessCall"
        Me.ackRbWbProcessCall.Size = New System.Drawing.Size(48, 16)
        Me.ackRbWbProcessCall.TabIndex = 4
        Me.ackRbWbProcessCall.Text = "n/a"
        Me.ackRbWbProcessCall.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.dataWriteWordHi)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.dataWriteWordLow)
        Me.Panel3.Controls.Add(Me.dataWriteByte)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.dataSendByte)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.dataWriteBlock)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.dataRxByte)
        Me.Panel3.Controls.Add(Me.dataReadByte)
        Me.Panel3.Controls.Add(Me.dataReadWordHi)
        Me.Panel3.Controls.Add(Me.dataReadWordLow)
        Me.Panel3.Controls.Add(Me.dataReadBlock)
        Me.Panel3.Controls.Add(Me.dataLoFromProcessCall)
        Me.Panel3.Controls.Add(Me.dataFromRbWbProcessCall)
        Me.Panel3.Controls.Add(Me.dataHiFromProcessCall)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.dataToRbWbProcessCall)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.dataHiToProcessCall)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.dataLoToProcessCall)
        Me.Panel3.Controls.Add(Me.countFromRbWbProcessCall)
        Me.Panel3.Location = New System.Drawing.Point(245, 9)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(230, 389)
        Me.Panel3.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(41, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "h"
        '
        'dataWriteWordHi
        '
        Me.dataWriteWordHi.Enabled = False
        Me.dataWriteWordHi.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataWriteWordHi.Location = New System.Drawing.Point(9, 95)
        Me.dataWriteWordHi.Name = "dataWriteWordHi"
        Me.dataWriteWordHi.Size = New System.Drawing.Size(32, 20)
        Me.dataWriteWordHi.TabIndex = 2
        Me.dataWriteWordHi.Text = "00"
        '
        'Label10
        '
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(95, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 16)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "h"
        '
        'dataWriteWordLow
        '
        Me.dataWriteWordLow.Enabled = False
        Me.dataWriteWordLow.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataWriteWordLow.Location = New System.Drawing.Point(60, 95)
        Me.dataWriteWordLow.Name = "dataWriteWordLow"
        Me.dataWriteWordLow.Size = New System.Drawing.Size(32, 20)
        Me.dataWriteWordLow.TabIndex = 3
        Me.dataWriteWordLow.Text = "00"
        '
        'dataWriteByte
        '
        Me.dataWriteByte.Enabled = False
        Me.dataWriteByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataWriteByte.Location = New System.Drawing.Point(9, 74)
        Me.dataWriteByte.Name = "dataWriteByte"
        Me.dataWriteByte.Size = New System.Drawing.Size(32, 20)
        Me.dataWriteByte.TabIndex = 1
        Me.dataWriteByte.Text = "00"
        '
        'Label8
        '
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(41, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 16)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "h"
        '
        'dataSendByte
        '
        Me.dataSendByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataSendByte.Location = New System.Drawing.Point(9, 52)
        Me.dataSendByte.Name = "dataSendByte"
        Me.dataSendByte.Size = New System.Drawing.Size(32, 20)
        Me.dataSendByte.TabIndex = 0
        Me.dataSendByte.Text = "00"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(41, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "h"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Data"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'dataWriteBlock
        '
        Me.dataWriteBlock.Enabled = False
        Me.dataWriteBlock.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataWriteBlock.Location = New System.Drawing.Point(8, 116)
        Me.dataWriteBlock.Multiline = True
        Me.dataWriteBlock.Name = "dataWriteBlock"
        Me.dataWriteBlock.Size = New System.Drawing.Size(200, 36)
        Me.dataWriteBlock.TabIndex = 4
        Me.dataWriteBlock.Text = "00"
        '
        'Label11
        '
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(210, 128)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 16)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "h"
        '
        'dataRxByte
        '
        Me.dataRxByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataRxByte.Location = New System.Drawing.Point(8, 156)
        Me.dataRxByte.Name = "dataRxByte"
        Me.dataRxByte.Size = New System.Drawing.Size(32, 16)
        Me.dataRxByte.TabIndex = 0
        Me.dataRxByte.Text = "XXh"
        Me.dataRxByte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dataReadByte
        '
        Me.dataReadByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataReadByte.Location = New System.Drawing.Point(8, 187)
        Me.dataReadByte.Name = "dataReadByte"
        Me.dataReadByte.Size = New System.Drawing.Size(32, 16)
        Me.dataReadByte.TabIndex = 0
        Me.dataReadByte.Text = "XXh"
        '
        'dataReadWordHi
        '
        Me.dataReadWordHi.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataReadWordHi.Location = New System.Drawing.Point(8, 210)
        Me.dataReadWordHi.Name = "dataReadWordHi"
        Me.dataReadWordHi.Size = New System.Drawing.Size(32, 16)
        Me.dataReadWordHi.TabIndex = 0
        Me.dataReadWordHi.Text = "XXh"
        '
        'dataReadWordLow
        '
        Me.dataReadWordLow.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataReadWordLow.Location = New System.Drawing.Point(40, 210)
        Me.dataReadWordLow.Name = "dataReadWordLow"
        Me.dataReadWordLow.Size = New System.Drawing.Size(48, 16)
        Me.dataReadWordLow.TabIndex = 20
        Me.dataReadWordLow.Text = "XXh"
        '
        'dataReadBlock
        '
        Me.dataReadBlock.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataReadBlock.Location = New System.Drawing.Point(8, 233)
        Me.dataReadBlock.Name = "dataReadBlock"
        Me.dataReadBlock.Size = New System.Drawing.Size(216, 40)
        Me.dataReadBlock.TabIndex = 20
        Me.dataReadBlock.Text = "XXh"
        '
        'dataLoFromProcessCall
        '
        Me.dataLoFromProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataLoFromProcessCall.Location = New System.Drawing.Point(155, 283)
        Me.dataLoFromProcessCall.Name = "dataLoFromProcessCall"
        Me.dataLoFromProcessCall.Size = New System.Drawing.Size(32, 16)
        Me.dataLoFromProcessCall.TabIndex = 0
        Me.dataLoFromProcessCall.Text = "XXh"
        '
        'dataFromRbWbProcessCall
        '
        Me.dataFromRbWbProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataFromRbWbProcessCall.Location = New System.Drawing.Point(47, 364)
        Me.dataFromRbWbProcessCall.Name = "dataFromRbWbProcessCall"
        Me.dataFromRbWbProcessCall.Size = New System.Drawing.Size(152, 36)
        Me.dataFromRbWbProcessCall.TabIndex = 20
        Me.dataFromRbWbProcessCall.Text = "XXh"
        '
        'dataHiFromProcessCall
        '
        Me.dataHiFromProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataHiFromProcessCall.Location = New System.Drawing.Point(123, 283)
        Me.dataHiFromProcessCall.Name = "dataHiFromProcessCall"
        Me.dataHiFromProcessCall.Size = New System.Drawing.Size(32, 16)
        Me.dataHiFromProcessCall.TabIndex = 0
        Me.dataHiFromProcessCall.Text = "XXh"
        '
        'Label33
        '
        Me.Label33.Enabled = False
        Me.Label33.Location = New System.Drawing.Point(210, 339)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 16)
        Me.Label33.TabIndex = 23
        Me.Label33.Text = "h"
        '
        'dataToRbWbProcessCall
        '
        Me.dataToRbWbProcessCall.Enabled = False
        Me.dataToRbWbProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataToRbWbProcessCall.Location = New System.Drawing.Point(8, 328)
        Me.dataToRbWbProcessCall.Multiline = True
        Me.dataToRbWbProcessCall.Name = "dataToRbWbProcessCall"
        Me.dataToRbWbProcessCall.Size = New System.Drawing.Size(200, 35)
        Me.dataToRbWbProcessCall.TabIndex = 25
        Me.dataToRbWbProcessCall.Text = "00"
        '
        'Label37
        '
        Me.Label37.Enabled = False
        Me.Label37.Location = New System.Drawing.Point(37, 284)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 16)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "h"
        '
        'dataHiToProcessCall
        '
        Me.dataHiToProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataHiToProcessCall.Location = New System.Drawing.Point(7, 281)
        Me.dataHiToProcessCall.Name = "dataHiToProcessCall"
        Me.dataHiToProcessCall.Size = New System.Drawing.Size(32, 20)
        Me.dataHiToProcessCall.TabIndex = 21
        Me.dataHiToProcessCall.Text = "00"
        '
        'Label38
        '
        Me.Label38.Enabled = False
        Me.Label38.Location = New System.Drawing.Point(99, 283)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 16)
        Me.Label38.TabIndex = 23
        Me.Label38.Text = "h"
        '
        'dataLoToProcessCall
        '
        Me.dataLoToProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataLoToProcessCall.Location = New System.Drawing.Point(67, 281)
        Me.dataLoToProcessCall.Name = "dataLoToProcessCall"
        Me.dataLoToProcessCall.Size = New System.Drawing.Size(32, 20)
        Me.dataLoToProcessCall.TabIndex = 22
        Me.dataLoToProcessCall.Text = "00"
        '
        'countFromRbWbProcessCall
        '
        Me.countFromRbWbProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countFromRbWbProcessCall.Location = New System.Drawing.Point(7, 364)
        Me.countFromRbWbProcessCall.Name = "countFromRbWbProcessCall"
        Me.countFromRbWbProcessCall.Size = New System.Drawing.Size(32, 15)
        Me.countFromRbWbProcessCall.TabIndex = 0
        Me.countFromRbWbProcessCall.Text = "XXB"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.cmdWriteBlock)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.cmdWriteWord)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cmdWriteByte)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cmdReadByte)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.cmdReadWord)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.cmdReadBlock)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.cmdProcessCall)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.cmdRbWbProcessCall)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Location = New System.Drawing.Point(160, 9)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(83, 389)
        Me.Panel2.TabIndex = 7
        '
        'cmdWriteBlock
        '
        Me.cmdWriteBlock.Enabled = False
        Me.cmdWriteBlock.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWriteBlock.Location = New System.Drawing.Point(20, 120)
        Me.cmdWriteBlock.Name = "cmdWriteBlock"
        Me.cmdWriteBlock.Size = New System.Drawing.Size(32, 20)
        Me.cmdWriteBlock.TabIndex = 2
        Me.cmdWriteBlock.Text = "00"
        '
        'Label6
        '
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(52, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "h"
        '
        'cmdWriteWord
        '
        Me.cmdWriteWord.Enabled = False
        Me.cmdWriteWord.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWriteWord.Location = New System.Drawing.Point(20, 95)
        Me.cmdWriteWord.Name = "cmdWriteWord"
        Me.cmdWriteWord.Size = New System.Drawing.Size(32, 20)
        Me.cmdWriteWord.TabIndex = 1
        Me.cmdWriteWord.Text = "00"
        '
        'Label4
        '
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(52, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "h"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 32)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Command"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdWriteByte
        '
        Me.cmdWriteByte.Enabled = False
        Me.cmdWriteByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWriteByte.Location = New System.Drawing.Point(20, 74)
        Me.cmdWriteByte.Name = "cmdWriteByte"
        Me.cmdWriteByte.Size = New System.Drawing.Size(32, 20)
        Me.cmdWriteByte.TabIndex = 0
        Me.cmdWriteByte.Text = "00"
        '
        'Label5
        '
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(52, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "h"
        '
        'cmdReadByte
        '
        Me.cmdReadByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReadByte.Location = New System.Drawing.Point(21, 184)
        Me.cmdReadByte.Name = "cmdReadByte"
        Me.cmdReadByte.Size = New System.Drawing.Size(32, 20)
        Me.cmdReadByte.TabIndex = 0
        Me.cmdReadByte.Text = "00"
        '
        'Label31
        '
        Me.Label31.Enabled = False
        Me.Label31.Location = New System.Drawing.Point(53, 186)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 16)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "h"
        '
        'cmdReadWord
        '
        Me.cmdReadWord.Enabled = False
        Me.cmdReadWord.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReadWord.Location = New System.Drawing.Point(21, 208)
        Me.cmdReadWord.Name = "cmdReadWord"
        Me.cmdReadWord.Size = New System.Drawing.Size(32, 20)
        Me.cmdReadWord.TabIndex = 1
        Me.cmdReadWord.Text = "00"
        '
        'Label29
        '
        Me.Label29.Enabled = False
        Me.Label29.Location = New System.Drawing.Point(53, 210)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 16)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "h"
        '
        'cmdReadBlock
        '
        Me.cmdReadBlock.Enabled = False
        Me.cmdReadBlock.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReadBlock.Location = New System.Drawing.Point(21, 241)
        Me.cmdReadBlock.Name = "cmdReadBlock"
        Me.cmdReadBlock.Size = New System.Drawing.Size(32, 20)
        Me.cmdReadBlock.TabIndex = 2
        Me.cmdReadBlock.Text = "00"
        '
        'Label28
        '
        Me.Label28.Enabled = False
        Me.Label28.Location = New System.Drawing.Point(54, 243)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 16)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "h"
        '
        'cmdProcessCall
        '
        Me.cmdProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcessCall.Location = New System.Drawing.Point(22, 281)
        Me.cmdProcessCall.Name = "cmdProcessCall"
        Me.cmdProcessCall.Size = New System.Drawing.Size(32, 20)
        Me.cmdProcessCall.TabIndex = 0
        Me.cmdProcessCall.Text = "00"
        '
        'Label24
        '
        Me.Label24.Enabled = False
        Me.Label24.Location = New System.Drawing.Point(55, 285)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 16)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "h"
        '
        'cmdRbWbProcessCall
        '
        Me.cmdRbWbProcessCall.Enabled = False
        Me.cmdRbWbProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRbWbProcessCall.Location = New System.Drawing.Point(22, 344)
        Me.cmdRbWbProcessCall.Name = "cmdRbWbProcessCall"
        Me.cmdRbWbProcessCall.Size = New System.Drawing.Size(32, 20)
        Me.cmdRbWbProcessCall.TabIndex = 1
        Me.cmdRbWbProcessCall.Text = "00"
        '
        'Label19
        '
        Me.Label19.Enabled = False
        Me.Label19.Location = New System.Drawing.Point(56, 347)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 16)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "h"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.devAddrWriteWord)
        Me.Panel1.Controls.Add(Me.devAddrWriteBlock)
        Me.Panel1.Controls.Add(Me.devAddrSendByte)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.devAddrWriteByte)
        Me.Panel1.Controls.Add(Me.devAddrRxByte)
        Me.Panel1.Controls.Add(Me.devAddrReadByte)
        Me.Panel1.Controls.Add(Me.devAddrReadWord)
        Me.Panel1.Controls.Add(Me.devAddrReadBlock)
        Me.Panel1.Controls.Add(Me.devAddrProcessCall)
        Me.Panel1.Controls.Add(Me.devAddrRbWbProcessCall)
        Me.Panel1.Location = New System.Drawing.Point(86, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(72, 389)
        Me.Panel1.TabIndex = 6
        '
        'devAddrWriteWord
        '
        Me.devAddrWriteWord.Enabled = False
        Me.devAddrWriteWord.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrWriteWord.Location = New System.Drawing.Point(16, 96)
        Me.devAddrWriteWord.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrWriteWord.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrWriteWord.Name = "devAddrWriteWord"
        Me.devAddrWriteWord.Size = New System.Drawing.Size(40, 20)
        Me.devAddrWriteWord.TabIndex = 2
        Me.devAddrWriteWord.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrWriteBlock
        '
        Me.devAddrWriteBlock.Enabled = False
        Me.devAddrWriteBlock.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrWriteBlock.Location = New System.Drawing.Point(16, 120)
        Me.devAddrWriteBlock.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrWriteBlock.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrWriteBlock.Name = "devAddrWriteBlock"
        Me.devAddrWriteBlock.Size = New System.Drawing.Size(40, 20)
        Me.devAddrWriteBlock.TabIndex = 3
        Me.devAddrWriteBlock.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrSendByte
        '
        Me.devAddrSendByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrSendByte.Location = New System.Drawing.Point(16, 52)
        Me.devAddrSendByte.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrSendByte.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrSendByte.Name = "devAddrSendByte"
        Me.devAddrSendByte.Size = New System.Drawing.Size(40, 20)
        Me.devAddrSendByte.TabIndex = 0
        Me.devAddrSendByte.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 32)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Device Address"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'devAddrWriteByte
        '
        Me.devAddrWriteByte.Enabled = False
        Me.devAddrWriteByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrWriteByte.Location = New System.Drawing.Point(16, 74)
        Me.devAddrWriteByte.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrWriteByte.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrWriteByte.Name = "devAddrWriteByte"
        Me.devAddrWriteByte.Size = New System.Drawing.Size(40, 20)
        Me.devAddrWriteByte.TabIndex = 1
        Me.devAddrWriteByte.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrRxByte
        '
        Me.devAddrRxByte.Enabled = False
        Me.devAddrRxByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrRxByte.Location = New System.Drawing.Point(16, 154)
        Me.devAddrRxByte.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrRxByte.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrRxByte.Name = "devAddrRxByte"
        Me.devAddrRxByte.Size = New System.Drawing.Size(40, 20)
        Me.devAddrRxByte.TabIndex = 3
        Me.devAddrRxByte.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrReadByte
        '
        Me.devAddrReadByte.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrReadByte.Location = New System.Drawing.Point(15, 182)
        Me.devAddrReadByte.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrReadByte.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrReadByte.Name = "devAddrReadByte"
        Me.devAddrReadByte.Size = New System.Drawing.Size(40, 20)
        Me.devAddrReadByte.TabIndex = 0
        Me.devAddrReadByte.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrReadWord
        '
        Me.devAddrReadWord.Enabled = False
        Me.devAddrReadWord.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrReadWord.Location = New System.Drawing.Point(15, 208)
        Me.devAddrReadWord.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrReadWord.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrReadWord.Name = "devAddrReadWord"
        Me.devAddrReadWord.Size = New System.Drawing.Size(40, 20)
        Me.devAddrReadWord.TabIndex = 1
        Me.devAddrReadWord.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrReadBlock
        '
        Me.devAddrReadBlock.Enabled = False
        Me.devAddrReadBlock.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrReadBlock.Location = New System.Drawing.Point(15, 241)
        Me.devAddrReadBlock.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrReadBlock.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrReadBlock.Name = "devAddrReadBlock"
        Me.devAddrReadBlock.Size = New System.Drawing.Size(40, 20)
        Me.devAddrReadBlock.TabIndex = 2
        Me.devAddrReadBlock.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrProcessCall
        '
        Me.devAddrProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrProcessCall.Location = New System.Drawing.Point(14, 283)
        Me.devAddrProcessCall.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrProcessCall.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrProcessCall.Name = "devAddrProcessCall"
        Me.devAddrProcessCall.Size = New System.Drawing.Size(40, 20)
        Me.devAddrProcessCall.TabIndex = 3
        Me.devAddrProcessCall.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrRbWbProcessCall
        '
        Me.devAddrRbWbProcessCall.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrRbWbProcessCall.Location = New System.Drawing.Point(16, 344)
        Me.devAddrRbWbProcessCall.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrRbWbProcessCall.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrRbWbProcessCall.Name = "devAddrRbWbProcessCall"
        Me.devAddrRbWbProcessCall.Size = New System.Drawing.Size(40, 20)
        Me.devAddrRbWbProcessCall.TabIndex = 0
        Me.devAddrRbWbProcessCall.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rbWriteByte
        '
        Me.rbWriteByte.Location = New System.Drawing.Point(10, 85)
        Me.rbWriteByte.Name = "rbWriteByte"
        Me.rbWriteByte.Size = New System.Drawing.Size(80, 16)
        Me.rbWriteByte.TabIndex = 1
        Me.rbWriteByte.Text = "Write Byte"
        '
        'rbWriteWord
        '
        Me.rbWriteWord.Location = New System.Drawing.Point(10, 108)
        Me.rbWriteWord.Name = "rbWriteWord"
        Me.rbWriteWord.Size = New System.Drawing.Size(80, 16)
        Me.rbWriteWord.TabIndex = 2
        Me.rbWriteWord.Text = "Write Word"
        '
        'rbWriteBlock
        '
        Me.rbWriteBlock.Location = New System.Drawing.Point(10, 132)
        Me.rbWriteBlock.Name = "rbWriteBlock"
        Me.rbWriteBlock.Size = New System.Drawing.Size(80, 16)
        Me.rbWriteBlock.TabIndex = 3
        Me.rbWriteBlock.Text = "Write Block"
        '
        'rbRxByte
        '
        Me.rbRxByte.Location = New System.Drawing.Point(10, 157)
        Me.rbRxByte.Name = "rbRxByte"
        Me.rbRxByte.Size = New System.Drawing.Size(80, 32)
        Me.rbRxByte.TabIndex = 0
        Me.rbRxByte.Text = "Receive Byte"
        '
        'rbReadByte
        '
        Me.rbReadByte.Location = New System.Drawing.Point(10, 192)
        Me.rbReadByte.Name = "rbReadByte"
        Me.rbReadByte.Size = New System.Drawing.Size(80, 16)
        Me.rbReadByte.TabIndex = 0
        Me.rbReadByte.Text = "Read Byte"
        '
        'rbReadWord
        '
        Me.rbReadWord.Location = New System.Drawing.Point(10, 219)
        Me.rbReadWord.Name = "rbReadWord"
        Me.rbReadWord.Size = New System.Drawing.Size(80, 16)
        Me.rbReadWord.TabIndex = 1
        Me.rbReadWord.Text = "Read Word"
        '
        'rbReadBlock
        '
        Me.rbReadBlock.Location = New System.Drawing.Point(10, 251)
        Me.rbReadBlock.Name = "rbReadBlock"
        Me.rbReadBlock.Size = New System.Drawing.Size(80, 16)
        Me.rbReadBlock.TabIndex = 2
        Me.rbReadBlock.Text = "Read Block"
        '
        'rbProcessCall
        '
        Me.rbProcessCall.Location = New System.Drawing.Point(10, 285)
        Me.rbProcessCall.Name = "rbProcessCall"
        Me.rbProcessCall.Size = New System.Drawing.Size(64, 32)
        Me.rbProcessCall.TabIndex = 0
        Me.rbProcessCall.Text = "Process Call"
        '
        'rbRbWbProcessCall
        '
        Me.rbRbWbProcessCall.Location = New System.Drawing.Point(8, 334)
        Me.rbRbWbProcessCall.Name = "rbRbWbProcessCall"
        Me.rbRbWbProcessCall.Size = New System.Drawing.Size(72, 64)
        Me.rbRbWbProcessCall.TabIndex = 0
        Me.rbRbWbProcessCall.Text = "Rd Block/ Wr Block/ Process Call"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mmFileDebug, Me.MenuItem7, Me.mmFilePecEnabled, Me.mmBusSpeed, Me.MenuItem5, Me.mmUpdateUsbFirmware, Me.mmValidateUsbFirmware, Me.MenuItem3, Me.mmFileExit})
        Me.MenuItem1.Text = "&File"
        '
        'mmFileDebug
        '
        Me.mmFileDebug.Index = 0
        Me.mmFileDebug.Text = "Capture Debug Output"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.Text = "-"
        '
        'mmFilePecEnabled
        '
        Me.mmFilePecEnabled.Checked = True
        Me.mmFilePecEnabled.Index = 2
        Me.mmFilePecEnabled.Text = "&PEC Enabled"
        '
        'mmBusSpeed
        '
        Me.mmBusSpeed.Index = 3
        Me.mmBusSpeed.Text = "400KHz bus speed"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "-"
        '
        'mmUpdateUsbFirmware
        '
        Me.mmUpdateUsbFirmware.Index = 5
        Me.mmUpdateUsbFirmware.Text = "Update USB Firmware..."
        '
        'mmValidateUsbFirmware
        '
        Me.mmValidateUsbFirmware.Index = 6
        Me.mmValidateUsbFirmware.Text = "Validate USB Firmware..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 7
        Me.MenuItem3.Text = "-"
        '
        'mmFileExit
        '
        Me.mmFileExit.Index = 8
        Me.mmFileExit.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mmEditCopy, Me.mmEditCut, Me.mmEditPaste})
        Me.MenuItem2.Text = "&Edit"
        '
        'mmEditCopy
        '
        Me.mmEditCopy.Index = 0
        Me.mmEditCopy.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.mmEditCopy.Text = "&Copy"
        '
        'mmEditCut
        '
        Me.mmEditCut.Index = 1
        Me.mmEditCut.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.mmEditCut.Text = "C&ut"
        '
        'mmEditPaste
        '
        Me.mmEditPaste.Index = 2
        Me.mmEditPaste.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.mmEditPaste.Text = "&Paste"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mmHelpAbout})
        Me.MenuItem4.Text = "Help"
        '
        'mmHelpAbout
        '
        Me.mmHelpAbout.Index = 0
        Me.mmHelpAbout.Text = "About..."
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.csControlSet)
        Me.Panel9.Controls.Add(Me.csControlGet)
        Me.Panel9.Controls.Add(Me.Label22)
        Me.Panel9.Controls.Add(Me.csControl5)
        Me.Panel9.Controls.Add(Me.csControl4)
        Me.Panel9.Controls.Add(Me.csControl3)
        Me.Panel9.Controls.Add(Me.csControl2)
        Me.Panel9.Controls.Add(Me.csControl1)
        Me.Panel9.Location = New System.Drawing.Point(248, 72)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(376, 60)
        Me.Panel9.TabIndex = 0
        '
        'csControlSet
        '
        Me.csControlSet.Location = New System.Drawing.Point(251, 32)
        Me.csControlSet.Name = "csControlSet"
        Me.csControlSet.Size = New System.Drawing.Size(32, 24)
        Me.csControlSet.TabIndex = 1
        Me.csControlSet.Text = "Set"
        '
        'csControlGet
        '
        Me.csControlGet.Location = New System.Drawing.Point(213, 32)
        Me.csControlGet.Name = "csControlGet"
        Me.csControlGet.Size = New System.Drawing.Size(32, 24)
        Me.csControlGet.TabIndex = 1
        Me.csControlGet.Text = "Get"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(4, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(180, 16)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "PMBus CONTROL (1-5)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'csControl5
        '
        Me.csControl5.Location = New System.Drawing.Point(166, 35)
        Me.csControl5.Name = "csControl5"
        Me.csControl5.Size = New System.Drawing.Size(34, 15)
        Me.csControl5.TabIndex = 0
        Me.csControl5.Text = "5"
        '
        'csControl4
        '
        Me.csControl4.Location = New System.Drawing.Point(126, 35)
        Me.csControl4.Name = "csControl4"
        Me.csControl4.Size = New System.Drawing.Size(34, 15)
        Me.csControl4.TabIndex = 0
        Me.csControl4.Text = "4"
        '
        'csControl3
        '
        Me.csControl3.Location = New System.Drawing.Point(86, 35)
        Me.csControl3.Name = "csControl3"
        Me.csControl3.Size = New System.Drawing.Size(34, 15)
        Me.csControl3.TabIndex = 0
        Me.csControl3.Text = "3"
        '
        'csControl2
        '
        Me.csControl2.Location = New System.Drawing.Point(46, 35)
        Me.csControl2.Name = "csControl2"
        Me.csControl2.Size = New System.Drawing.Size(34, 15)
        Me.csControl2.TabIndex = 0
        Me.csControl2.Text = "2"
        '
        'csControl1
        '
        Me.csControl1.Location = New System.Drawing.Point(6, 35)
        Me.csControl1.Name = "csControl1"
        Me.csControl1.Size = New System.Drawing.Size(34, 15)
        Me.csControl1.TabIndex = 0
        Me.csControl1.Text = "1"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.csInputGet)
        Me.Panel10.Controls.Add(Me.Label23)
        Me.Panel10.Controls.Add(Me.csAlert)
        Me.Panel10.Location = New System.Drawing.Point(88, 72)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(155, 60)
        Me.Panel10.TabIndex = 2
        '
        'csInputGet
        '
        Me.csInputGet.Location = New System.Drawing.Point(112, 32)
        Me.csInputGet.Name = "csInputGet"
        Me.csInputGet.Size = New System.Drawing.Size(32, 24)
        Me.csInputGet.TabIndex = 1
        Me.csInputGet.Text = "Get"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(4, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(126, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "PMBus ALERT"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'csAlert
        '
        Me.csAlert.Enabled = False
        Me.csAlert.Location = New System.Drawing.Point(6, 35)
        Me.csAlert.Name = "csAlert"
        Me.csAlert.Size = New System.Drawing.Size(130, 16)
        Me.csAlert.TabIndex = 0
        Me.csAlert.Text = "ALERT (asserted)"
        '
        'sb
        '
        Me.sb.Location = New System.Drawing.Point(0, 818)
        Me.sb.Name = "sb"
        Me.sb.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbStatus})
        Me.sb.ShowPanels = True
        Me.sb.Size = New System.Drawing.Size(648, 19)
        Me.sb.TabIndex = 4
        '
        'sbStatus
        '
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.Text = "USB Bridge not found"
        Me.sbStatus.Width = 650
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Panel13)
        Me.GroupBox4.Controls.Add(Me.Panel11)
        Me.GroupBox4.Controls.Add(Me.pmbusSend)
        Me.GroupBox4.Controls.Add(Me.Panel12)
        Me.GroupBox4.Controls.Add(Me.Panel14)
        Me.GroupBox4.Controls.Add(Me.Panel10)
        Me.GroupBox4.Controls.Add(Me.Panel9)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 538)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(632, 145)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "PMBus"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 32)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Group Command"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.Controls.Add(Me.cmdGroupCommand)
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Location = New System.Drawing.Point(160, 16)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(83, 48)
        Me.Panel13.TabIndex = 11
        '
        'cmdGroupCommand
        '
        Me.cmdGroupCommand.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGroupCommand.Location = New System.Drawing.Point(16, 16)
        Me.cmdGroupCommand.Name = "cmdGroupCommand"
        Me.cmdGroupCommand.Size = New System.Drawing.Size(32, 20)
        Me.cmdGroupCommand.TabIndex = 2
        Me.cmdGroupCommand.Text = "00"
        '
        'Label13
        '
        Me.Label13.Enabled = False
        Me.Label13.Location = New System.Drawing.Point(54, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 16)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "h"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.Controls.Add(Me.devAddrGroupCommand)
        Me.Panel11.Location = New System.Drawing.Point(87, 16)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(72, 48)
        Me.Panel11.TabIndex = 6
        '
        'devAddrGroupCommand
        '
        Me.devAddrGroupCommand.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrGroupCommand.Location = New System.Drawing.Point(16, 16)
        Me.devAddrGroupCommand.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrGroupCommand.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrGroupCommand.Name = "devAddrGroupCommand"
        Me.devAddrGroupCommand.Size = New System.Drawing.Size(40, 20)
        Me.devAddrGroupCommand.TabIndex = 1
        Me.devAddrGroupCommand.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'pmbusSend
        '
        Me.pmbusSend.Location = New System.Drawing.Point(568, 40)
        Me.pmbusSend.Name = "pmbusSend"
        Me.pmbusSend.Size = New System.Drawing.Size(56, 24)
        Me.pmbusSend.TabIndex = 10
        Me.pmbusSend.Text = "Send"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.Controls.Add(Me.ackGroupCommand)
        Me.Panel12.Location = New System.Drawing.Point(476, 16)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(88, 48)
        Me.Panel12.TabIndex = 9
        '
        'ackGroupCommand
        '
        Me.ackGroupCommand.Enabled = False
        Me.ackGroupCommand.Location = New System.Drawing.Point(16, 16)
        Me.ackGroupCommand.Name = "ackGroupCommand"
        Me.ackGroupCommand.Size = New System.Drawing.Size(48, 16)
        Me.ackGroupCommand.TabIndex = 4
        Me.ackGroupCommand.Text = "n/a"
        Me.ackGroupCommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.Controls.Add(Me.gcLastSegment)
        Me.Panel14.Controls.Add(Me.Label39)
        Me.Panel14.Controls.Add(Me.dataGroupCommand)
        Me.Panel14.Location = New System.Drawing.Point(244, 16)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(230, 48)
        Me.Panel14.TabIndex = 8
        '
        'gcLastSegment
        '
        Me.gcLastSegment.AutoSize = True
        Me.gcLastSegment.Location = New System.Drawing.Point(8, 7)
        Me.gcLastSegment.Name = "gcLastSegment"
        Me.gcLastSegment.Size = New System.Drawing.Size(91, 17)
        Me.gcLastSegment.TabIndex = 26
        Me.gcLastSegment.Text = "Last Segment"
        Me.gcLastSegment.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Enabled = False
        Me.Label39.Location = New System.Drawing.Point(211, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 16)
        Me.Label39.TabIndex = 23
        Me.Label39.Text = "h"
        '
        'dataGroupCommand
        '
        Me.dataGroupCommand.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataGroupCommand.Location = New System.Drawing.Point(8, 26)
        Me.dataGroupCommand.Multiline = True
        Me.dataGroupCommand.Name = "dataGroupCommand"
        Me.dataGroupCommand.Size = New System.Drawing.Size(200, 18)
        Me.dataGroupCommand.TabIndex = 25
        Me.dataGroupCommand.Text = "00"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.i2cSend)
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel8)
        Me.GroupBox2.Controls.Add(Me.rbI2cWrite)
        Me.GroupBox2.Controls.Add(Me.rbI2cRead)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(632, 128)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "I2C"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.i2cReadLength)
        Me.Panel5.Location = New System.Drawing.Point(160, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(83, 112)
        Me.Panel5.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(13, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 22)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Length"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'i2cReadLength
        '
        Me.i2cReadLength.Enabled = False
        Me.i2cReadLength.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.i2cReadLength.Location = New System.Drawing.Point(20, 71)
        Me.i2cReadLength.Name = "i2cReadLength"
        Me.i2cReadLength.Size = New System.Drawing.Size(32, 20)
        Me.i2cReadLength.TabIndex = 2
        Me.i2cReadLength.Text = "01"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.devAddrI2cWrite)
        Me.Panel6.Controls.Add(Me.devAddrI2cRead)
        Me.Panel6.Location = New System.Drawing.Point(87, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(72, 112)
        Me.Panel6.TabIndex = 12
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 32)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Device Address"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'devAddrI2cWrite
        '
        Me.devAddrI2cWrite.Enabled = False
        Me.devAddrI2cWrite.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrI2cWrite.Location = New System.Drawing.Point(16, 39)
        Me.devAddrI2cWrite.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrI2cWrite.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrI2cWrite.Name = "devAddrI2cWrite"
        Me.devAddrI2cWrite.Size = New System.Drawing.Size(40, 20)
        Me.devAddrI2cWrite.TabIndex = 1
        Me.devAddrI2cWrite.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'devAddrI2cRead
        '
        Me.devAddrI2cRead.Enabled = False
        Me.devAddrI2cRead.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devAddrI2cRead.Location = New System.Drawing.Point(16, 72)
        Me.devAddrI2cRead.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.devAddrI2cRead.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.devAddrI2cRead.Name = "devAddrI2cRead"
        Me.devAddrI2cRead.Size = New System.Drawing.Size(40, 20)
        Me.devAddrI2cRead.TabIndex = 1
        Me.devAddrI2cRead.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'i2cSend
        '
        Me.i2cSend.Location = New System.Drawing.Point(568, 96)
        Me.i2cSend.Name = "i2cSend"
        Me.i2cSend.Size = New System.Drawing.Size(56, 24)
        Me.i2cSend.TabIndex = 15
        Me.i2cSend.Text = "Send"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.i2cWriteAck)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.i2cReadAck)
        Me.Panel7.Location = New System.Drawing.Point(476, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(88, 112)
        Me.Panel7.TabIndex = 14
        '
        'i2cWriteAck
        '
        Me.i2cWriteAck.Enabled = False
        Me.i2cWriteAck.Location = New System.Drawing.Point(16, 41)
        Me.i2cWriteAck.Name = "i2cWriteAck"
        Me.i2cWriteAck.Size = New System.Drawing.Size(48, 16)
        Me.i2cWriteAck.TabIndex = 4
        Me.i2cWriteAck.Text = "n/a"
        Me.i2cWriteAck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(4, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "ACK/NACK"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'i2cReadAck
        '
        Me.i2cReadAck.Enabled = False
        Me.i2cReadAck.Location = New System.Drawing.Point(16, 76)
        Me.i2cReadAck.Name = "i2cReadAck"
        Me.i2cReadAck.Size = New System.Drawing.Size(48, 16)
        Me.i2cReadAck.TabIndex = 4
        Me.i2cReadAck.Text = "n/a"
        Me.i2cReadAck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.Label30)
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.i2cReadCommand)
        Me.Panel8.Controls.Add(Me.Label17)
        Me.Panel8.Controls.Add(Me.i2cWriteData)
        Me.Panel8.Controls.Add(Me.Label21)
        Me.Panel8.Controls.Add(Me.i2cReadData)
        Me.Panel8.Controls.Add(Me.i2cWriteCommand)
        Me.Panel8.Controls.Add(Me.Label16)
        Me.Panel8.Location = New System.Drawing.Point(244, 8)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(230, 112)
        Me.Panel8.TabIndex = 13
        '
        'Label30
        '
        Me.Label30.Enabled = False
        Me.Label30.Location = New System.Drawing.Point(40, 74)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 16)
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "h"
        '
        'Label27
        '
        Me.Label27.Enabled = False
        Me.Label27.Location = New System.Drawing.Point(39, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 16)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "h"
        '
        'i2cReadCommand
        '
        Me.i2cReadCommand.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.i2cReadCommand.Location = New System.Drawing.Point(8, 72)
        Me.i2cReadCommand.Name = "i2cReadCommand"
        Me.i2cReadCommand.Size = New System.Drawing.Size(32, 20)
        Me.i2cReadCommand.TabIndex = 26
        Me.i2cReadCommand.Text = "01"
        '
        'Label17
        '
        Me.Label17.Enabled = False
        Me.Label17.Location = New System.Drawing.Point(211, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "h"
        '
        'i2cWriteData
        '
        Me.i2cWriteData.Enabled = False
        Me.i2cWriteData.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.i2cWriteData.Location = New System.Drawing.Point(56, 34)
        Me.i2cWriteData.Multiline = True
        Me.i2cWriteData.Name = "i2cWriteData"
        Me.i2cWriteData.Size = New System.Drawing.Size(152, 30)
        Me.i2cWriteData.TabIndex = 25
        Me.i2cWriteData.Text = "00"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(80, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Data"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'i2cReadData
        '
        Me.i2cReadData.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.i2cReadData.Location = New System.Drawing.Point(64, 71)
        Me.i2cReadData.Name = "i2cReadData"
        Me.i2cReadData.Size = New System.Drawing.Size(144, 34)
        Me.i2cReadData.TabIndex = 20
        Me.i2cReadData.Text = "XXh"
        '
        'i2cWriteCommand
        '
        Me.i2cWriteCommand.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.i2cWriteCommand.Location = New System.Drawing.Point(8, 39)
        Me.i2cWriteCommand.Name = "i2cWriteCommand"
        Me.i2cWriteCommand.Size = New System.Drawing.Size(32, 20)
        Me.i2cWriteCommand.TabIndex = 26
        Me.i2cWriteCommand.Text = "01"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Cmd"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'rbI2cWrite
        '
        Me.rbI2cWrite.Checked = True
        Me.rbI2cWrite.Location = New System.Drawing.Point(12, 48)
        Me.rbI2cWrite.Name = "rbI2cWrite"
        Me.rbI2cWrite.Size = New System.Drawing.Size(80, 16)
        Me.rbI2cWrite.TabIndex = 1
        Me.rbI2cWrite.TabStop = True
        Me.rbI2cWrite.Text = "I2C Write"
        '
        'rbI2cRead
        '
        Me.rbI2cRead.Location = New System.Drawing.Point(12, 87)
        Me.rbI2cRead.Name = "rbI2cRead"
        Me.rbI2cRead.Size = New System.Drawing.Size(80, 16)
        Me.rbI2cRead.TabIndex = 1
        Me.rbI2cRead.Text = "I2C Read"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.b7Read)
        Me.GroupBox3.Controls.Add(Me.b6Read)
        Me.GroupBox3.Controls.Add(Me.b5Read)
        Me.GroupBox3.Controls.Add(Me.b4Read)
        Me.GroupBox3.Controls.Add(Me.b3Read)
        Me.GroupBox3.Controls.Add(Me.b2Read)
        Me.GroupBox3.Controls.Add(Me.b1Read)
        Me.GroupBox3.Controls.Add(Me.b0Read)
        Me.GroupBox3.Controls.Add(Me.gpioButton)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.b0Data)
        Me.GroupBox3.Controls.Add(Me.b1Data)
        Me.GroupBox3.Controls.Add(Me.b2Data)
        Me.GroupBox3.Controls.Add(Me.b3Data)
        Me.GroupBox3.Controls.Add(Me.b4Data)
        Me.GroupBox3.Controls.Add(Me.b5Data)
        Me.GroupBox3.Controls.Add(Me.b6Data)
        Me.GroupBox3.Controls.Add(Me.b7Data)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 687)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(448, 76)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GPIO"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(48, 16)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Read:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(56, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "b7"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b7Read
        '
        Me.b7Read.Location = New System.Drawing.Point(64, 24)
        Me.b7Read.Name = "b7Read"
        Me.b7Read.Size = New System.Drawing.Size(16, 16)
        Me.b7Read.TabIndex = 0
        '
        'b6Read
        '
        Me.b6Read.Location = New System.Drawing.Point(104, 24)
        Me.b6Read.Name = "b6Read"
        Me.b6Read.Size = New System.Drawing.Size(16, 16)
        Me.b6Read.TabIndex = 0
        '
        'b5Read
        '
        Me.b5Read.Location = New System.Drawing.Point(144, 24)
        Me.b5Read.Name = "b5Read"
        Me.b5Read.Size = New System.Drawing.Size(16, 16)
        Me.b5Read.TabIndex = 0
        '
        'b4Read
        '
        Me.b4Read.Location = New System.Drawing.Point(184, 24)
        Me.b4Read.Name = "b4Read"
        Me.b4Read.Size = New System.Drawing.Size(16, 16)
        Me.b4Read.TabIndex = 0
        '
        'b3Read
        '
        Me.b3Read.Location = New System.Drawing.Point(224, 24)
        Me.b3Read.Name = "b3Read"
        Me.b3Read.Size = New System.Drawing.Size(16, 16)
        Me.b3Read.TabIndex = 0
        '
        'b2Read
        '
        Me.b2Read.Location = New System.Drawing.Point(264, 24)
        Me.b2Read.Name = "b2Read"
        Me.b2Read.Size = New System.Drawing.Size(16, 16)
        Me.b2Read.TabIndex = 0
        '
        'b1Read
        '
        Me.b1Read.Location = New System.Drawing.Point(304, 24)
        Me.b1Read.Name = "b1Read"
        Me.b1Read.Size = New System.Drawing.Size(16, 16)
        Me.b1Read.TabIndex = 0
        '
        'b0Read
        '
        Me.b0Read.Location = New System.Drawing.Point(344, 24)
        Me.b0Read.Name = "b0Read"
        Me.b0Read.Size = New System.Drawing.Size(16, 16)
        Me.b0Read.TabIndex = 0
        '
        'gpioButton
        '
        Me.gpioButton.Location = New System.Drawing.Point(372, 44)
        Me.gpioButton.Name = "gpioButton"
        Me.gpioButton.Size = New System.Drawing.Size(72, 24)
        Me.gpioButton.TabIndex = 1
        Me.gpioButton.Text = "Read/Write"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(96, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 16)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "b6"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(136, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 16)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "b5"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(176, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 16)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "b4"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(216, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 16)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "b3"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(254, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(33, 16)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "b2"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(296, 8)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 16)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "b1"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(336, 8)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 16)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "b0"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(7, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 16)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "Write:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b0Data
        '
        Me.b0Data.Location = New System.Drawing.Point(344, 48)
        Me.b0Data.Name = "b0Data"
        Me.b0Data.Size = New System.Drawing.Size(16, 16)
        Me.b0Data.TabIndex = 0
        '
        'b1Data
        '
        Me.b1Data.Location = New System.Drawing.Point(304, 48)
        Me.b1Data.Name = "b1Data"
        Me.b1Data.Size = New System.Drawing.Size(16, 16)
        Me.b1Data.TabIndex = 0
        '
        'b2Data
        '
        Me.b2Data.Location = New System.Drawing.Point(264, 48)
        Me.b2Data.Name = "b2Data"
        Me.b2Data.Size = New System.Drawing.Size(16, 16)
        Me.b2Data.TabIndex = 0
        '
        'b3Data
        '
        Me.b3Data.Location = New System.Drawing.Point(224, 48)
        Me.b3Data.Name = "b3Data"
        Me.b3Data.Size = New System.Drawing.Size(16, 16)
        Me.b3Data.TabIndex = 0
        '
        'b4Data
        '
        Me.b4Data.Location = New System.Drawing.Point(184, 48)
        Me.b4Data.Name = "b4Data"
        Me.b4Data.Size = New System.Drawing.Size(16, 16)
        Me.b4Data.TabIndex = 0
        '
        'b5Data
        '
        Me.b5Data.Location = New System.Drawing.Point(144, 48)
        Me.b5Data.Name = "b5Data"
        Me.b5Data.Size = New System.Drawing.Size(16, 16)
        Me.b5Data.TabIndex = 0
        '
        'b6Data
        '
        Me.b6Data.Location = New System.Drawing.Point(104, 48)
        Me.b6Data.Name = "b6Data"
        Me.b6Data.Size = New System.Drawing.Size(16, 16)
        Me.b6Data.TabIndex = 0
        '
        'b7Data
        '
        Me.b7Data.Location = New System.Drawing.Point(64, 48)
        Me.b7Data.Name = "b7Data"
        Me.b7Data.Size = New System.Drawing.Size(16, 16)
        Me.b7Data.TabIndex = 0
        '
        'updateUsbFirmwareOpenDialog
        '
        Me.updateUsbFirmwareOpenDialog.DefaultExt = "*.bin"
        Me.updateUsbFirmwareOpenDialog.Filter = "Hex Files|*.bin|All Files|*.*"
        Me.updateUsbFirmwareOpenDialog.Title = "Update USB Adapter"
        '
        'verifyUsbFirmwareOpenDialog
        '
        Me.verifyUsbFirmwareOpenDialog.Filter = "Hex Files|*.bin|All Files|*.*"
        Me.verifyUsbFirmwareOpenDialog.Title = "Verify hex file"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.puSetButton)
        Me.GroupBox5.Controls.Add(Me.pu0Ohm)
        Me.GroupBox5.Controls.Add(Me.pu22kOhm)
        Me.GroupBox5.Controls.Add(Me.pu11kOhm)
        Me.GroupBox5.Controls.Add(Me.pu668Ohm)
        Me.GroupBox5.Location = New System.Drawing.Point(464, 687)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(176, 125)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Pull-up Resistors"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(24, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(94, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "SDA/SCL/ALERT"
        '
        'puSetButton
        '
        Me.puSetButton.Location = New System.Drawing.Point(136, 98)
        Me.puSetButton.Name = "puSetButton"
        Me.puSetButton.Size = New System.Drawing.Size(32, 24)
        Me.puSetButton.TabIndex = 1
        Me.puSetButton.Text = "Set"
        '
        'pu0Ohm
        '
        Me.pu0Ohm.Location = New System.Drawing.Point(24, 40)
        Me.pu0Ohm.Name = "pu0Ohm"
        Me.pu0Ohm.Size = New System.Drawing.Size(96, 24)
        Me.pu0Ohm.TabIndex = 0
        Me.pu0Ohm.Text = "0 (open-drain)"
        '
        'pu22kOhm
        '
        Me.pu22kOhm.Checked = True
        Me.pu22kOhm.Location = New System.Drawing.Point(24, 58)
        Me.pu22kOhm.Name = "pu22kOhm"
        Me.pu22kOhm.Size = New System.Drawing.Size(96, 29)
        Me.pu22kOhm.TabIndex = 0
        Me.pu22kOhm.TabStop = True
        Me.pu22kOhm.Text = "2.2K ohm"
        '
        'pu11kOhm
        '
        Me.pu11kOhm.Location = New System.Drawing.Point(24, 80)
        Me.pu11kOhm.Name = "pu11kOhm"
        Me.pu11kOhm.Size = New System.Drawing.Size(95, 27)
        Me.pu11kOhm.TabIndex = 0
        Me.pu11kOhm.Text = "1.1K ohm"
        '
        'pu668Ohm
        '
        Me.pu668Ohm.Location = New System.Drawing.Point(24, 106)
        Me.pu668Ohm.Name = "pu668Ohm"
        Me.pu668Ohm.Size = New System.Drawing.Size(96, 16)
        Me.pu668Ohm.TabIndex = 0
        Me.pu668Ohm.Text = "668 ohm"
        '
        'captureDebugSaveDialog
        '
        Me.captureDebugSaveDialog.DefaultExt = "*.txt"
        Me.captureDebugSaveDialog.FileName = "debugOutput.txt"
        Me.captureDebugSaveDialog.Filter = "Text Files|*.txt|All Files|*.*"
        Me.captureDebugSaveDialog.Title = "Debug output filename"
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 837)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.sb)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Main"
        Me.Text = "USB Adapter EVM"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.devAddrWriteWord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrWriteBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrSendByte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrWriteByte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrRxByte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrReadByte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrReadWord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrReadBlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrProcessCall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrRbWbProcessCall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.sbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        CType(Me.devAddrGroupCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.devAddrI2cWrite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAddrI2cRead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
