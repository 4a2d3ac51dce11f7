' STAND-IN for the USB adapter's driver (namespace USB_Adapter_Driver); not the maker's driver.
' It simulates one attached adapter and the targets on its bus in memory, so the program runs on a
' machine with no adapter: every 7-bit address answers with a 256-byte register space, all zero at
' start. It holds only the members the program calls. A nonzero Status is an error.
Imports System.IO

''' <summary>
''' Keeps one 256-byte register array per 7-bit address, created as zeros on first use, and byte,
''' word and process calls write and read it through store and fetch, which wrap the register index
''' past 255 back to 0. Block writes go to a separate store keyed by address and command, so a block
''' read at that pair returns the last block written there, with its count, rather than the register
''' contents. Group-command segments are queued, and their writes are applied only when a segment is
''' followed by FF. Once a capture file is open, bus, line, setting and EEPROM calls each append a
''' line with their result, and transactions also log the SMBus PEC over their bus bytes while PEC
''' is enabled.
''' </summary>
Public Class USB_Adapter

    Public Enum Status
        NO_ERROR = 0
        INVALID_PARAMETER = 1
    End Enum

    Public Enum LogicLevel
        LOW
        HIGH
    End Enum

    Public Enum ResistorValue
        NONE
        R_22K
        R_11K
        ALL
    End Enum

    Public Enum BusSpeed
        SLOW
        FAST
    End Enum

    Private Const STATUS_BYTE As Integer = &H78
    Private Const MAX_TRANSFER As Integer = 32
    Private Const EEPROM_SIZE As Integer = 8192

    Private mRegisters As New Dictionary(Of Byte, Byte())
    Private mBlocks As New Dictionary(Of Integer, Byte())
    Private mCurrentCommand As New Dictionary(Of Byte, Byte)
    Private mHeldSegments As New List(Of Action)
    Private mControl As Byte
    Private mGpio As Byte
    Private mPullUps() As ResistorValue = {ResistorValue.R_22K, ResistorValue.R_22K, ResistorValue.R_22K}
    Private mPecEnabled As Boolean = True
    ' The form starts with "400KHz bus speed" unchecked, so the bus starts slow.
    Private mSpeed As BusSpeed = BusSpeed.SLOW
    Private mEeprom() As Byte = Enumerable.Repeat(CByte(&HFF), EEPROM_SIZE).ToArray()
    Private mCapture As StreamWriter

    Public Function register() As Status
        Return Status.NO_ERROR
    End Function

    Public Function typeString() As String
        Return "simulated USB adapter (stand-in)"
    End Function

    Public Function version(ByRef ver As String) As Status
        ver = "stand-in 1.0"
        Return Status.NO_ERROR
    End Function

#Region " Bus transactions "
    Public Function i2cWrite(ByVal address As Byte, ByVal cmd As Byte, ByVal count As Integer, ByVal data() As Byte) As Status
        If Not validCount(count) Then Return transaction("i2cWrite", address, cmd, {}, Nothing, Status.INVALID_PARAMETER)
        Dim sent() As Byte = data.Take(count).ToArray()
        store(address, cmd, sent)
        Return transaction("i2cWrite", address, cmd, sent, Nothing, Status.NO_ERROR)
    End Function

    Public Function i2cRead(ByVal address As Byte, ByVal cmd As Byte, ByVal count As Integer, ByVal data() As Byte) As Status
        If Not validCount(count) Then Return transaction("i2cRead", address, cmd, {}, {}, Status.INVALID_PARAMETER)
        Dim received() As Byte = fetch(address, cmd, count)
        received.CopyTo(data, 0)
        Return transaction("i2cRead", address, cmd, {}, received, Status.NO_ERROR)
    End Function

    Public Function sendByte(ByVal address As Byte, ByVal data As Byte) As Status
        mCurrentCommand(address) = data
        Return transaction("sendByte", address, -1, {data}, Nothing, Status.NO_ERROR)
    End Function

    Public Function receiveByte(ByVal address As Byte, ByRef data As Byte) As Status
        Dim cmd As Byte = 0
        mCurrentCommand.TryGetValue(address, cmd)
        data = target(address)(cmd)
        Return transaction("receiveByte", address, -1, {}, {data}, Status.NO_ERROR)
    End Function

    Public Function writeByte(ByVal address As Byte, ByVal cmd As Byte, ByVal data As Byte) As Status
        store(address, cmd, {data})
        Return transaction("writeByte", address, cmd, {data}, Nothing, Status.NO_ERROR)
    End Function

    Public Function readByte(ByVal address As Byte, ByVal cmd As Byte, ByRef data As Byte) As Status
        data = target(address)(cmd)
        Return transaction("readByte", address, cmd, {}, {data}, Status.NO_ERROR)
    End Function

    ' SMBus sends the low byte first, so it is kept at cmd and the high byte at cmd + 1.
    Public Function writeWord(ByVal address As Byte, ByVal cmd As Byte, ByVal dataHi As Byte, ByVal dataLow As Byte) As Status
        store(address, cmd, {dataLow, dataHi})
        Return transaction("writeWord", address, cmd, {dataLow, dataHi}, Nothing, Status.NO_ERROR)
    End Function

    Public Function readWord(ByVal address As Byte, ByVal cmd As Byte, ByRef dataHi As Byte, ByRef dataLow As Byte) As Status
        Dim word() As Byte = fetch(address, cmd, 2)
        dataLow = word(0)
        dataHi = word(1)
        Return transaction("readWord", address, cmd, {}, word, Status.NO_ERROR)
    End Function

    ' The last argument of the block calls is not used by the stand-in.
    Public Function writeBlock(ByVal address As Byte, ByVal cmd As Byte, ByVal count As Integer, ByVal data() As Byte, ByVal unused As Boolean) As Status
        If Not validCount(count) Then Return transaction("writeBlock", address, cmd, {}, Nothing, Status.INVALID_PARAMETER)
        mBlocks(address * 256 + cmd) = data.Take(count).ToArray()
        Return transaction("writeBlock", address, cmd, blockOnBus(address, cmd), Nothing, Status.NO_ERROR)
    End Function

    Public Function readBlock(ByVal address As Byte, ByVal cmd As Byte, ByRef count As Integer, ByVal data() As Byte, ByVal unused As Boolean) As Status
        Dim onBus() As Byte = blockOnBus(address, cmd)
        count = onBus(0)
        Array.Copy(onBus, 1, data, 0, count)
        Return transaction("readBlock", address, cmd, {}, onBus, Status.NO_ERROR)
    End Function

    Public Function processCall(ByVal address As Byte, ByVal cmd As Byte, ByVal dataHi As Byte, ByVal dataLow As Byte, ByRef retHi As Byte, ByRef retLow As Byte) As Status
        store(address, cmd, {dataLow, dataHi})
        Dim word() As Byte = fetch(address, cmd, 2)
        retLow = word(0)
        retHi = word(1)
        Return transaction("processCall", address, cmd, {dataLow, dataHi}, word, Status.NO_ERROR)
    End Function

    Public Function blockWriteBlockReadProcessCall(ByVal address As Byte, ByVal cmd As Byte, ByVal count As Integer, ByVal data() As Byte, ByRef retCount As Integer, ByVal retData() As Byte) As Status
        If Not validCount(count) Then Return transaction("blockWriteBlockReadProcessCall", address, cmd, {}, {}, Status.INVALID_PARAMETER)
        mBlocks(address * 256 + cmd) = data.Take(count).ToArray()
        Dim onBus() As Byte = blockOnBus(address, cmd)
        retCount = onBus(0)
        Array.Copy(onBus, 1, retData, 0, retCount)
        Return transaction("blockWriteBlockReadProcessCall", address, cmd, onBus, onBus, Status.NO_ERROR)
    End Function

    ' Each segment is held until the last one, which the form marks with FF just past the counted
    ' bytes; then the targets act on all held writes together.
    Public Function groupCommand(ByVal address As Byte, ByVal cmd As Byte, ByVal count As Integer, ByVal data() As Byte, ByVal unused As Boolean) As Status
        If Not validCount(count) Then Return transaction("groupCommand", address, cmd, {}, Nothing, Status.INVALID_PARAMETER)
        Dim segment() As Byte = data.Take(count).ToArray()
        mHeldSegments.Add(Sub() store(address, cmd, segment))
        If count < data.Length AndAlso data(count) = &HFF Then
            mHeldSegments.ForEach(Sub(write) write())
            mHeldSegments.Clear()
        End If
        Return transaction("groupCommand", address, cmd, segment, Nothing, Status.NO_ERROR)
    End Function
#End Region

#Region " Lines and settings "
    ' ALERT is active low: it is asserted while any target's STATUS_BYTE register is nonzero.
    Public Function getAlertLogicLevel(ByRef level As LogicLevel) As Boolean
        level = If(mRegisters.Values.Any(Function(regs) regs(STATUS_BYTE) <> 0), LogicLevel.LOW, LogicLevel.HIGH)
        capture("getAlertLogicLevel level=" & level.ToString(), Status.NO_ERROR)
        Return True
    End Function

    Public Function setControl(ByVal mask As Byte, ByVal value As Byte) As Status
        mControl = (mControl And Not mask) Or (value And mask)
        Return capture("setControl mask=" & mask.ToString("X2") & " data=" & value.ToString("X2"), Status.NO_ERROR)
    End Function

    Public Function getControl(ByVal mask As Byte, ByRef value As Byte) As Boolean
        value = mControl And mask
        capture("getControl mask=" & mask.ToString("X2") & " data=" & value.ToString("X2"), Status.NO_ERROR)
        Return True
    End Function

    ' Lines outside readMask are driven to writeData; the lines read keep their last level.
    Public Function gpioReadWrite(ByVal readMask As Byte, ByVal writeData As Byte, ByRef readData As Byte) As Status
        mGpio = (mGpio And readMask) Or (writeData And Not readMask)
        readData = mGpio
        Return capture("gpioReadWrite readMask=" & readMask.ToString("X2") & " write=" & writeData.ToString("X2") & " read=" & readData.ToString("X2"), Status.NO_ERROR)
    End Function

    Public Function setPullUps(ByVal sda As ResistorValue, ByVal scl As ResistorValue, ByVal alert As ResistorValue) As Status
        mPullUps = {sda, scl, alert}
        Return capture("setPullUps" & settings(), Status.NO_ERROR)
    End Function

    Public Function setPecEnabled(ByVal enabled As Boolean) As Status
        mPecEnabled = enabled
        Return capture("setPecEnabled enabled=" & enabled.ToString() & settings(), Status.NO_ERROR)
    End Function

    Public Function setBusSpeed(ByVal speed As BusSpeed) As Status
        mSpeed = speed
        Return capture("setBusSpeed" & settings(), Status.NO_ERROR)
    End Function
#End Region

#Region " Debug capture "
    ' Returns False when the file cannot be opened. Turning capture off closes the file.
    Public Function debugCapture(ByVal enable As Boolean, ByVal filename As String) As Boolean
        If mCapture IsNot Nothing Then
            mCapture.Close()
            mCapture = Nothing
        End If
        If Not enable Then Return True
        Try
            mCapture = New StreamWriter(filename)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
#End Region

#Region " EEPROM "
    Public Function writeEeprom(ByVal address As Integer, ByVal length As Integer, ByVal data() As Byte) As Status
        If Not validEepromRange(address, length) Then Return capture("writeEeprom address=" & address.ToString("X4"), Status.INVALID_PARAMETER)
        Array.Copy(data, 0, mEeprom, address, length)
        Return capture("writeEeprom address=" & address.ToString("X4") & " data=" & hexBytes(data.Take(length)), Status.NO_ERROR)
    End Function

    Public Function readEeprom(ByVal address As Integer, ByVal length As Integer, ByVal data() As Byte) As Status
        If Not validEepromRange(address, length) Then Return capture("readEeprom address=" & address.ToString("X4"), Status.INVALID_PARAMETER)
        Array.Copy(mEeprom, address, data, 0, length)
        Return capture("readEeprom address=" & address.ToString("X4") & " data=" & hexBytes(data.Take(length)), Status.NO_ERROR)
    End Function
#End Region

#Region " Simulation "
    Private Function target(ByVal address As Byte) As Byte()
        If Not mRegisters.ContainsKey(address) Then mRegisters(address) = New Byte(255) {}
        Return mRegisters(address)
    End Function

    Private Sub store(ByVal address As Byte, ByVal cmd As Byte, ByVal data() As Byte)
        For i = 0 To data.Length - 1
            target(address)((cmd + i) And &HFF) = data(i)
        Next
    End Sub

    Private Function fetch(ByVal address As Byte, ByVal cmd As Byte, ByVal count As Integer) As Byte()
        Return Enumerable.Range(cmd, count).Select(Function(index) target(address)(index And &HFF)).ToArray()
    End Function

    ' The block last written at address and cmd as it goes on the bus: its count, then its bytes.
    Private Function blockOnBus(ByVal address As Byte, ByVal cmd As Byte) As Byte()
        Dim block() As Byte = Nothing
        If Not mBlocks.TryGetValue(address * 256 + cmd, block) Then block = {}
        Return New Byte() {CByte(block.Length)}.Concat(block).ToArray()
    End Function

    Private Shared Function validCount(ByVal count As Integer) As Boolean
        Return count >= 0 AndAlso count <= MAX_TRANSFER
    End Function

    Private Shared Function validEepromRange(ByVal address As Integer, ByVal length As Integer) As Boolean
        Return address >= 0 AndAlso length >= 0 AndAlso length <= MAX_TRANSFER AndAlso address + length <= EEPROM_SIZE
    End Function

    Private Function settings() As String
        Return " speed=" & mSpeed.ToString() & " pullUps(SDA/SCL/ALERT)=" & String.Join("/", mPullUps)
    End Function

    ' Logs one transaction. command is -1 where the transaction has none; received is Nothing
    ' where it has no read phase. The PEC covers the bytes as they go on the bus, address bytes included.
    Private Function transaction(ByVal name As String, ByVal address As Byte, ByVal command As Integer, ByVal sent() As Byte, ByVal received() As Byte, ByVal result As Status) As Status
        Dim onBus As New List(Of Byte)
        If command >= 0 OrElse sent.Length > 0 Then
            onBus.Add(CByte(address << 1))
            If command >= 0 Then onBus.Add(CByte(command))
            onBus.AddRange(sent)
        End If
        If received IsNot Nothing Then
            onBus.Add(CByte((address << 1) Or 1))
            onBus.AddRange(received)
        End If
        Dim text As String = name & " address=" & address.ToString("X2")
        If command >= 0 Then text &= " command=" & command.ToString("X2")
        text &= " data=" & hexBytes(sent.Concat(If(received, {})))
        If mPecEnabled Then text &= " PEC=" & pec(onBus).ToString("X2")
        Return capture(text, result)
    End Function

    Private Function capture(ByVal text As String, ByVal result As Status) As Status
        If mCapture IsNot Nothing Then
            mCapture.WriteLine(text & " status=" & result.ToString())
            mCapture.Flush()
        End If
        Return result
    End Function

    ' SMBus packet error code: CRC-8 with polynomial x^8 + x^2 + x + 1.
    Private Shared Function pec(ByVal bytes As IEnumerable(Of Byte)) As Byte
        Dim crc As Integer = 0
        For Each b As Byte In bytes
            crc = crc Xor b
            For bit = 1 To 8
                crc = If((crc And &H80) <> 0, (crc << 1) Xor &H7, crc << 1) And &HFF
            Next
        Next
        Return CByte(crc)
    End Function

    Private Shared Function hexBytes(ByVal bytes As IEnumerable(Of Byte)) As String
        Return String.Join(" ", bytes.Select(Function(b) b.ToString("X2")))
    End Function
#End Region

End Class
