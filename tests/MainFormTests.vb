Imports System.IO

' One test a job, each through a shown Main form and the adapter object it creates, then the rules
' those jobs rest on.
Public Class MainFormTests

    ''' <summary>
    ''' Checking the radio button first selects which SMBus transaction smbusSend carries out. The
    ''' ChoosingATransaction test shows this choice also enables that transaction's fields, so
    ''' setting values before calling here is enough.
    ''' </summary>
    Private Shared Sub smbus(ByVal form As Main, ByVal transaction As RadioButton)
        transaction.Checked = True
        form.smbusSend.PerformClick()
    End Sub

    ''' <summary>
    ''' Every caller that reads a register afterwards relies on this write having completed, so it
    ''' asserts ACK before returning. A NACK then fails the write step rather than a later read.
    ''' </summary>
    Private Shared Sub writeByte(ByVal form As Main, ByVal address As Integer, ByVal command As String, ByVal data As String)
        form.devAddrWriteByte.Value = address
        form.cmdWriteByte.Text = command
        form.dataWriteByte.Text = data
        smbus(form, form.rbWriteByte)
        Assert.Equal("ACK", form.ackWriteByte.Text)
    End Sub

    ''' <summary>
    ''' Returns the displayed text as it is, with its trailing "h", for example "C3h", and leaves
    ''' ACK checks to the caller. Tests can therefore also read back a register that was never
    ''' written, such as "0h".
    ''' </summary>
    Private Shared Function readByte(ByVal form As Main, ByVal address As Integer, ByVal command As String) As String
        form.devAddrReadByte.Value = address
        form.cmdReadByte.Text = command
        smbus(form, form.rbReadByte)
        Return form.dataReadByte.Text
    End Function

    ' File > Capture Debug Output, typing file in the save dialog and pressing Save.
    Private Shared Sub startCapture(ByVal form As Main, ByVal file As String)
        IO.File.Delete(file) ' so that Save asks nothing about replacing it
        ' PerformClick blocks while the modal save window is open. Dialogs' timer then runs the
        ' handler on that window: it types the path into the window's focused control and presses
        ' its accept button.
        Dialogs(Sub() form.mmFileDebug.PerformClick(),
                Sub(window)
                    window.ActiveControl.Text = file
                    window.AcceptButton.PerformClick()
                End Sub)
        ' The menu item stays checked while capture is running. A later click on it turns capture
        ' off, as the DebugCapture test shows.
        Assert.True(form.mmFileDebug.Checked)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheAttachedAdapter()
        ' WithMain has already shown the form and pumped its messages, so the status bar holds
        ' what the form displays once it has started.
        WithMain(Sub(form) Assert.StartsWith("Adapter attached: ", form.sbStatus.Text))
    End Sub

    <Fact>
    Public Sub I2cWrite_ThenI2cRead_ShowsTheBytesWritten()
        ' Two hex digits make one byte, so "0A1F" writes the bytes 0A and 1F. Reading 2 bytes back
        ' from the same device and command returns them in order.
        WithMain(Sub(form)
                     form.devAddrI2cWrite.Value = &H50
                     form.i2cWriteCommand.Text = "10"
                     form.i2cWriteData.Text = "0A1F"
                     form.i2cSend.PerformClick()
                     Assert.Equal("ACK", form.i2cWriteAck.Text)

                     ' Checking the read option makes the same i2cSend button perform a read, and
                     ' the read has its own address, command and length fields.
                     form.rbI2cRead.Checked = True
                     form.devAddrI2cRead.Value = &H50
                     form.i2cReadCommand.Text = "10"
                     form.i2cReadLength.Text = "2"
                     form.i2cSend.PerformClick()
                     Assert.Equal("ACK", form.i2cReadAck.Text)
                     ' I2C read data lists each byte followed by a space, with one final "h". This
                     ' differs from SMBus single-byte results such as "7Eh".
                     Assert.Equal("0A 1F h", form.i2cReadData.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SendByte_ThenReceiveByte_ReadsTheRegisterTheCommandNames()
        WithMain(Sub(form)
                     ' Stores 7E in register 40 of device 21. Send Byte then sends 40 with no
                     ' data, and Receive Byte, which carries no command, returns 7E from that same
                     ' register.
                     writeByte(form, &H21, "40", "7E")
                     form.devAddrSendByte.Value = &H21
                     form.dataSendByte.Text = "40"
                     smbus(form, form.rbSendByte)
                     Assert.Equal("ACK", form.ackSendByte.Text)

                     form.devAddrRxByte.Value = &H21
                     smbus(form, form.rbRxByte)
                     Assert.Equal("ACK", form.ackRxByte.Text)
                     Assert.Equal("7Eh", form.dataRxByte.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub WriteByte_ThenReadByte()
        WithMain(Sub(form)
                     writeByte(form, &H20, "05", "C3")
                     Assert.Equal("C3h", readByte(form, &H20, "05"))
                     Assert.Equal("ACK", form.ackReadByte.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub WriteWord_ThenReadWord_ShowsHighAndLowApart()
        ' The word is entered as two separate bytes. After the write, device 22 register 10 holds
        ' high byte 12 and low byte 34, and Read Word shows them in two separate boxes, each with
        ' its own "h".
        WithMain(Sub(form)
                     form.devAddrWriteWord.Value = &H22
                     form.cmdWriteWord.Text = "10"
                     form.dataWriteWordHi.Text = "12"
                     form.dataWriteWordLow.Text = "34"
                     smbus(form, form.rbWriteWord)
                     Assert.Equal("ACK", form.ackWriteWord.Text)

                     form.devAddrReadWord.Value = &H22
                     form.cmdReadWord.Text = "10"
                     smbus(form, form.rbReadWord)
                     Assert.Equal("12h", form.dataReadWordHi.Text)
                     Assert.Equal("34h", form.dataReadWordLow.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub WriteBlock_ThenReadBlock()
        ' Three bytes, A1 B2 C3, are written as a block to command 30. The read block shows them
        ' space separated with a final "h", in the same format as I2C reads.
        WithMain(Sub(form)
                     form.devAddrWriteBlock.Value = &H23
                     form.cmdWriteBlock.Text = "30"
                     form.dataWriteBlock.Text = "A1B2C3"
                     smbus(form, form.rbWriteBlock)
                     Assert.Equal("ACK", form.ackWriteBlock.Text)

                     form.devAddrReadBlock.Value = &H23
                     form.cmdReadBlock.Text = "30"
                     smbus(form, form.rbReadBlock)
                     Assert.Equal("A1 B2 C3 h", form.dataReadBlock.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ProcessCalls_ShowTheDataAndCountSentBack()
        ' In this run the word sent in the process call, AB then CD, comes back unchanged.
        WithMain(Sub(form)
                     form.devAddrProcessCall.Value = &H24
                     form.cmdProcessCall.Text = "50"
                     form.dataHiToProcessCall.Text = "AB"
                     form.dataLoToProcessCall.Text = "CD"
                     smbus(form, form.rbProcessCall)
                     Assert.Equal("ACK", form.ackProcessCall.Text)
                     Assert.Equal("ABh", form.dataHiFromProcessCall.Text)
                     Assert.Equal("CDh", form.dataLoFromProcessCall.Text)

                     ' The block process call sends three bytes, 01 02 03. The count box shows
                     ' "3B" and the data box shows the bytes with a trailing space and no "h".
                     form.devAddrRbWbProcessCall.Value = &H24
                     form.cmdRbWbProcessCall.Text = "60"
                     form.dataToRbWbProcessCall.Text = "010203"
                     smbus(form, form.rbRbWbProcessCall)
                     Assert.Equal("ACK", form.ackRbWbProcessCall.Text)
                     Assert.Equal("3B", form.countFromRbWbProcessCall.Text)
                     Assert.Equal("01 02 03 ", form.dataFromRbWbProcessCall.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingATransaction_EnablesOnlyItsFields()
        ' Each radio button enables its own transaction's fields and disables the fields of all
        ' other transactions. Both SMBus and I2C options are checked here.
        WithMain(Sub(form)
                     form.rbWriteWord.Checked = True
                     Assert.True(form.dataWriteWordHi.Enabled)
                     Assert.False(form.dataSendByte.Enabled)

                     form.rbSendByte.Checked = True
                     Assert.True(form.devAddrSendByte.Enabled)
                     Assert.True(form.dataSendByte.Enabled)
                     Assert.False(form.devAddrRxByte.Enabled)
                     Assert.False(form.dataWriteWordHi.Enabled)

                     form.rbI2cRead.Checked = True
                     Assert.True(form.i2cReadLength.Enabled)
                     Assert.False(form.i2cWriteData.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub GroupCommand_ActsOnlyAtTheLastSegment()
        ' Without the last-segment box checked, the first group segment is acknowledged, but
        ' register 21 of device 30 still reads 0h. The intervening SMBus read does not cancel the
        ' pending segment.
        WithMain(Sub(form)
                     form.devAddrGroupCommand.Value = &H30
                     form.cmdGroupCommand.Text = "21"
                     form.dataGroupCommand.Text = "11"
                     form.pmbusSend.PerformClick()
                     Assert.Equal("ACK", form.ackGroupCommand.Text)
                     Assert.Equal("0h", readByte(form, &H30, "21"))

                     form.devAddrGroupCommand.Value = &H31
                     form.dataGroupCommand.Text = "22"
                     ' The segment marked last sends both segments together. Device 30 then holds
                     ' 11 and device 31 holds 22 in register 21.
                     form.gcLastSegment.Checked = True
                     form.pmbusSend.PerformClick()
                     Assert.Equal("11h", readByte(form, &H30, "21"))
                     Assert.Equal("22h", readByte(form, &H31, "21"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub AlertGet_IsCheckedWhileATargetReportsStatus()
        WithMain(Sub(form)
                     ' The first Get runs before anything is written, so the alert is clear.
                     ' Writing 01 to command 78 on device 40 then makes the next Get report the
                     ' alert.
                     form.csInputGet.PerformClick()
                     Assert.False(form.csAlert.Checked)
                     writeByte(form, &H40, "78", "01")
                     form.csInputGet.PerformClick()
                     Assert.True(form.csAlert.Checked)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ControlSet_ThenGet_ReturnsTheLinesAsSet()
        WithMain(Sub(form)
                     Dim boxes = {form.csControl1, form.csControl2, form.csControl3, form.csControl4, form.csControl5}
                     form.csControl1.Checked = True
                     form.csControl3.Checked = True
                     form.csControl5.Checked = True
                     form.csControlSet.PerformClick()
                     For Each box In boxes
                         box.Checked = False
                     Next
                     form.csControlGet.PerformClick()
                     Assert.Equal({True, False, True, False, True}, boxes.Select(Function(b) b.Checked))
                     Assert.All(boxes, Sub(b) Assert.Equal(Color.Transparent, b.BackColor))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Gpio_ReadsBackTheReadBits_AndKeepsTheOthersAsTheUserSetThem()
        WithMain(Sub(form)
                     ' The first press drives bits 0 and 2 high.
                     form.b0Data.Checked = True
                     form.b2Data.Checked = True
                     form.gpioButton.PerformClick()

                     ' Bits 0 and 2 are now marked Read and cleared on the form, so the press
                     ' fills them from the adapter, which returns True. Bit 1 is not marked Read
                     ' and keeps the True the user set. Bit 3 was never set and stays False.
                     form.b0Data.Checked = False
                     form.b2Data.Checked = False
                     form.b1Data.Checked = True
                     form.b0Read.Checked = True
                     form.b2Read.Checked = True
                     form.gpioButton.PerformClick()
                     Assert.True(form.b0Data.Checked)
                     Assert.True(form.b2Data.Checked)
                     Assert.True(form.b1Data.Checked)
                     Assert.False(form.b3Data.Checked)
                 End Sub)
    End Sub

    <Fact>
    Public Sub PullUpsPecAndBusSpeed_ReachTheAdapterAndFlipTheMenu()
        WithMain(Sub(form)
                     ' Capture starts before any setting changes, so the log holds exactly these
                     ' three calls, in this order.
                     Dim log As String = Path.GetTempFileName()
                     startCapture(form, log)
                     form.pu11kOhm.Checked = True
                     form.puSetButton.PerformClick()
                     ' PEC starts enabled and bus speed starts slow: one click clears PEC and the
                     ' other sets fast. The pull-up line logged before the speed change still
                     ' shows SLOW.
                     form.mmFilePecEnabled.PerformClick()
                     Assert.False(form.mmFilePecEnabled.Checked)
                     form.mmBusSpeed.PerformClick()
                     Assert.True(form.mmBusSpeed.Checked)
                     ' Turns capture off before the log is read.
                     form.mmFileDebug.PerformClick()

                     Dim lines = File.ReadAllLines(log)
                     ' Selecting 11k sets both SDA and SCL to R_11K, and this line shows ALERT at
                     ' R_22K.
                     Assert.StartsWith("setPullUps speed=SLOW pullUps(SDA/SCL/ALERT)=R_11K/R_11K/R_22K", lines(0))
                     Assert.StartsWith("setPecEnabled enabled=False", lines(1))
                     Assert.StartsWith("setBusSpeed speed=FAST", lines(2))
                 End Sub)
    End Sub

    <Fact>
    Public Sub DebugCapture_WritesALineATransactionUntilTurnedOff()
        WithMain(Sub(form)
                     Dim log As String = Path.GetTempFileName()
                     startCapture(form, log)
                     ' Only the two transactions made while capturing are logged. The write after
                     ' capture is turned off adds no line, so the file has exactly 2 lines.
                     writeByte(form, &H50, "01", "02")
                     readByte(form, &H50, "01")
                     form.mmFileDebug.PerformClick()
                     Assert.False(form.mmFileDebug.Checked)
                     writeByte(form, &H50, "01", "03")

                     Dim lines = File.ReadAllLines(log)
                     Assert.Equal(2, lines.Length)
                     Assert.StartsWith("writeByte address=50 command=01 data=02 PEC=", lines(0))
                     ' The read is logged with the data it returned, 02, which is the value the
                     ' first write stored.
                     Assert.StartsWith("readByte address=50 command=01 data=02 PEC=", lines(1))
                 End Sub)
    End Sub

    <Fact>
    Public Sub UpdateFirmware_ThenValidate_AndAMismatchIsReported()
        WithMain(Sub(form)
                     ' Every byte value occurs, as in a real image.
                     Dim image = Enumerable.Range(0, 256).Select(Function(i) CByte((i * 7 + 3) And &HFF)).ToArray()
                     Dim file As String = Path.GetTempFileName()
                     IO.File.WriteAllBytes(file, image)
                     ' ChooseFile raises FileOk as if the file had been picked, and the program's
                     ' result message box is captured by Dialogs.
                     Dim shown = Dialogs(Sub() ChooseFile(form.updateUsbFirmwareOpenDialog, file))
                     Assert.Contains("EEPROM image programming successful", shown.Single())
                     shown = Dialogs(Sub() ChooseFile(form.verifyUsbFirmwareOpenDialog, file))
                     Assert.Contains("EEPROM image validation successful", shown.Single())

                     ' Flipping bit 0 of byte 40 makes validation fail there. 40 is 20h plus 8, so
                     ' the message names address 20h and offset 8, and a second "Error: " box
                     ' follows.
                     image(40) = image(40) Xor CByte(1)
                     IO.File.WriteAllBytes(file, image)
                     shown = Dialogs(Sub() ChooseFile(form.verifyUsbFirmwareOpenDialog, file))
                     Assert.Equal(2, shown.Count)
                     Assert.Contains("Error comparing EEPROM data at address: 20h, offset: 8", shown(0))
                     Assert.StartsWith("Error: ", shown(1))

                     ' An image under 16 bytes, read while another program holds it open for reading.
                     IO.File.WriteAllBytes(file, image.Take(10).ToArray())
                     Using reader As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.Read)
                         shown = Dialogs(Sub() ChooseFile(form.updateUsbFirmwareOpenDialog, file))
                         Assert.Contains("EEPROM image programming successful", shown.Single())
                         shown = Dialogs(Sub() ChooseFile(form.verifyUsbFirmwareOpenDialog, file))
                         Assert.Contains("EEPROM image validation successful", shown.Single())
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub UpdateFirmware_RejectsATooLargeOrMissingFile()
        WithMain(Sub(form)
                     Dim file As String = Path.GetTempFileName()
                     ' A VB array bound of 8192 makes 8193 bytes. This file gives "Hex file too
                     ' large" and then one more dialog.
                     IO.File.WriteAllBytes(file, New Byte(8192) {})
                     Dim shown = Dialogs(Sub() ChooseFile(form.updateUsbFirmwareOpenDialog, file))
                     Assert.Contains("Hex file too large", shown(0))
                     Assert.Equal(2, shown.Count)
                     ' No file exists at this path, so the program reports a general failure.
                     shown = Dialogs(Sub() ChooseFile(form.updateUsbFirmwareOpenDialog, file & ".missing"))
                     Assert.Contains("Error validating hex file: General Failure", shown.Single())
                 End Sub)
    End Sub

    <Fact>
    Public Sub EditCopyCutPaste_OnTheActiveTextBox()
        WithMain(Sub(form)
                     form.i2cWriteData.Text = "0A1F"
                     ' The Edit menu acts on form.ActiveControl, so focus is moved to each box
                     ' before its command runs.
                     form.ActiveControl = form.i2cWriteData
                     form.mmEditCopy.PerformClick()
                     form.ActiveControl = form.dataGroupCommand
                     form.mmEditPaste.PerformClick()
                     Assert.Equal("0A1F", form.dataGroupCommand.Text)

                     form.cmdGroupCommand.Text = "7C"
                     form.ActiveControl = form.cmdGroupCommand
                     ' Cut empties the source box and leaves its text to paste, so "7C" moves into
                     ' the other box.
                     form.mmEditCut.PerformClick()
                     Assert.Equal("", form.cmdGroupCommand.Text)
                     form.ActiveControl = form.i2cWriteData
                     form.mmEditPaste.PerformClick()
                     Assert.Equal("7C", form.i2cWriteData.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub HelpAbout_ShowsTheAdapterAndGuiVersions()
        WithMain(Sub(form)
                     ' Only the About box opens, and its caption comes before its text.
                     Dim shown = Dialogs(Sub() form.mmHelpAbout.PerformClick())
                     Assert.StartsWith("About: ", shown.Single())
                     Assert.Contains("USB Firmware Version: stand-in", shown(0))
                     Assert.Contains("GUI Version: 1.10", shown(0))
                     Assert.Contains("Build Date: 5-OCT-06", shown(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub FileExit_ClosesTheWindow()
        WithMain(Sub(form)
                     ' Exit disposes the form while body is still running, so IsDisposed can be
                     ' checked here.
                     form.mmFileExit.PerformClick()
                     Assert.True(form.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub OddHexSendsNothing_AndAnI2cReadOver32BytesIsAnError()
        WithMain(Sub(form)
                     ' Three hex digits do not make whole bytes, so nothing is sent and the ack
                     ' box still reads "n/a". The block process call rejects "010" the same way.
                     form.i2cWriteData.Text = "0A1"
                     form.i2cSend.PerformClick()
                     Assert.Equal("n/a", form.i2cWriteAck.Text)

                     form.dataToRbWbProcessCall.Text = "010"
                     smbus(form, form.rbRbWbProcessCall)
                     Assert.Equal("n/a", form.ackRbWbProcessCall.Text)

                     form.rbI2cRead.Checked = True
                     ' Asking for 33 bytes gives ERROR in the ack box rather than "n/a", so the
                     ' length is checked separately from the hex parsing.
                     form.i2cReadLength.Text = "33"
                     form.i2cSend.PerformClick()
                     Assert.Equal("ERROR", form.i2cReadAck.Text)
                 End Sub)
    End Sub
End Class
