' Event handlers for a form that drives a USB bus adapter through the shared mPmBusTrans object,
' which the Load handler creates and every later handler calls. In the I2C and SMBus groups, each
' radio button enables only the inputs for its own transaction, and the group's Send button passes
' control to the routine for the checked transaction. The group-command, GPIO and pull-up handlers
' pack checkbox states into bit masks, pass them to the adapter, and unpack any result back into
' the same checkboxes. The menu handlers keep each check mark matched to the adapter state by
' changing the mark only after the adapter call returns NO_ERROR. Failures appear as red control
' backgrounds, indeterminate checkboxes, ERROR labels or message boxes, and the form stays usable
' afterwards.
Option Explicit On

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Main form code"

    ''' <summary>
    ''' Runs once when the form loads and creates the adapter object that every other handler in
    ''' this class uses. The object is assigned whatever register returns, so later handlers still
    ''' have an object to call when the adapter is absent.
    ''' </summary>
    Private Sub Main_Form_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
        Handles MyBase.Load

        mPmBusTrans = New USB_Adapter_Driver.USB_Adapter

        ' Only a NO_ERROR result counts as attached, and typeString is read only in that case. Any
        ' other status gives the generic message, and the specific error is not shown.
        If mPmBusTrans.register = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
            sb.Panels(0).Text = "Adapter attached: " & mPmBusTrans.typeString
        Else
            sb.Panels(0).Text = "Adapter not attached"
        End If

    End Sub


#End Region

#Region "I2C Controls"

    ''' <summary>
    ''' Selecting I2C write enables the address, command and data inputs for the write and disables
    ''' all four read controls, including the i2cReadData output box.
    ''' </summary>
    Private Sub rbI2cWrite_CheckedChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
        Handles rbI2cWrite.CheckedChanged
        devAddrI2cWrite.Enabled = True
        i2cWriteCommand.Enabled = True
        i2cWriteData.Enabled = True

        devAddrI2cRead.Enabled = False
        i2cReadCommand.Enabled = False
        i2cReadLength.Enabled = False
        i2cReadData.Enabled = False
    End Sub

    ''' <summary>
    ''' The mirror of the write handler: it disables the three write inputs and enables the read
    ''' address, command, length and data boxes, so only the chosen direction can be edited.
    ''' </summary>
    Private Sub rbI2cRead_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
        Handles rbI2cRead.CheckedChanged
        devAddrI2cWrite.Enabled = False
        i2cWriteCommand.Enabled = False
        i2cWriteData.Enabled = False

        devAddrI2cRead.Enabled = True
        i2cReadCommand.Enabled = True
        i2cReadLength.Enabled = True
        i2cReadData.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends as a write or a read depending on the checked radio button. If neither is checked, the
    ''' click does nothing.
    ''' </summary>
    Private Sub i2cSend_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
        Handles i2cSend.Click

        If rbI2cWrite.Checked Then
            i2cWrite()
        ElseIf rbI2cRead.Checked Then
            i2cRead()
        End If

    End Sub

#End Region

#Region "SMBus Controls"

    ''' <summary>
    ''' Each of the ten SMBus radio handlers sets all 27 SMBus input controls, not just its own. It
    ''' enables its own group and disables the nine others, so the final state does not depend on
    ''' which option was selected before. To add a transaction type, add its controls to every one
    ''' of these handlers.
    ''' </summary>
    Private Sub rbSendByte_CheckedChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
        Handles rbSendByte.CheckedChanged
        devAddrSendByte.Enabled = True
        dataSendByte.Enabled = True

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables the device address, command and data inputs for write-byte, and disables every other
    ''' SMBus group.
    ''' </summary>
    Private Sub rbWriteByte_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
        Handles rbWriteByte.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = True
        cmdWriteByte.Enabled = True
        dataWriteByte.Enabled = True

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Write-word has separate high and low data bytes, so it enables four inputs while every other
    ''' group is disabled.
    ''' </summary>
    Private Sub rbWriteWord_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
        Handles rbWriteWord.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = True
        cmdWriteWord.Enabled = True
        dataWriteWordHi.Enabled = True
        dataWriteWordLow.Enabled = True

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables the address, command and block data inputs for write-block, and disables the rest.
    ''' </summary>
    Private Sub rbWriteBlock_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
        Handles rbWriteBlock.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = True
        cmdWriteBlock.Enabled = True
        dataWriteBlock.Enabled = True

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables the receive-byte address and its data box, and disables the others.
    ''' </summary>
    Private Sub rbRxByte_CheckedChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
        Handles rbRxByte.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = True
        dataRxByte.Enabled = True

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Read-byte needs only an address and a command, so just those two inputs are enabled.
    ''' </summary>
    Private Sub rbReadByte_CheckedChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
        Handles rbReadByte.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = True
        cmdReadByte.Enabled = True

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables only the read-word address and command, and disables every other group.
    ''' </summary>
    Private Sub rbReadWord_CheckedChanged(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
        Handles rbReadWord.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = True
        cmdReadWord.Enabled = True

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables only the read-block address and command, and disables every other group.
    ''' </summary>
    Private Sub rbReadBlock_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
        Handles rbReadBlock.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = True
        cmdReadBlock.Enabled = True

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Process call sends a command plus high and low data bytes, so all four of its inputs are
    ''' enabled and every other group is disabled.
    ''' </summary>
    Private Sub rbProcessCall_CheckedChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
        Handles rbProcessCall.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = True
        cmdProcessCall.Enabled = True
        dataHiToProcessCall.Enabled = True
        dataLoToProcessCall.Enabled = True

        devAddrRbWbProcessCall.Enabled = False
        cmdRbWbProcessCall.Enabled = False
        dataToRbWbProcessCall.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables the three block process-call inputs and disables every other SMBus group.
    ''' </summary>
    Private Sub rbRbWbProcessCall_CheckedChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
        Handles rbRbWbProcessCall.CheckedChanged
        devAddrSendByte.Enabled = False
        dataSendByte.Enabled = False

        devAddrWriteByte.Enabled = False
        cmdWriteByte.Enabled = False
        dataWriteByte.Enabled = False

        devAddrWriteWord.Enabled = False
        cmdWriteWord.Enabled = False
        dataWriteWordHi.Enabled = False
        dataWriteWordLow.Enabled = False

        devAddrWriteBlock.Enabled = False
        cmdWriteBlock.Enabled = False
        dataWriteBlock.Enabled = False

        devAddrRxByte.Enabled = False
        dataRxByte.Enabled = False

        devAddrReadByte.Enabled = False
        cmdReadByte.Enabled = False

        devAddrReadWord.Enabled = False
        cmdReadWord.Enabled = False

        devAddrReadBlock.Enabled = False
        cmdReadBlock.Enabled = False

        devAddrProcessCall.Enabled = False
        cmdProcessCall.Enabled = False
        dataHiToProcessCall.Enabled = False
        dataLoToProcessCall.Enabled = False

        devAddrRbWbProcessCall.Enabled = True
        cmdRbWbProcessCall.Enabled = True
        dataToRbWbProcessCall.Enabled = True
    End Sub

    ''' <summary>
    ''' The conditions are tested in this order and the first checked button wins. If no option is
    ''' checked, the click sends nothing.
    ''' </summary>
    Private Sub smbusSend_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
        Handles smbusSend.Click
        If rbSendByte.Checked Then
            sendByte()
        ElseIf rbWriteByte.Checked Then
            writeByte()
        ElseIf rbWriteWord.Checked Then
            writeWord()
        ElseIf rbWriteBlock.Checked Then
            writeBlock()
        ElseIf rbRxByte.Checked Then
            receiveByte()
        ElseIf rbReadByte.Checked Then
            readByte()
        ElseIf rbReadWord.Checked Then
            readWord()
        ElseIf rbReadBlock.Checked Then
            readBlock()
        ElseIf rbProcessCall.Checked Then
            processCall()
        ElseIf rbRbWbProcessCall.Checked Then
            rbWbProcessCall()
        End If
    End Sub

#End Region

#Region "Group Command Controls"
    ''' <summary>
    ''' Reads the PMBus ALERT line and shows it in the csAlert checkbox. The button is disabled
    ''' while the query runs and re-enabled on both the error path and the success path, so it never
    ''' stays greyed out.
    ''' </summary>
    Private Sub csInputGet_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
        Handles csInputGet.Click
        Dim level As USB_Adapter_Driver.USB_Adapter.LogicLevel
        csInputGet.Enabled = False

        ' On failure the checkbox is set to Indeterminate so that neither asserted nor clear is
        ' shown, and the handler returns early after re-enabling the button.
        If Not mPmBusTrans.getAlertLogicLevel(level) Then
            csAlert.CheckState = CheckState.Indeterminate
            MsgBox("Error getting PMBus ALERT signal level")
            csInputGet.Enabled = True
            Exit Sub
        End If

        ' A LOW level is shown as checked and any other level as unchecked. For example, a LOW
        ' reading ticks csAlert.
        If level = USB_Adapter_Driver.USB_Adapter.LogicLevel.LOW Then
            csAlert.CheckState = CheckState.Checked
            csAlert.Checked = True
        Else
            csAlert.CheckState = CheckState.Unchecked
            csAlert.Checked = False
        End If

        csInputGet.Enabled = True
    End Sub

    ''' <summary>
    ''' All work for the group command happens in groupCommand; this handler only forwards the
    ''' click.
    ''' </summary>
    Private Sub pmbusSend_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
        Handles pmbusSend.Click
        groupCommand()
    End Sub

    ''' <summary>
    ''' Reads a control byte from the adapter with the constant 31 (also used by csControlSet) and
    ''' maps its low five bits to csControl1 to csControl5. If the call fails, the five boxes turn
    ''' red and control stays at its default of 0, so all five are also unchecked.
    ''' </summary>
    Private Sub csControlGet_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
        Handles csControlGet.Click
        Dim control As Byte

        If Not mPmBusTrans.getControl(31, control) Then
            csControl1.BackColor = System.Drawing.Color.Red
            csControl2.BackColor = System.Drawing.Color.Red
            csControl3.BackColor = System.Drawing.Color.Red
            csControl4.BackColor = System.Drawing.Color.Red
            csControl5.BackColor = System.Drawing.Color.Red
        Else
            ' On success the backgrounds are reset to Transparent, which clears any red left by an
            ' earlier failed get or set.
            csControl1.BackColor = System.Drawing.Color.Transparent
            csControl2.BackColor = System.Drawing.Color.Transparent
            csControl3.BackColor = System.Drawing.Color.Transparent
            csControl4.BackColor = System.Drawing.Color.Transparent
            csControl5.BackColor = System.Drawing.Color.Transparent
        End If

        ' Each Byte result of And is converted to Boolean, so any nonzero bit counts as True. For
        ' example, control = 11 (1 + 2 + 8) checks boxes 1, 2 and 4 and unchecks boxes 3 and 5.
        If (control And 1) Then
            csControl1.CheckState = CheckState.Checked
        Else
            csControl1.CheckState = CheckState.Unchecked
        End If
        If (control And 2) Then
            csControl2.CheckState = CheckState.Checked
        Else
            csControl2.CheckState = CheckState.Unchecked
        End If
        If (control And 4) Then
            csControl3.CheckState = CheckState.Checked
        Else
            csControl3.CheckState = CheckState.Unchecked
        End If
        If (control And 8) Then
            csControl4.CheckState = CheckState.Checked
        Else
            csControl4.CheckState = CheckState.Unchecked
        End If
        If (control And 16) Then
            csControl5.CheckState = CheckState.Checked
        Else
            csControl5.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Builds the control mask from the five checkboxes, with box n adding 2^(n-1). For example,
    ''' boxes 1 and 3 checked give 1 + 4 = 5. The largest possible value is 31, so the Byte never
    ''' overflows.
    ''' </summary>
    Private Sub csControlSet_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
        Handles csControlSet.Click
        Dim control As Byte = 0

        If csControl1.Checked Then control += 1
        If csControl2.Checked Then control += 2
        If csControl3.Checked Then control += 4
        If csControl4.Checked Then control += 8
        If csControl5.Checked Then control += 16

        ' The same red/transparent colouring as in csControlGet reports the result of the write.
        ' The checkbox states themselves are left as the user set them.
        If Not mPmBusTrans.setControl(31, control) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
            csControl1.BackColor = System.Drawing.Color.Red
            csControl2.BackColor = System.Drawing.Color.Red
            csControl3.BackColor = System.Drawing.Color.Red
            csControl4.BackColor = System.Drawing.Color.Red
            csControl5.BackColor = System.Drawing.Color.Red
        Else
            csControl1.BackColor = System.Drawing.Color.Transparent
            csControl2.BackColor = System.Drawing.Color.Transparent
            csControl3.BackColor = System.Drawing.Color.Transparent
            csControl4.BackColor = System.Drawing.Color.Transparent
            csControl5.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub

#End Region

#Region "GPIO Controls"

    ''' <summary>
    ''' Each bN checkbox pair controls GPIO bit N. bNRead sets bit N of readMask, which marks that
    ''' pin for read-back, and bNData sets bit N of writeData. The bNData boxes are both the data
    ''' sent and the place where read results are shown. Each mask has a maximum of 255, which fits
    ''' in a Byte.
    ''' </summary>
    Private Sub gpioButton_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
        Handles gpioButton.Click
        Dim readMask, writeData, readData As Byte
        readMask = 0
        If b0Read.Checked Then readMask += 1
        If b1Read.Checked Then readMask += 2
        If b2Read.Checked Then readMask += 4
        If b3Read.Checked Then readMask += 8
        If b4Read.Checked Then readMask += 16
        If b5Read.Checked Then readMask += 32
        If b6Read.Checked Then readMask += 64
        If b7Read.Checked Then readMask += 128

        writeData = 0
        If b0Data.Checked Then writeData += 1
        If b1Data.Checked Then writeData += 2
        If b2Data.Checked Then writeData += 4
        If b3Data.Checked Then writeData += 8
        If b4Data.Checked Then writeData += 16
        If b5Data.Checked Then writeData += 32
        If b6Data.Checked Then writeData += 64
        If b7Data.Checked Then writeData += 128

        ' On failure every data box is set to Indeterminate and the handler returns without
        ' touching readData. CheckBox.Checked is True for Indeterminate, so unless the user
        ' changes them, those bits are sent as 1 on the next click.
        If Not mPmBusTrans.gpioReadWrite(readMask, writeData, readData) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
            b0Data.CheckState = Windows.Forms.CheckState.Indeterminate
            b1Data.CheckState = Windows.Forms.CheckState.Indeterminate
            b2Data.CheckState = Windows.Forms.CheckState.Indeterminate
            b3Data.CheckState = Windows.Forms.CheckState.Indeterminate
            b4Data.CheckState = Windows.Forms.CheckState.Indeterminate
            b5Data.CheckState = Windows.Forms.CheckState.Indeterminate
            b6Data.CheckState = Windows.Forms.CheckState.Indeterminate
            b7Data.CheckState = Windows.Forms.CheckState.Indeterminate
            Exit Sub
        End If

        ' Only bits selected in readMask are overwritten from readData, and unmasked boxes keep
        ' the value the user wrote. For example, readMask = &H3 and readData = &H2 uncheck b0,
        ' check b1, and leave b2 to b7 unchanged.
        If (readMask And &H1) <> 0 Then
            If (readData And &H1) <> 0 Then
                b0Data.Checked = True
            Else
                b0Data.Checked = False
            End If
        End If

        If (readMask And &H2) <> 0 Then
            If (readData And &H2) <> 0 Then
                b1Data.Checked = True
            Else
                b1Data.Checked = False
            End If
        End If

        If (readMask And &H4) <> 0 Then
            If (readData And &H4) <> 0 Then
                b2Data.Checked = True
            Else
                b2Data.Checked = False
            End If
        End If

        If (readMask And &H8) <> 0 Then
            If (readData And &H8) <> 0 Then
                b3Data.Checked = True
            Else
                b3Data.Checked = False
            End If
        End If

        If (readMask And &H10) <> 0 Then
            If (readData And &H10) <> 0 Then
                b4Data.Checked = True
            Else
                b4Data.Checked = False
            End If
        End If

        If (readMask And &H20) <> 0 Then
            If (readData And &H20) <> 0 Then
                b5Data.Checked = True
            Else
                b5Data.Checked = False
            End If
        End If

        If (readMask And &H40) <> 0 Then
            If (readData And &H40) <> 0 Then
                b6Data.Checked = True
            Else
                b6Data.Checked = False
            End If
        End If

        If (readMask And &H80) <> 0 Then
            If (readData And &H80) <> 0 Then
                b7Data.Checked = True
            Else
                b7Data.Checked = False
            End If
        End If
    End Sub

#End Region

#Region "Pull-Up Resistor Controls"
    ''' <summary>
    ''' Maps the checked pull-up radio button to a ResistorValue. Any case not matched by the first
    ''' three buttons, including no button checked, falls through to ALL.
    ''' </summary>
    Private Sub puSetButton_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
        Handles puSetButton.Click
        Dim setting As USB_Adapter_Driver.USB_Adapter.ResistorValue
        If pu0Ohm.Checked Then
            setting = USB_Adapter_Driver.USB_Adapter.ResistorValue.NONE
        ElseIf pu22kOhm.Checked Then
            setting = USB_Adapter_Driver.USB_Adapter.ResistorValue.R_22K
        ElseIf pu11kOhm.Checked Then
            setting = USB_Adapter_Driver.USB_Adapter.ResistorValue.R_11K
        Else
            setting = USB_Adapter_Driver.USB_Adapter.ResistorValue.ALL
        End If

        ' The chosen setting is passed for both of the first two arguments, and the third is
        ' always R_22K no matter which button is selected. Only a non-NO_ERROR result produces
        ' feedback.
        If Not mPmBusTrans.setPullUps(setting, setting, _
                                      USB_Adapter_Driver.USB_Adapter.ResistorValue.R_22K) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
            MessageBox.Show("Error setting resistor value", "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error, _
                            MessageBoxDefaultButton.Button1)
        End If
    End Sub
#End Region

#Region "Main Menu Items"

    Private Sub mmFileDebug_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
        Handles mmFileDebug.Click
        'Enable debug logging to a file
        If Not mmFileDebug.Checked Then
            ' The menu is checked only when the save dialog returns OK, so cancelling leaves
            ' logging off. Later clicks read this check mark to decide which branch runs.
            If captureDebugSaveDialog.ShowDialog() = DialogResult.OK Then
                mmFileDebug.Checked = True
            End If
        Else
            ' Turning logging off calls debugCapture with False before the mark is cleared.
            mPmBusTrans.debugCapture(False, "")
            mmFileDebug.Checked = False
        End If
    End Sub

    Private Sub mmFileExit_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
        Handles mmFileExit.Click
        ' Closing the main form goes through the normal Close path, so any FormClosing handling
        ' still runs.
        Me.Close()
    End Sub

    Private Sub mmFilePecEnabled_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
        Handles mmFilePecEnabled.Click
        ' Requests the opposite of the current check state. If the adapter rejects it, the handler
        ' shows an error and returns, and the menu keeps showing the old PEC state.
        If Not mPmBusTrans.setPecEnabled(Not mmFilePecEnabled.Checked) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
            MessageBox.Show("Error setting PEC state", "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error, _
                            MessageBoxDefaultButton.Button1, _
                            MessageBoxOptions.DefaultDesktopOnly)
            Exit Sub
        End If

        ' The mark flips only after a NO_ERROR result, so the menu reflects what the adapter
        ' accepted.
        If mmFilePecEnabled.Checked Then
            mmFilePecEnabled.Checked = False
        Else
            mmFilePecEnabled.Checked = True
        End If
    End Sub

    Private Sub mmEditCopy_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
        Handles mmEditCopy.Click
        ' The clipboard is set to an empty string first, so copying from any control other than a
        ' text box, combo box or numeric box replaces old clipboard content instead of keeping it.
        Clipboard.SetDataObject("")
        If TypeOf Me.ActiveControl Is TextBox Or _
           TypeOf Me.ActiveControl Is ComboBox Or _
           TypeOf Me.ActiveControl Is NumericUpDown Then
            ' Copies the control's whole Text, not just the selected part.
            Clipboard.SetDataObject(Me.ActiveControl.Text)
        End If
    End Sub

    Private Sub mmEditCut_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
        Handles mmEditCut.Click
        ' Works like Copy, but after placing the whole text on the clipboard it also blanks the
        ' control's Text.
        Clipboard.SetDataObject("")
        If TypeOf Me.ActiveControl Is TextBox Or _
           TypeOf Me.ActiveControl Is ComboBox Or _
           TypeOf Me.ActiveControl Is NumericUpDown Then
            Clipboard.SetDataObject(Me.ActiveControl.Text)
            Me.ActiveControl.Text = ""
        End If
    End Sub

    Private Sub mmEditPaste_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
        Handles mmEditPaste.Click
        ' The paste replaces the entire Text of the focused text box, combo box or numeric box
        ' rather than inserting at the caret. It happens only when the clipboard holds text;
        ' otherwise the control and the clipboard are left as they are.
        Dim dataObj As IDataObject
        If TypeOf Me.ActiveControl Is TextBox Or _
           TypeOf Me.ActiveControl Is ComboBox Or _
           TypeOf Me.ActiveControl Is NumericUpDown Then
            dataObj = Clipboard.GetDataObject
            If dataObj.GetDataPresent(DataFormats.Text) Then
                Me.ActiveControl.Text = CType(dataObj.GetData _
                                          (DataFormats.Text), String)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A checked menu item means FAST bus speed, and unchecked means SLOW. As with PEC, the check
    ''' changes only when setBusSpeed returns NO_ERROR, so the menu never shows a speed the adapter
    ''' refused.
    ''' </summary>
    Private Sub mmBusSpeed_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
        Handles mmBusSpeed.Click
        If Not mmBusSpeed.Checked Then
            'if disabled, try to enable it
            If mPmBusTrans.setBusSpeed(USB_Adapter_Driver.USB_Adapter.BusSpeed.FAST) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
                mmBusSpeed.Checked = True
            Else
                MessageBox.Show("Error setting bus speed", "Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error, _
                               MessageBoxDefaultButton.Button1)
            End If

        ElseIf mmBusSpeed.Checked Then
            'if enabled, try to disable it
            If mPmBusTrans.setBusSpeed(USB_Adapter_Driver.USB_Adapter.BusSpeed.SLOW) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
                mmBusSpeed.Checked = False
            Else
                MessageBox.Show("Error setting bus speed", "Error", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error, _
                               MessageBoxDefaultButton.Button1)
            End If
        End If

    End Sub
#End Region

#Region "Local methods"
    ''' <summary>
    ''' Lets code outside these handlers write to the same status bar panel that Load fills with the
    ''' adapter state.
    ''' </summary>
    Public Sub updateStatusBar(ByVal text As String)
        sb.Panels(0).Text = text
    End Sub

    ''' <summary>
    ''' Sends an I2C write using the hex digits in i2cWriteData, two characters per byte with no
    ''' separators, such as 0A1F for two bytes.
    ''' </summary>
    Private Sub i2cWrite()
        ' The buffer has indexes 0 to 32, so it holds up to 33 bytes, which is 66 hex characters
        ' of data text.
        Dim data(0 To 32) As Byte
        Dim i As Integer

        ' And 1 keeps the lowest bit of the length, and a nonzero result converts to True. For
        ' example, a length of 5 gives 1 and is rejected, while 6 gives 0 and is sent. On
        ' rejection the box's last edit is undone and nothing is sent.
        If i2cWriteData.Text.Length And 1 Then
            'odd value, can't represent bytes
            i2cWriteData.Undo()
            i2cWriteData.Text = Format(i2cWriteData.Text, "00")
            Exit Sub
        End If

        ' An empty data box has even length, so it passes the check, this loop is skipped, and the
        ' write is sent with a count of 0.
        For i = 0 To i2cWriteData.Text.Length - 1 Step 2
            ' Dividing an even i by 2 gives an exact Double that indexes the byte. For example,
            ' with 0A1F, i = 0 parses 0A into data(0) = 10 and i = 2 parses 1F into data(1) = 31.
            ' CByte throws on characters that are not hex digits.
            data(i / 2) = CByte("&H" & i2cWriteData.Text.Substring(i, 2))
        Next

        ' The address comes from the numeric control, the command byte is parsed as hex from its
        ' text box, and the byte count is half the number of data characters.
        If Not mPmBusTrans.i2cWrite(Convert.ToByte(devAddrI2cWrite.Value), _
                              CByte("&H" & i2cWriteCommand.Text), _
                              i2cWriteData.Text.Length / 2, _
                              data) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
            ' The label turns red with ERROR for any status other than NO_ERROR, and green with
            ' ACK otherwise, so it always shows the latest attempt.
            i2cWriteAck.ForeColor = System.Drawing.Color.Red
            i2cWriteAck.Text = "ERROR"
        Else
            i2cWriteAck.ForeColor = System.Drawing.Color.Green
            i2cWriteAck.Text = "ACK"
        End If
    End Sub

    ''' <summary>
    ''' Reads the number of bytes given in i2cReadLength and shows them as space-separated two-digit
    ''' hex followed by h. For example, two bytes 10 and 255 display as 0A FF h. The length must be
    ''' no more than 33, the size of the buffer.
    ''' </summary>
    Private Sub i2cRead()
        Dim data(0 To 32) As Byte
        Dim i As Integer
        Dim dataString, temp As String

        If Not mPmBusTrans.i2cRead(Convert.ToByte(devAddrI2cRead.Value), _
                             CByte("&H" & i2cReadCommand.Text), _
                             CInt(i2cReadLength.Text), _
                             data) = USB_Adapter_Driver.USB_Adapter.Status.NO_ERROR Then
            ' On failure the data box keeps its previous contents, and only the ack label shows
            ' ERROR.
            i2cReadAck.ForeColor = System.Drawing.Color.Red
            i2cReadAck.Text = "ERROR"
            Exit Sub
        End If

        ' The length text is parsed again with CInt here, so it must be the same number that was
        ' passed to the read call.
        For i = 0 To CInt(i2cReadLength.Text) - 1
            temp = Hex(data(i))
            ' Hex gives no leading zero, so single digits are padded. For example, 10 becomes A
            ' and then 0A, which keeps every byte two characters wide.
            If temp.Length = 1 Then temp = "0" & temp
            dataString = dataString & temp & " "
        Next

        ' dataString starts as Nothing, which string concatenation treats as empty, so a length of
        ' 0 displays just h.
        i2cReadData.Text = dataString & "h"
        i2cReadAck.ForeColor = System.Drawing.Color.Green
        i2cReadAck.Text = "ACK"
    End Sub
#End Region

End Class
