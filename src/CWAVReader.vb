' Reads a RIFF WAVE file completely into memory when it is constructed, then serves its header
' values and sample bytes from fields. The constructor opens the file as a BinaryReader and calls
' the private Read functions in the order the fields sit in the file. Each of them consumes bytes
' from the current position, and the stream is closed in a Finally. Multi-byte integers go through
' two helpers that turn little-endian bytes into hex-literal strings, which the Long-returning
' readers convert. The data chunk is found by skipping any chunks between the format chunk and it,
' and GetSoundDataValue reinterprets the cached sample bytes as signed 16-bit values.
Imports System.Text
'**********************************************************************************
'* Purpose:  This Class is used to work with Microsoft Wav format sound data
'* 
'* Note(s):  The specifics on the WAV Format can be found under MSDN documentation
'**********************************************************************************
Friend Class CWAVReader
    
#Region " Wav Sound Format Data  "

    Private mChunkID As String
    Private mWAVFileName As String
    Private mOpen As Boolean
    Private mWAVStream As System.IO.BinaryReader
    ''' <summary>
    ''' Numeric header values are held as Long, though the file stores each of them in 2 or 4 bytes.
    ''' </summary>
    Private mChunkSize As Long
    Private mFormatID As String
    Private mSubChunkID As String
    Private mSubChunkSize As Long
    Private mAudioFormat As Long
    Private mNumChannels As Long
    Private mSampleRate As Long
    Private mByteRate As Long
    Private mBlockAlign As Long
    Private mBitsPerSample As Long
    Private mSubChunkIDTwo As String
    Private mSubChunkSizeTwo As Long
    ''' <summary>
    ''' Raw bytes of the data chunk, which can be shorter than mSubChunkSizeTwo when the file ends
    ''' early; WaveSoundData and GetSoundDataValue both work from this array.
    ''' </summary>
    Private mWaveSoundData() As Byte

#End Region

    ''' <summary>
    ''' All file I/O happens here. A missing or unreadable file surfaces as an exception from
    ''' OpenWAVStream, not as mOpen being False.
    ''' </summary>
    Public Sub New(ByVal SoundFilePathName As String)
        mWAVFileName = SoundFilePathName
        mOpen = OpenWAVStream(mWAVFileName)

        ' Load data into the wav class
        If mOpen = True Then
            Try
                ' The call order mirrors the header layout because each reader continues where the
                ' last one stopped; moving one call shifts every later field by that call's byte
                ' count.
                mChunkID = ReadChunkID(mWAVStream)
                mChunkSize = ReadChunkSize(mWAVStream)
                mFormatID = ReadFormatID(mWAVStream)
                mSubChunkID = ReadSubChunkID(mWAVStream)
                mSubChunkSize = ReadSubChunkSize(mWAVStream)
                mAudioFormat = ReadAudioFormat(mWAVStream)
                mNumChannels = ReadNumChannels(mWAVStream)
                mSampleRate = ReadSampleRate(mWAVStream)
                mByteRate = ReadByteRate(mWAVStream)
                mBlockAlign = ReadBlockAlign(mWAVStream)
                mBitsPerSample = ReadBitsPerSample(mWAVStream)
                ' Must follow the mSubChunkSize read, because the chunk skip starts from that
                ' field. It must also come before the data size and sample reads, which begin
                ' right after the data ID where it leaves the stream.
                mSubChunkIDTwo = ReadSubChunkIDTwo(mWAVStream)
                mSubChunkSizeTwo = ReadSubChunkSizeTwo(mWAVStream)
                ' Uses the mSubChunkSizeTwo field set just above as its byte count rather than
                ' taking a parameter.
                mWaveSoundData = ReadWAVSampleData(mWAVStream)
            Finally
                ' All values are loaded here, so no property reads the file after construction.
                ' A read that throws closes the file too.
                mWAVStream.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns the result of opening at construction. Closing the stream in the constructor's
    ''' Finally does not change it; only Dispose sets it to False.
    ''' </summary>
    Public ReadOnly Property IsWAVFileOPen() As Boolean
        Get
            Return mOpen
        End Get
    End Property

    ''' <summary>
    ''' The StreamReader is opened only to get its underlying file stream, which the BinaryReader
    ''' then reads byte by byte; the StreamReader's text decoding is never used.
    ''' </summary>
    Private Function OpenWAVStream(ByVal SoundFilePathName As String) As Boolean
        Dim fs As New System.IO.StreamReader(SoundFilePathName)
        mWAVStream = New System.IO.BinaryReader(fs.BaseStream)
        If mWAVStream Is Nothing Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' A second call finds mWAVStream set to Nothing and only repeats SuppressFinalize.
    ''' </summary>
    Public Sub Dispose()
        If mWAVStream IsNot Nothing Then
            mWAVStream.Close()
            mWAVStream = Nothing
            mOpen = False
        End If
        GC.SuppressFinalize(Me)
    End Sub

#Region " Wav Sound Streaming Functions  "

    Public ReadOnly Property ChunkID() As String
        Get
            ChunkID = mChunkID
        End Get
    End Property

    Public ReadOnly Property WAVFileName() As String
        Get
            WAVFileName = mWAVFileName
        End Get
    End Property

    ''' <summary>
    ''' Returns the next four bytes as ASCII text. At end of stream ReadBytes yields an empty array
    ''' and the result is the empty string, which ReadSubChunkIDTwo uses to stop scanning.
    ''' </summary>
    Private Function ReadChunkID(ByVal WAVIOstreamReader As System.IO.BinaryReader) As String
        ' 00 0  R
        ' 01 1  I
        ' 10 0  G
        ' 11 0  H
        ' 00 0  T
        ReadChunkID = ""
        Dim TempChar(0 To 3) As Char
        Dim mBuff(0 To 3) As Byte
        Dim Encoder As New ASCIIEncoding
        mBuff = WAVIOstreamReader.ReadBytes(4)
        If mBuff.Length <> 0 Then
            TempChar = Encoder.GetChars(mBuff, 0, 4)
            Return TempChar(0) & TempChar(1) & TempChar(2) & TempChar(3)
        Else
            Return ""
        End If
    End Function

    Public ReadOnly Property ChunkSize() As Long
        Get
            ChunkSize = mChunkSize
        End Get
    End Property

    ''' <summary>
    ''' The helper's hex string, such as "&amp;h0000AC44", becomes a Long through the implicit
    ''' conversion to the function's Long return type.
    ''' </summary>
    Private Function ReadChunkSize(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 3) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(4)
        Return GetLittleEndianStringValue(mBuff)
    End Function

    Public ReadOnly Property FormatID() As String
        Get
            FormatID = mFormatID
        End Get
    End Property

    Private Function ReadFormatID(ByVal WAVIOstreamReader As System.IO.BinaryReader) As String
        ' 00 0  W
        ' 01 1  A
        ' 10 0  V
        ' 11 0  E

        ReadFormatID = ""
        Dim TempChar(0 To 3) As Char
        Dim mBuff(0 To 3) As Byte
        Dim Encoder As New ASCIIEncoding
        mBuff = WAVIOstreamReader.ReadBytes(4)
        If mBuff.Length <> 0 Then
            TempChar = Encoder.GetChars(mBuff, 0, 4)
            Return TempChar(0) & TempChar(1) & TempChar(2) & TempChar(3)
        Else
            Return ""
        End If
    End Function

    Public ReadOnly Property SubChunkID() As String
        Get
            SubChunkID = mSubChunkID
        End Get
    End Property

    Private Function ReadSubChunkID(ByVal WAVIOstreamReader As System.IO.BinaryReader) As String
        ' 00 0  f
        ' 01 1  m
        ' 10 0  t
        ' 11 0  SPACE
        ReadSubChunkID = ""
        Dim TempChar(0 To 3) As Char
        Dim mBuff(0 To 3) As Byte
        Dim Encoder As New ASCIIEncoding
        mBuff = WAVIOstreamReader.ReadBytes(4)
        If mBuff.Length <> 0 Then
            TempChar = Encoder.GetChars(mBuff, 0, 4)
            Return TempChar(0) & TempChar(1) & TempChar(2) & TempChar(3)
        Else
            Return ""
        End If
    End Function

    Public ReadOnly Property SubChunkSize() As Long
        Get
            SubChunkSize = mSubChunkSize
        End Get
    End Property

    Private Function ReadSubChunkSize(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 3) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(4)
        Return GetLittleEndianStringValue(mBuff)
    End Function

    Public ReadOnly Property AudioFormat() As Long
        Get
            AudioFormat = mAudioFormat
        End Get
    End Property

    ''' <summary>
    ''' Two-byte fields use the Duplex helper, which reads only indexes 0 and 1.
    ''' </summary>
    Private Function ReadAudioFormat(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 1) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(2)
        Return GetLittleEndianStringValueDuplex(mBuff)
    End Function

    Public ReadOnly Property NumChannels() As Long
        Get
            NumChannels = mNumChannels
        End Get
    End Property

    Private Function ReadNumChannels(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 1) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(2)
        Return GetLittleEndianStringValueDuplex(mBuff)
    End Function

    Public ReadOnly Property SampleRate() As Long
        Get
            SampleRate = mSampleRate
        End Get
    End Property

    Public ReadOnly Property Frequency() As Long
        Get
            Frequency = mSampleRate
        End Get
    End Property

    Public ReadOnly Property NumberOfSamples() As Long
        Get
            ' Gives sample frames per channel from the data size: 176400 bytes of 16-bit stereo
            ' gives 176400 * 8 \ (2 * 16) = 44100. Integer division drops a partial frame, and a
            ' zero channel count or bit depth throws DivideByZeroException.
            NumberOfSamples = (SubChunkSizeTwo * 8) \ (NumChannels * BitsPerSample)
        End Get
    End Property

    Private Function ReadSampleRate(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 3) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(4)
        Return GetLittleEndianStringValue(mBuff)
    End Function

    Public ReadOnly Property ByteRate() As Long
        Get
            ByteRate = mByteRate
        End Get
    End Property

    Public ReadOnly Property PlayTimeSeconds() As Single
        Get
            ' Divides data bytes by bytes per second in floating point, so 176400 / 88200 gives
            ' 2.0; a zero ByteRate yields infinity or NaN rather than an exception.
            PlayTimeSeconds = SubChunkSizeTwo / ByteRate
        End Get
    End Property

    Private Function ReadByteRate(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 3) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(4)
        Return GetLittleEndianStringValue(mBuff)
    End Function

    Public ReadOnly Property BlockAlign() As Long
        Get
            BlockAlign = mBlockAlign
        End Get
    End Property

    Private Function ReadBlockAlign(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 1) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(2)
        Return GetLittleEndianStringValueDuplex(mBuff)
    End Function

    Public ReadOnly Property BitsPerSample() As Long
        Get
            BitsPerSample = mBitsPerSample
        End Get
    End Property

    Private Function ReadBitsPerSample(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 1) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(2)
        Return GetLittleEndianStringValueDuplex(mBuff)
    End Function

    Public ReadOnly Property SubChunkIDTwo() As String
        Get
            SubChunkIDTwo = mSubChunkIDTwo
        End Get
    End Property

    Private Function ReadSubChunkIDTwo(ByVal WAVIOstreamReader As System.IO.BinaryReader) As String
        ' 00 0  D
        ' 01 1  a
        ' 10 0  t
        ' 11 0  a
        ' The description says that some of the data files do have chunk data in between
        ' At this point there is always one more chunk of data, we need to find the beginning
        ' of this data.
        ' Chunks are passed over by their sizes up to the "data" chunk: first what the format
        ' chunk holds beyond the 16 bytes read, then each chunk in between. A chunk of odd size
        ' is followed by a pad byte.
        Dim Rest As Long = mSubChunkSize - 16 + (mSubChunkSize Mod 2)
        Dim x As String
        Do
            ' Seeks relative to the current position, so each pass lands on the next chunk's ID.
            WAVIOstreamReader.BaseStream.Seek(Rest, IO.SeekOrigin.Current)
            x = ReadChunkID(WAVIOstreamReader)
            ' The stream is left just after the four-character ID, so the data size read comes
            ' next. At the end of the stream the ID is empty.
            If x = "data" Or x = "" Then Return x
            Rest = ReadChunkSize(WAVIOstreamReader)
            ' Rounds an odd size up to include the pad byte, so a 5-byte chunk is skipped as 6.
            Rest = Rest + (Rest Mod 2)
        Loop
    End Function


    Public ReadOnly Property SubChunkSizeTwo() As Long
        Get
            SubChunkSizeTwo = mSubChunkSizeTwo
        End Get
    End Property

    Private Function ReadSubChunkSizeTwo(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Long
        Dim mBuff(0 To 3) As Byte
        mBuff = WAVIOstreamReader.ReadBytes(4)
        Return GetLittleEndianStringValue(mBuff)
    End Function

#End Region

#Region " Local utility Functions  "

    ''' <summary>
    ''' Builds a hex literal from the high byte and then the low byte, padding each to two digits.
    ''' Bytes 01 00 give "&amp;h0001", which is 1; without padding the same bytes would give
    ''' "&amp;h10", which is 16.
    ''' </summary>
    Private Function GetLittleEndianStringValueDuplex(ByVal DataBuffer() As Byte) As String
        Dim ReturnString As String = "&h"
        'This function reads the byte array in reverse ( the way we read )
        'http://msdn2.microsoft.com/en-us/library/ms713462.aspx
        If DataBuffer.Length <> 0 Then
            If Hex(DataBuffer(1)).Length = 1 Then
                ReturnString = ReturnString & "0" & Hex(DataBuffer(1))
            Else
                ReturnString = ReturnString & Hex(DataBuffer(1))
            End If
            If Hex(DataBuffer(0)).Length = 1 Then
                ReturnString = ReturnString & "0" & Hex(DataBuffer(0))
            Else
                ReturnString = ReturnString & Hex(DataBuffer(0))
            End If
        Else
            ' An empty buffer, as at end of stream, returns "0", so the field becomes 0.
            ReturnString = "0"
        End If
        GetLittleEndianStringValueDuplex = ReturnString
    End Function

    ''' <summary>
    ''' Works like the two-byte helper over four bytes, most significant first: 44 AC 00 00 gives
    ''' "&amp;h0000AC44", which converts to 44100.
    ''' </summary>
    Private Function GetLittleEndianStringValue(ByVal DataBuffer() As Byte) As String
        Dim ReturnString As String = "&h"
        'This function reads the byte array in reverse ( the way we read )
        'http://msdn2.microsoft.com/en-us/library/ms713462.aspx
        If DataBuffer.Length <> 0 Then
            If Hex(DataBuffer(3)).Length = 1 Then
                ReturnString = ReturnString & "0" & Hex(DataBuffer(3))
            Else
                ReturnString = ReturnString & Hex(DataBuffer(3))
            End If
            If Hex(DataBuffer(2)).Length = 1 Then
                ReturnString = ReturnString & "0" & Hex(DataBuffer(2))
            Else
                ReturnString = ReturnString & Hex(DataBuffer(2))
            End If
            If Hex(DataBuffer(1)).Length = 1 Then
                ReturnString = ReturnString & "0" & Hex(DataBuffer(1))
            Else
                ReturnString = ReturnString & Hex(DataBuffer(1))
            End If
            If Hex(DataBuffer(0)).Length = 1 Then
                ReturnString = ReturnString & "0" & Hex(DataBuffer(0))
            Else
                ReturnString = ReturnString & Hex(DataBuffer(0))
            End If
        Else
            ReturnString = "0"
        End If
        GetLittleEndianStringValue = ReturnString
    End Function
#End Region

#Region " Wav Sound Format Data  "

    Public ReadOnly Property WaveSoundData() As Byte()
        Get
            WaveSoundData = mWaveSoundData
        End Get
    End Property

    Private Function ReadWAVSampleData(ByVal WAVIOstreamReader As System.IO.BinaryReader) As Byte()
        ' We have the sample data... read mSubChunkSizeTwo bytes from the stream
        Dim mBuff() As Byte
        Dim ByteCount As Long = mSubChunkSizeTwo
        ' Counts the bytes remaining after the data chunk's size field.
        Dim BytesLeft As Long = WAVIOstreamReader.BaseStream.Length - WAVIOstreamReader.BaseStream.Position
        ' A declared size larger than what remains is cut down, so a header claiming 1000 bytes
        ' with 600 left reads 600; a negative size reads nothing.
        If ByteCount > BytesLeft Then
            ByteCount = BytesLeft
        End If
        If ByteCount < 0 Then
            ByteCount = 0
        End If
        mBuff = WAVIOstreamReader.ReadBytes(CInt(ByteCount))
        Return mBuff
    End Function

    ''' <summary>
    ''' Splits the cached sample bytes into consecutive little-endian 16-bit values without touching
    ''' the file. Byte pairs are joined whatever BitsPerSample says, and with two channels the
    ''' values alternate between them.
    ''' </summary>
    Public Function GetSoundDataValue() As Int16()
        Dim Index As Integer
        ' A MemoryStream over the cached array lets BinaryReader decode the byte pairs; the
        ' position is set to 0 explicitly before reading.
        Dim x As New System.IO.BinaryReader(New System.IO.MemoryStream(mWaveSoundData))
        x.BaseStream.Position = 0
        Dim MyInt() As Int16
        ' One element per whole 16-bit value, so an 8-byte buffer gets 4 elements and an 11-byte
        ' buffer 5; an odd last byte is left out.
        ReDim MyInt(0 To (CInt(x.BaseStream.Length \ 2) - 1))
        For Index = 0 To MyInt.Length - 1
            ' ReadInt16 is little-endian and keeps the sample's sign.
            MyInt(Index) = x.ReadInt16
        Next
        x.Close()
        x = Nothing
        Return MyInt
    End Function

#End Region

End Class
