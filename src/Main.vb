' Declares the main window's fields: one control for each input or result of each bus transaction
' the form offers, plus menus, file dialogs, a status bar and one USB_Adapter reference. Each
' transaction row's controls share a suffix: a radio button rbX, a NumericUpDown devAddrX for the
' device address, a TextBox cmdX for the command code, data boxes or labels, and an ackX label.
' The constructor builds the controls through InitializeComponent, and Dispose releases the
' component container. Option Strict On forbids implicit narrowing, so text and Decimal values
' taken from these controls must be converted explicitly before use as bytes.
Option Strict On
Option Explicit On
Imports USB_Adapter_Driver

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent creates and lays out the WithEvents fields below, so none of them can be
    ''' used before this constructor has run it.
    ''' </summary>
    Public Sub New()
        ' VB requires a call to the base constructor to be the first statement of a constructor,
        ' so MyBase.New must stay ahead of InitializeComponent.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on the Dispose() path. When it is False, the call comes from the
        ' finalizer, and managed objects such as components must not be touched because they may
        ' already be finalized.
        If disposing Then
            ' This check keeps Dispose from throwing NullReferenceException when components was
            ' never assigned.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Form gets this call whatever disposing is, so its own window handle and child
        ' controls are released in both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of Main attach to these controls' events through Handles clauses.
    ''' Assigning a new object to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents rbSendByte As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and MenuItem are the older WinForms menu classes, so the menu tree is made of these
    ''' MenuItem fields, not of a MenuStrip.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' A StatusBarPanel shows its text only once it is in a StatusBar's Panels collection.
    ''' </summary>
    Friend WithEvents sbStatus As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' Command codes and data to write are free-text TextBoxes, unlike the addresses. Their content
    ''' is not range-checked by the control, so it has to be parsed and checked before it can become
    ''' a byte.
    ''' </summary>
    Friend WithEvents cmdWriteBlock As System.Windows.Forms.TextBox
    Friend WithEvents cmdWriteWord As System.Windows.Forms.TextBox
    Friend WithEvents cmdWriteByte As System.Windows.Forms.TextBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between the control's Minimum and Maximum. Under
    ''' Option Strict it needs an explicit conversion, such as CByte, before it can be used as an
    ''' address byte.
    ''' </summary>
    Friend WithEvents devAddrWriteWord As System.Windows.Forms.NumericUpDown
    Friend WithEvents devAddrWriteBlock As System.Windows.Forms.NumericUpDown
    Friend WithEvents devAddrSendByte As System.Windows.Forms.NumericUpDown
    Friend WithEvents devAddrWriteByte As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbWriteByte As System.Windows.Forms.RadioButton
    Friend WithEvents rbWriteWord As System.Windows.Forms.RadioButton
    Friend WithEvents rbWriteBlock As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The ack labels are output only, one for each transaction row, and are linked to that row's
    ''' radio button and inputs by the shared suffix.
    ''' </summary>
    Friend WithEvents ackSendByte As System.Windows.Forms.Label
    Friend WithEvents ackWriteByte As System.Windows.Forms.Label
    Friend WithEvents ackWriteWord As System.Windows.Forms.Label
    Friend WithEvents ackWriteBlock As System.Windows.Forms.Label
    Friend WithEvents dataWriteWordHi As System.Windows.Forms.TextBox
    Friend WithEvents dataWriteWordLow As System.Windows.Forms.TextBox
    Friend WithEvents dataWriteByte As System.Windows.Forms.TextBox
    Friend WithEvents dataSendByte As System.Windows.Forms.TextBox
    Friend WithEvents dataWriteBlock As System.Windows.Forms.TextBox
    Friend WithEvents ackReadByte As System.Windows.Forms.Label
    Friend WithEvents ackReadWord As System.Windows.Forms.Label
    Friend WithEvents ackReadBlock As System.Windows.Forms.Label
    ''' <summary>
    ''' Read results are Labels rather than TextBoxes, so the user cannot edit them, while code can
    ''' still set their Text.
    ''' </summary>
    Friend WithEvents dataReadByte As System.Windows.Forms.Label
    Friend WithEvents dataReadWordHi As System.Windows.Forms.Label
    Friend WithEvents dataReadWordLow As System.Windows.Forms.Label
    Friend WithEvents dataReadBlock As System.Windows.Forms.Label
    Friend WithEvents cmdReadBlock As System.Windows.Forms.TextBox
    Friend WithEvents cmdReadWord As System.Windows.Forms.TextBox
    Friend WithEvents cmdReadByte As System.Windows.Forms.TextBox
    Friend WithEvents devAddrReadWord As System.Windows.Forms.NumericUpDown
    Friend WithEvents devAddrReadBlock As System.Windows.Forms.NumericUpDown
    Friend WithEvents devAddrReadByte As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' RadioButtons that share a parent container uncheck each other automatically, so which rb
    ''' controls exclude one another depends on the container each one is placed in.
    ''' </summary>
    Friend WithEvents rbReadByte As System.Windows.Forms.RadioButton
    Friend WithEvents rbReadWord As System.Windows.Forms.RadioButton
    Friend WithEvents rbReadBlock As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' csControl1 to csControl5 are independent CheckBoxes, so any combination of them can be
    ''' checked at the same time, unlike the radio buttons.
    ''' </summary>
    Friend WithEvents csControl1 As System.Windows.Forms.CheckBox
    Friend WithEvents csAlert As System.Windows.Forms.CheckBox
    Friend WithEvents csInputGet As System.Windows.Forms.Button
    Friend WithEvents sb As System.Windows.Forms.StatusBar
    Friend WithEvents mmFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents mmEditCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mmEditCut As System.Windows.Forms.MenuItem
    Friend WithEvents mmEditPaste As System.Windows.Forms.MenuItem
    Friend WithEvents devAddrRxByte As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbRxByte As System.Windows.Forms.RadioButton
    Friend WithEvents ackRxByte As System.Windows.Forms.Label
    Friend WithEvents dataRxByte As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents rbProcessCall As System.Windows.Forms.RadioButton
    Friend WithEvents rbRbWbProcessCall As System.Windows.Forms.RadioButton
    Friend WithEvents devAddrProcessCall As System.Windows.Forms.NumericUpDown
    Friend WithEvents devAddrGroupCommand As System.Windows.Forms.NumericUpDown
    Friend WithEvents ackRbWbProcessCall As System.Windows.Forms.Label
    Friend WithEvents ackGroupCommand As System.Windows.Forms.Label
    Friend WithEvents ackProcessCall As System.Windows.Forms.Label
    Friend WithEvents cmdGroupCommand As System.Windows.Forms.TextBox
    Friend WithEvents cmdProcessCall As System.Windows.Forms.TextBox
    Friend WithEvents dataLoFromProcessCall As System.Windows.Forms.Label
    Friend WithEvents dataFromRbWbProcessCall As System.Windows.Forms.Label
    Friend WithEvents dataHiFromProcessCall As System.Windows.Forms.Label
    Friend WithEvents dataHiToProcessCall As System.Windows.Forms.TextBox
    Friend WithEvents dataLoToProcessCall As System.Windows.Forms.TextBox
    Friend WithEvents dataToRbWbProcessCall As System.Windows.Forms.TextBox
    Friend WithEvents dataGroupCommand As System.Windows.Forms.TextBox
    ''' <summary>
    ''' countFromRbWbProcessCall is the only count output among the transaction rows, shown as a
    ''' separate Label next to dataFromRbWbProcessCall.
    ''' </summary>
    Friend WithEvents countFromRbWbProcessCall As System.Windows.Forms.Label
    Friend WithEvents cmdRbWbProcessCall As System.Windows.Forms.TextBox
    Friend WithEvents devAddrRbWbProcessCall As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents rbI2cWrite As System.Windows.Forms.RadioButton
    Friend WithEvents rbI2cRead As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' smbusSend, pmbusSend and i2cSend are three separate Buttons, so each has its own Click event
    ''' instead of one send action for the whole form.
    ''' </summary>
    Friend WithEvents smbusSend As System.Windows.Forms.Button
    Friend WithEvents pmbusSend As System.Windows.Forms.Button
    Friend WithEvents devAddrI2cWrite As System.Windows.Forms.NumericUpDown
    Friend WithEvents i2cSend As System.Windows.Forms.Button
    Friend WithEvents i2cWriteAck As System.Windows.Forms.Label
    Friend WithEvents i2cWriteData As System.Windows.Forms.TextBox
    Friend WithEvents mmFilePecEnabled As System.Windows.Forms.MenuItem
    Friend WithEvents devAddrI2cRead As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The I2C read length is typed into a TextBox, not chosen with a spinner, so nothing limits
    ''' its range until code parses it.
    ''' </summary>
    Friend WithEvents i2cReadLength As System.Windows.Forms.TextBox
    Friend WithEvents i2cReadAck As System.Windows.Forms.Label
    Friend WithEvents i2cReadData As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents i2cReadCommand As System.Windows.Forms.TextBox
    Friend WithEvents i2cWriteCommand As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mmHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mmUpdateUsbFirmware As System.Windows.Forms.MenuItem
    Friend WithEvents mmValidateUsbFirmware As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Each OpenFileDialog instance keeps its own FileName and InitialDirectory. Choosing a file
    ''' for an update therefore does not change what the verify dialog offers next.
    ''' </summary>
    Friend WithEvents updateUsbFirmwareOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents verifyUsbFirmwareOpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' b7Read is declared first in its set and b0Data first in the other, so the two eight-box sets
    ''' run in opposite field order. Code that pairs them should match the digit in the name, not
    ''' the declaration order.
    ''' </summary>
    Friend WithEvents b7Read As System.Windows.Forms.CheckBox
    Friend WithEvents b6Read As System.Windows.Forms.CheckBox
    Friend WithEvents b5Read As System.Windows.Forms.CheckBox
    Friend WithEvents b4Read As System.Windows.Forms.CheckBox
    Friend WithEvents b3Read As System.Windows.Forms.CheckBox
    Friend WithEvents b2Read As System.Windows.Forms.CheckBox
    Friend WithEvents b1Read As System.Windows.Forms.CheckBox
    Friend WithEvents b0Read As System.Windows.Forms.CheckBox
    Friend WithEvents gpioButton As System.Windows.Forms.Button
    Friend WithEvents b0Data As System.Windows.Forms.CheckBox
    Friend WithEvents b1Data As System.Windows.Forms.CheckBox
    Friend WithEvents b2Data As System.Windows.Forms.CheckBox
    Friend WithEvents b3Data As System.Windows.Forms.CheckBox
    Friend WithEvents b4Data As System.Windows.Forms.CheckBox
    Friend WithEvents b5Data As System.Windows.Forms.CheckBox
    Friend WithEvents b6Data As System.Windows.Forms.CheckBox
    Friend WithEvents b7Data As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents puSetButton As System.Windows.Forms.Button
    ''' <summary>
    ''' pu0Ohm, pu22kOhm, pu11kOhm and pu668Ohm are RadioButtons, so if they share a parent,
    ''' checking one clears the rest and at most one is checked at a time.
    ''' </summary>
    Friend WithEvents pu0Ohm As System.Windows.Forms.RadioButton
    Friend WithEvents pu22kOhm As System.Windows.Forms.RadioButton
    Friend WithEvents pu11kOhm As System.Windows.Forms.RadioButton
    Friend WithEvents pu668Ohm As System.Windows.Forms.RadioButton
    Friend WithEvents mmBusSpeed As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mmFileDebug As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents csControlSet As System.Windows.Forms.Button
    Friend WithEvents csControlGet As System.Windows.Forms.Button
    Friend WithEvents csControl5 As System.Windows.Forms.CheckBox
    Friend WithEvents csControl4 As System.Windows.Forms.CheckBox
    Friend WithEvents csControl3 As System.Windows.Forms.CheckBox
    Friend WithEvents csControl2 As System.Windows.Forms.CheckBox
    Friend WithEvents gcLastSegment As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A SaveFileDialog only returns the chosen path. Nothing is written until code opens that
    ''' file.
    ''' </summary>
    Friend WithEvents captureDebugSaveDialog As System.Windows.Forms.SaveFileDialog
#End Region

    ''' <summary>
    ''' This field sits outside the designer region and has no initializer, so it stays Nothing
    ''' until code in Main assigns it. Any call through it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private mPmBusTrans As USB_Adapter
End Class
