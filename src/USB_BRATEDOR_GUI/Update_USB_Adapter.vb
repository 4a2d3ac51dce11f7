' Loads a binary image of up to 8192 bytes into a buffer, writes it to the adapter's EEPROM in
' 32-byte chunks through the USB_Adapter given to the constructor, and then reads it back to
' compare. validateFile fills the shared buffer and sets the valid flag and size. writeEeprom and
' validateEeprom return generalFailure until that has succeeded, and both walk the buffer from
' address 0 with the same chunking. Each step reports a Status value that errorString turns into
' text.
Imports USB_SAA_GUI
Imports USB_Adapter_Driver

Namespace Global.USB_BRATEDOR_GUI
Public Class Update_USB_Adapter

    ''' <summary>
    ''' Only success, generalFailure and invalidLength are returned in this class; the other members
    ''' exist here only as text in errorString.
    ''' </summary>
    Enum Status
        success
        generalFailure
        fileNotFound
        fileFormatError
        invalidRecordLength
        invalidRecordAddress
        invalidRecordType
        invalidDataLength
        invalidChecksum
        invalidLength
    End Enum

    ''' <summary>
    ''' Stores the adapter for later reads and writes and starts with no image loaded, so both
    ''' EEPROM methods fail until validateFile succeeds.
    ''' </summary>
    Public Sub New(ByRef pmbusTrans As USB_Adapter)
        mPmbusTrans = pmbusTrans
        mHexDataValid = False
        mHexDataSize = 0
    End Sub

    Private mPmbusTrans As USB_Adapter

    ''' <summary>
    ''' Indices run from 0 to 8192, and only the first mHexDataSize bytes are written or compared.
    ''' </summary>
    Private mHexData(8192) As Byte
    Private mHexDataValid As Boolean
    Private mHexDataSize As Integer

    ''' <summary>
    ''' Copies the file's raw bytes into mHexData without parsing any record format. On success it
    ''' sets the valid flag and takes the file length as the size. On any exception it resets both,
    ''' so an earlier image cannot be reused.
    ''' </summary>
    Public Function validateFile(ByVal filename As String) As Status
        Dim fs As System.IO.FileStream
        Dim bin As System.IO.BinaryReader

        Try
            ' Load the selected file
            fs = New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            bin = New System.IO.BinaryReader(fs)

            ' Checking the length before reading keeps the loop below inside the buffer, and a
            ' file of exactly 8192 bytes is accepted.
            If fs.Length > 8192 Then
                MessageBox.Show("Hex file too large", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                       MessageBoxOptions.DefaultDesktopOnly)
                bin.Close()
                fs.Close()
                Return Status.invalidLength
            End If

            Dim length As Integer = 0
            Do While (fs.Position < fs.Length)
                mHexData(length) = bin.ReadByte
                length = length + 1 ' one file byte per EEPROM offset
            Loop
            bin.Close()
            fs.Close()
            mHexDataValid = True
            mHexDataSize = length
            Return Status.success
        Catch ex As Exception
            ' Either object may still be Nothing if the exception came from opening the file,
            ' which is why each is checked before closing.
            If bin IsNot Nothing Then
                bin.Close()
            End If
            If fs IsNot Nothing Then
                fs.Close()
            End If
            mHexDataValid = False
            mHexDataSize = 0
            Return Status.generalFailure
        End Try
    End Function

    Public Function writeEeprom() As Status
        If mHexDataValid = False Then
            Return Status.generalFailure
        End If

        ' Do the EEprom programming
        Dim progressBar As New Progress_Bar_Window("Updating EEPROM - DO NOT REMOVE USB CABLE!", CInt(mHexDataSize / 32))
        progressBar.setText("EEPROM programming progress")

        progressBar.Show()

        Dim address As Integer = 0
        Dim data(32) As Byte
        Dim debugStuff As String
        Dim length As Integer
        Dim remaining As Integer = mHexDataSize
        Dim i As Integer

        Do While (remaining > 0)
            ' Every chunk is 32 bytes except possibly the last; for example, 70 bytes give writes
            ' of 32, 32 and 6 bytes at addresses 0, 20h and 40h.
            If (remaining >= 32) Then
                length = 32
            Else
                length = remaining
            End If

            debugStuff = "Write Data: Address: " & Hex(address) & ", byteCount: " & length & Environment.NewLine

            For i = 0 To length - 1
                data(i) = mHexData(i + address)
                debugStuff = debugStuff & " "
                If (data(i) <= 15) Then
                    debugStuff = debugStuff & "0"
                End If
                debugStuff = debugStuff & Hex(data(i))
            Next
            debugStuff = debugStuff & "h"

            ' A nonzero result from the adapter stops programming at this chunk, and chunks
            ' written earlier are not undone here.
            If mPmbusTrans.writeEeprom(address, length, data) <> 0 Then
                MessageBox.Show("Error writing EEPROM at address: " & Hex(address) & "h, byteCount: " & length, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                       MessageBoxOptions.DefaultDesktopOnly)
                progressBar.Close()
                Return Status.generalFailure
            End If
            address = address + length
            remaining = remaining - length

            ' Update progress bar
            progressBar.incrementValue()
            progressBar.Refresh()
            ' Each chunk adds a 50 ms pause, so a full 8192-byte image spends about 12.8 seconds
            ' sleeping.
            System.Threading.Thread.Sleep(50)
        Loop

        progressBar.Close()
        Return Status.success
    End Function

    Public Function validateEeprom() As Status
        If mHexDataValid = False Then
            Return Status.generalFailure
        End If

        Dim progressBar As New Progress_Bar_Window("Validating EEPROM...", CInt(mHexDataSize / 32))
        progressBar.setText("EEPROM programming progress")

        progressBar.Show()

        Dim address As Integer = 0
        Dim expectedData(60) As Byte
        Dim readData(32) As Byte
        Dim length As Integer
        Dim remaining As Integer = mHexDataSize
        Dim i As Integer

        Do While (remaining > 0)
            If (remaining >= 32) Then
                length = 32
            Else
                length = remaining
            End If

            For i = 0 To length - 1
                expectedData(i) = mHexData(i + address)
            Next

            ' Reads back the same address and length that writeEeprom used for this chunk, so the
            ' comparison below lines up byte for byte with the file.
            If mPmbusTrans.readEeprom(address, length, readData) <> 0 Then
                MessageBox.Show("Error reading EEPROM at address: " & Hex(address) & "h, byteCount: " & length, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                       MessageBoxOptions.DefaultDesktopOnly)
                progressBar.Close()
                Return Status.generalFailure
            End If

            For i = 0 To length - 1
                ' The first mismatch ends validation and reports the chunk address and the offset
                ' within that chunk.
                If readData(i) <> expectedData(i) Then
                    MessageBox.Show("Error comparing EEPROM data at address: " & Hex(address) & "h, offset: " & i, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    progressBar.Close()
                    Return Status.generalFailure
                End If
            Next

            address = address + length
            remaining = remaining - length

            ' Update progress bar
            progressBar.incrementValue()
            progressBar.Refresh()
            System.Threading.Thread.Sleep(50)
        Loop

        progressBar.Close()
        Return Status.success
    End Function

    ''' <summary>
    ''' Maps each of the ten Status members to text; Nothing is returned only for a value outside
    ''' the enum.
    ''' </summary>
    Public Function errorString(ByVal status As Status) As String
        Select Case status
            Case Status.success
                Return "Success"

            Case Status.fileNotFound
                Return "File not found"

            Case Status.generalFailure
                Return "General Failure"

            Case Status.fileFormatError
                Return "Invalid File Format"

            Case Status.invalidRecordLength
                Return "Invalid record length field"

            Case Status.invalidRecordAddress
                Return "Invalid record address"

            Case Status.invalidRecordType
                Return "Invalid record type"

            Case Status.invalidDataLength
                Return "Invalid number of data bytes in record"

            Case Status.invalidChecksum
                Return "Invalid checksum"

            Case Status.invalidLength
                Return "Invalid file length"
        End Select
        Return Nothing
    End Function

End Class
End Namespace
