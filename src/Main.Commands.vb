' Windows Forms handlers that turn hex text fields and device-address controls into PMBus
' transactions on the shared mPmBusTrans object and report each outcome on the form. Each command
' method first checks that every hex field has an even number of digits. It then parses digit
' pairs into bytes with CByte("&H" & ...) and calls the matching mPmBusTrans method. A True return
' from those calls means failure: the ack label turns red with ERROR and read fields show XXh.
' False gives a green ACK. The menu handlers show version information, drive firmware writing and
' checking through Update_USB_Adapter with validateFile always run first, and start debug capture
' to a chosen file.
Imports USB_Adapter_Driver

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " PMBus Commands "
    ''' <summary>
    ''' Sends one data byte with no command code. Length And 1 is nonzero for odd lengths such as 1
    ''' or 3, and the same test guards every hex field in this file because the text must split into
    ''' whole byte pairs. On odd input the last edit is undone, the text is reformatted and nothing
    ''' is sent.
    ''' </summary>
    Private Sub sendByte()
        If dataSendByte.Text.Length And 1 Then
            dataSendByte.Undo()
            dataSendByte.Text = Format$(dataSendByte.Text, "00")
            Exit Sub
        End If

        ' Every transaction call on mPmBusTrans in this region returns True on failure, so True
        ' paints ERROR in red. For example, data "3C" is sent as byte 60.
        If mPmBusTrans.sendByte(devAddrSendByte.Value, CByte("&H" & dataSendByte.Text)) Then
            ackSendByte.ForeColor = Color.Red
            ackSendByte.Text = "ERROR"
        Else
            ackSendByte.ForeColor = Color.Green
            ackSendByte.Text = "ACK"
        End If
    End Sub

    ''' <summary>
    ''' Both fields are tested before the early exit, so if both are odd they are both corrected in
    ''' one click.
    ''' </summary>
    Private Sub writeByte()
        Dim status As Boolean

        status = True
        If (cmdWriteByte.Text.Length And 1) Then
            cmdWriteByte.Undo()
            cmdWriteByte.Text = Format$(cmdWriteByte.Text, "00")
            status = False
        End If
        If dataWriteByte.Text.Length And 1 Then
            dataWriteByte.Undo()
            dataWriteByte.Text = Format$(dataWriteByte.Text, "00")
            status = False
        End If
        If status = False Then
            Exit Sub
        End If

        ' Arguments go in the order device address, command code, data byte.
        If mPmBusTrans.writeByte(devAddrWriteByte.Value, CByte("&H" & cmdWriteByte.Text), CByte("&H" & dataWriteByte.Text)) Then
            ackWriteByte.ForeColor = Color.Red
            ackWriteByte.Text = "ERROR"
        Else
            ackWriteByte.Text = "ACK"
            ackWriteByte.ForeColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' The high and low bytes stay in separate fields and are passed high first, then low. They are
    ''' not combined into a word here.
    ''' </summary>
    Private Sub writeWord()
        Dim status As Boolean

        status = True
        If (cmdWriteWord.Text.Length And 1) Then
            cmdWriteWord.Undo()
            cmdWriteWord.Text = Format$(cmdWriteWord.Text, "00")
            status = False
        End If
        If dataWriteWordHi.Text.Length And 1 Then
            dataWriteWordHi.Undo()
            dataWriteWordHi.Text = Format$(dataWriteWordHi.Text, "00")
            status = False
        End If
        If dataWriteWordLow.Text.Length And 1 Then
            dataWriteWordLow.Undo()
            dataWriteWordLow.Text = Format$(dataWriteWordLow.Text, "00")
            status = False
        End If
        If status = False Then
            Exit Sub
        End If

        If (mPmBusTrans.writeWord(devAddrWriteWord.Value, CByte("&H" & cmdWriteWord.Text), CByte("&H" & dataWriteWordHi.Text), CByte("&H" & dataWriteWordLow.Text))) Then
            ackWriteWord.ForeColor = Color.Red
            ackWriteWord.Text = "ERROR"
        Else
            ackWriteWord.ForeColor = Color.Green
            ackWriteWord.Text = "ACK"
        End If
    End Sub

    Private Sub writeBlock()
        Dim i As Integer
        Dim status As Boolean
        ' data(32) declares 33 bytes, indexes 0 to 32, so 66 hex digits fill it.
        Dim data(32) As Byte

        status = True
        If (cmdWriteBlock.Text.Length And 1) Then
            cmdWriteBlock.Undo()
            cmdWriteBlock.Text = Format$(cmdWriteBlock.Text, "00")
            status = False
        End If
        If dataWriteBlock.Text.Length And 1 Then
            dataWriteBlock.Undo()
            dataWriteBlock.Text = Format$(dataWriteBlock.Text, "00")
            status = False
        End If
        If status = False Then
            Exit Sub
        End If

        ' Pairs digits into bytes: "0A1B" runs with i = 0 and 2, giving data(0) = &H0A and data(1)
        ' = &H1B. i is always even, so i / 2 is whole even though / is floating-point division.
        For i = 0 To dataWriteBlock.Text.Length - 1 Step 2
            data(i / 2) = CByte("&H" & dataWriteBlock.Text.Substring(i, 2))
        Next

        ' The count passed is Length / 2, which is 2 for "0A1B". The rest of data stays zero.
        If mPmBusTrans.writeBlock(devAddrWriteBlock.Value, CByte("&H" & cmdWriteBlock.Text), dataWriteBlock.Text.Length / 2, data, False) Then
            ackWriteBlock.ForeColor = Color.Red
            ackWriteBlock.Text = "ERROR"
        Else
            ackWriteBlock.ForeColor = Color.Green
            ackWriteBlock.Text = "ACK"
        End If
    End Sub

    ''' <summary>
    ''' No hex field is read here, so no validation is needed. The byte comes back through data.
    ''' </summary>
    Private Sub receiveByte()
        Dim data As Byte

        If (mPmBusTrans.receiveByte(devAddrRxByte.Value, data)) Then
            dataRxByte.Text = "XXh"
            ackRxByte.ForeColor = Color.Red
            ackRxByte.Text = "ERROR"
        Else
            ' Hex$ drops leading zeros, so 5 shows as "5h" and &HAB as "ABh". Only readBlock and
            ' rbWbProcessCall pad to two digits.
            dataRxByte.Text = Hex$(data) & "h"
            ackRxByte.ForeColor = Color.Green
            ackRxByte.Text = "ACK"
        End If
    End Sub

    Private Sub readByte()
        Dim data As Byte

        ' The call sits in the Else branch, so an odd command only corrects the field and nothing
        ' is sent.
        If cmdReadByte.Text.Length And 1 Then
            cmdReadByte.Undo()
            cmdReadByte.Text = Format$(cmdReadByte.Text, "00")
        Else
            If (mPmBusTrans.readByte(devAddrReadByte.Value, CByte("&H" & cmdReadByte.Text), data)) Then
                dataReadByte.Text = "XXh"
                ackReadByte.ForeColor = Color.Red
                ackReadByte.Text = "ERROR"
            Else
                dataReadByte.Text = Hex$(data) & "h"
                ackReadByte.ForeColor = Color.Green
                ackReadByte.Text = "ACK"
            End If
        End If
    End Sub

    Private Sub readWord()
        Dim dataHi As Byte
        Dim dataLow As Byte

        If cmdReadWord.Text.Length And 1 Then
            cmdReadWord.Undo()
            cmdReadWord.Text = Format$(cmdReadWord.Text, "00")
        Else
            If (mPmBusTrans.readWord(devAddrReadWord.Value, CByte("&H" & cmdReadWord.Text), dataHi, dataLow)) Then
                dataReadWordHi.Text = "XXh"
                dataReadWordLow.Text = "XXh"
                ackReadWord.ForeColor = Color.Red
                ackReadWord.Text = "ERROR"
            Else
                dataReadWordHi.Text = Hex$(dataHi) & "h"
                dataReadWordLow.Text = Hex$(dataLow) & "h"
                ackReadWord.ForeColor = Color.Green
                ackReadWord.Text = "ACK"
            End If
        End If
    End Sub

    Private Sub readBlock()
        Dim i As Integer
        Dim count As Integer
        Dim retVal As String
        Dim val As String
        ' data has 33 slots, and the display loop below relies on the readBlock call to set count.
        Dim data(32) As Byte

        If cmdReadBlock.Text.Length And 1 Then
            cmdReadBlock.Undo()
            cmdReadBlock.Text = Format$(cmdReadBlock.Text, "00")
        Else
            If mPmBusTrans.readBlock(devAddrReadBlock.Value, CByte("&H" + cmdReadBlock.Text), count, data, False) Then
                dataReadBlock.Text = "XXh"
                ackReadBlock.ForeColor = Color.Red
                ackReadBlock.Text = "ERROR"
            Else

                ' Each byte is padded to two digits and followed by a space, so bytes 5 and &HAB
                ' show as "05 AB h". retVal starts as Nothing, which string concatenation treats
                ' as empty, so a count of 0 shows just "h".
                For i = 0 To count - 1
                    val = Hex$(data(i))
                    If (val.Length = 1) Then
                        val = "0" & val
                    End If
                    retVal += val & " "
                Next i

                dataReadBlock.Text = retVal & "h"
                ackReadBlock.ForeColor = Color.Green
                ackReadBlock.Text = "ACK"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three fields are checked in nested order: command, then high, then low. Only the first
    ''' odd field is corrected per click, and a later odd field waits for the next click. Two bytes
    ''' go out high first, and two come back in dataHi and dataLo.
    ''' </summary>
    Private Sub processCall()
        Dim dataLo As Byte
        Dim dataHi As Byte

        If cmdProcessCall.Text.Length And 1 Then
            cmdProcessCall.Undo()
            cmdProcessCall.Text = Format$(cmdProcessCall.Text, "00")
        Else
            If dataHiToProcessCall.Text.Length And 1 Then
                dataHiToProcessCall.Undo()
                dataHiToProcessCall.Text = Format$(dataHiToProcessCall.Text, "00")
            Else
                If dataLoToProcessCall.Text.Length And 1 Then
                    dataLoToProcessCall.Undo()
                    dataLoToProcessCall.Text = Format$(dataLoToProcessCall.Text, "00")
                Else
                    If (mPmBusTrans.processCall(devAddrProcessCall.Value, CByte("&H" + cmdProcessCall.Text), CByte("&H" + dataHiToProcessCall.Text), CByte("&H" + dataLoToProcessCall.Text), dataHi, dataLo)) Then
                        dataHiFromProcessCall.Text = "XXh"
                        dataLoFromProcessCall.Text = "XXh"
                        ackProcessCall.Text = "ERROR"
                        ackProcessCall.ForeColor = Color.Red
                    Else
                        dataHiFromProcessCall.Text = Hex$(dataHi) & "h"
                        dataLoFromProcessCall.Text = Hex$(dataLo) & "h"
                        ackProcessCall.Text = "ACK"
                        ackProcessCall.ForeColor = Color.Green
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' An odd command falls through the Else branch, while odd data leaves by Exit Sub. Either way
    ''' nothing is sent.
    ''' </summary>
    Private Sub rbWbProcessCall()
        Dim retBuff(32) As Byte
        Dim buff(32) As Byte
        Dim count As Integer
        Dim i As Integer
        Dim retCount As Integer
        Dim get_data As String
        Dim val As String

        If cmdRbWbProcessCall.Text.Length And 1 Then
            cmdRbWbProcessCall.Undo()
            cmdRbWbProcessCall.Text = Format$(cmdRbWbProcessCall.Text, "00")
        Else
            If dataToRbWbProcessCall.Text.Length And 1 Then
                dataToRbWbProcessCall.Undo()
                dataToRbWbProcessCall.Text = Format$(dataToRbWbProcessCall.Text, "00")
                Exit Sub
            End If
            ' Length / 2 is assigned to an Integer and is exact for even lengths, so 6 digits give
            ' count 3.
            count = dataToRbWbProcessCall.Text.Length / 2
            For i = 0 To dataToRbWbProcessCall.Text.Length - 1 Step 2
                buff(i / 2) = CByte("&H" & dataToRbWbProcessCall.Text.Substring(i, 2))
            Next

            ' Sends count bytes of buff. The reply's length and bytes come back in retCount and
            ' retBuff.
            If (mPmBusTrans.blockWriteBlockReadProcessCall(Convert.ToByte(devAddrRbWbProcessCall.Value), CByte("&H" + cmdRbWbProcessCall.Text), count, buff, retCount, retBuff)) Then
                countFromRbWbProcessCall.Text = "XXB"
                dataFromRbWbProcessCall.Text = "XXh"
                ackRbWbProcessCall.Text = "ERROR"
                ackRbWbProcessCall.ForeColor = Color.Red
            Else
                ' The count gets a "B" suffix, and the bytes are padded and spaced as in readBlock
                ' but with no trailing "h". For example, three bytes show as "01 02 0F ".
                countFromRbWbProcessCall.Text = retCount & "B"
                For i = 0 To retCount - 1 Step 1
                    val = Hex$(retBuff(i))
                    If val.Length = 1 Then
                        val = "0" & val
                    End If
                    get_data = get_data & val & " "
                Next i
                dataFromRbWbProcessCall.Text = get_data
                ackRbWbProcessCall.Text = "ACK"
                ackRbWbProcessCall.ForeColor = Color.Green
            End If
        End If
    End Sub

    Private Sub groupCommand()
        Dim i As Integer
        Dim data(32) As Byte

        If cmdGroupCommand.Text.Length And 1 Then
            cmdGroupCommand.Undo()
            cmdGroupCommand.Text = Format$(cmdGroupCommand.Text, "00")
        Else
            If dataGroupCommand.Text.Length And 1 Then
                dataGroupCommand.Undo()
                dataGroupCommand.Text = Format$(dataGroupCommand.Text, "00")
            Else
                For i = 0 To dataGroupCommand.Text.Length - 1 Step 2
                    data(i / 2) = CByte("&H" & dataGroupCommand.Text.Substring(i, 2))
                Next
                ' After the loop, i is one step past the last pair and equals Length, so data(i /
                ' 2) is the byte just after the data. "0A1B" ends with i = 4 and sets data(2) to
                ' &HFF. An empty field leaves i at 0 and sets data(0).
                If gcLastSegment.Checked Then
                    data(i / 2) = &HFF
                End If

                ' The count is still Length / 2, so the &HFF byte is not counted: the count is 2
                ' for "0A1B".
                If (mPmBusTrans.groupCommand(devAddrGroupCommand.Value, CByte("&H" + cmdGroupCommand.Text), dataGroupCommand.Text.Length / 2, data, False)) Then
                    ackGroupCommand.Text = "ERROR"
                    ackGroupCommand.ForeColor = Color.Red
                Else
                    ackGroupCommand.Text = "ACK"
                    ackGroupCommand.ForeColor = Color.Green
                End If
            End If
        End If
    End Sub

#End Region

#Region " Main Menu "
    ''' <summary>
    ''' version follows the same convention as the transaction calls: True means it failed, and then
    ''' "Adapter not attached" is shown in place of ver.
    ''' </summary>
    Private Sub mmHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mmHelpAbout.Click
        Dim notice As String
        Dim ver As String

        notice = "USB Interface Adapter GUI" & System.Environment.NewLine & System.Environment.NewLine
        notice = notice & "USB Firmware Version: "
        If mPmBusTrans.version(ver) Then
            notice = notice & "Adapter not attached"
        Else
            notice = notice & ver
        End If
        notice = notice & System.Environment.NewLine
        notice = notice & "GUI Version: " & BUILD_VERSION & System.Environment.NewLine
        notice = notice & "Build Date: " & BUILD_DATE

        ' DefaultDesktopOnly shows the box on the default desktop.
        MessageBox.Show(notice, "About", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
    End Sub

    ''' <summary>
    ''' These menu items only open the file dialogs. The work happens in the FileOk handlers below.
    ''' </summary>
    Private Sub mmUpdateUsbFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mmUpdateUsbFirmware.Click
        updateUsbFirmwareOpenDialog.ShowDialog()
    End Sub

    Private Sub mmValidateUsbFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mmValidateUsbFirmware.Click
        verifyUsbFirmwareOpenDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' A new Update_USB_Adapter is built on the shared mPmBusTrans for each selection. writeEeprom
    ''' runs only after validateFile returns success, so a file that fails validation never reaches
    ''' the EEPROM write. e.Cancel is never set, so the dialog closes whatever the result.
    ''' </summary>
    Private Sub updateUsbFirmwareOpenDialog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles updateUsbFirmwareOpenDialog.FileOk
        Dim res As Update_USB_Adapter.Status
        Dim updater As Update_USB_Adapter

        updater = New Update_USB_Adapter(mPmBusTrans)

        res = updater.validateFile(updateUsbFirmwareOpenDialog.FileName)

        If (res <> Update_USB_Adapter.Status.success) Then
            MessageBox.Show("Error validating hex file: " + updater.errorString(res), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            Exit Sub
        End If

        res = updater.writeEeprom()

        If (res <> Update_USB_Adapter.Status.success) Then
            MessageBox.Show("Error writing EEPROM: " + updater.errorString(res), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            Exit Sub
        End If

        MessageBox.Show("EEPROM image programming successful", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' Same order as the update handler, but the second step is validateEeprom, so nothing is
    ''' written to the adapter.
    ''' </summary>
    Private Sub verifyUsbFirmwareOpenDialog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles verifyUsbFirmwareOpenDialog.FileOk
        Dim res As Update_USB_Adapter.Status
        Dim updater As Update_USB_Adapter

        updater = New Update_USB_Adapter(mPmBusTrans)

        res = updater.validateFile(verifyUsbFirmwareOpenDialog.FileName)

        If (res <> Update_USB_Adapter.Status.success) Then
            MessageBox.Show("Error validating hex file: " + updater.errorString(res), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        res = updater.validateEeprom()

        If (res <> Update_USB_Adapter.Status.success) Then
            MessageBox.Show("Error validating EEPROM image: " + updater.errorString(res), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        MessageBox.Show("EEPROM image validation successful", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub captureDebugSaveDialog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles captureDebugSaveDialog.FileOk
        Dim res As Boolean

        ' debugCapture uses the opposite convention to the transaction calls: False means failure,
        ' and then the file name is reported.
        res = mPmBusTrans.debugCapture(True, captureDebugSaveDialog.FileName)

        If res = False Then
            MessageBox.Show("Error capturing output to file: " & captureDebugSaveDialog.FileName)
            Exit Sub
        End If
    End Sub

#End Region

End Class

''' <summary>
''' These constants supply the GUI version and build date lines of the About box.
''' </summary>
Module Globals
    Public Const BUILD_VERSION As String = "1.10"
    Public Const BUILD_DATE As String = "5-OCT-06"
End Module
