Imports ObteZa

''' <summary>
''' EndianIO: the writer puts numbers and text into a file or a memory buffer in either byte order,
''' the reader takes them back, and FindAll / TryFind locate byte runs in a buffer.
''' </summary>
Public Class EndianIOTests

    Private Shared ReadOnly Big As EndianIO.EndianWriter.EndianType = EndianIO.EndianWriter.EndianType.BigEndian
    Private Shared ReadOnly Little As EndianIO.EndianWriter.EndianType = EndianIO.EndianWriter.EndianType.LittleEndian
    Private Shared ReadOnly RBig As EndianIO.EndianReader.EndianType = EndianIO.EndianReader.EndianType.BigEndian
    Private Shared ReadOnly RLittle As EndianIO.EndianReader.EndianType = EndianIO.EndianReader.EndianType.LittleEndian

    ' The bytes WriteValues must produce: each value in the order it was asked for.
    Private Shared ReadOnly Expected As Byte() = {
        &H12, &H34, &H56, &H78,
        &H78, &H56, &H34, &H12,
        &H3F, &HC0, 0, 0,
        0, 0, &H80, &HBE,
        &HAB, &HCD,
        &H1, &H0, &H0, &H0, &H0, &H0, &H0, &H2,
        &H4F, &H62, &H74, &H65,
        &H61, &H5A,
        &H5A, &H61, 0, 0,
        &H4F, &H62, &H74,
        0, &H41, 0, &H62}

    Private Shared Sub WriteValues(writer As EndianIO.EndianWriter)
        Assert.True(writer.WriteInt32(&H12345678, Big))
        Assert.True(writer.WriteInt32(&H12345678, Little))
        Assert.True(writer.WriteSingle(1.5F, Big))
        Assert.True(writer.WriteSingle(-0.25F, Little))
        Assert.True(writer.WriteUInt16(&HABCDUS, Big))
        Assert.True(writer.WriteInt64(&H100000000000002L, Big))
        Assert.True(writer.WriteString("Obte", Little))
        Assert.True(writer.WriteString("Za", Big))
        ' A fixed-length string is padded with zero bytes, or cut to the length.
        Assert.True(writer.WriteFixedString("Za", 4, Little))
        Assert.True(writer.WriteFixedString("ObteZa", 3, Little))
        Assert.True(writer.WriteUnicodeString("Ab", Big))
    End Sub

    Private Shared Sub ReadValues(reader As EndianIO.EndianReader)
        Assert.False(reader.IsClosed)
        Assert.Equal(CLng(Expected.Length), reader.Length)
        Assert.Equal(&H12345678, reader.ReadInt32(RBig))
        Assert.Equal(&H12345678, reader.ReadInt32(RLittle))
        Assert.Equal(1.5F, reader.ReadSingle(RBig))
        Assert.Equal(-0.25F, reader.ReadSingle(RLittle))
        Assert.Equal(&HABCDUS, reader.ReadUInt16(RBig))
        Assert.Equal(&H100000000000002L, reader.ReadInt64(RBig))
        Assert.Equal("Obte", reader.ReadString(4, RLittle))
        Assert.Equal("Za", reader.ReadString(2, RBig))
        Assert.Equal("Za" & ChrW(0) & ChrW(0), reader.ReadString(4, RLittle))
        Assert.Equal("Obt", reader.ReadString(3, RLittle))
        Assert.Equal("Ab", reader.ReadUnicodeString(4, RBig))
        Assert.Equal(CLng(Expected.Length), reader.Position)
        Assert.Empty(reader.Errors)
    End Sub

    <Fact>
    Public Sub WriterToFileAndReaderFromFileRoundTripBothByteOrders()
        Dim target As String = Path.Combine(Path.GetTempPath(), "obteza-endian-" & Guid.NewGuid().ToString("N") & ".bin")
        Try
            Dim writer As New EndianIO.EndianWriter(target, False)
            Assert.False(writer.IsClosed)
            WriteValues(writer)
            Assert.Empty(writer.Errors)
            writer.Close()
            Assert.Equal(Expected, System.IO.File.ReadAllBytes(target))

            Dim reader As New EndianIO.EndianReader(target, False, False)
            ReadValues(reader)
            reader.Close()
        Finally
            System.IO.File.Delete(target)
        End Try
    End Sub

    <Fact>
    Public Sub WriterToMemoryAndReaderFromBytesRoundTripBothByteOrders()
        Dim writer As New EndianIO.EndianWriter(New Byte() {}, False)
        WriteValues(writer)
        Dim data As Byte() = writer.ToArray()
        Assert.Equal(Expected, data)
        writer.Close()

        ReadValues(New EndianIO.EndianReader(data, False))
    End Sub

    <Fact>
    Public Sub ReadsFailSoftly_ClosedReaderRecordsNothing_FailingReadRecordsError()
        Dim reader As New EndianIO.EndianReader(New Byte() {1, 2, 3, 4, 5, 6}, False)
        reader.Position = 4
        ' Past the end on an open reader: fallback value, and the failure is recorded.
        Assert.Equal(0, reader.ReadInt32(RBig))
        Assert.Single(reader.Errors)
        reader.ClearErrors()
        ' Byte by byte past the end: the read stops there with what it has (every second byte).
        reader.Position = 0
        Dim byteByByte As System.Threading.Tasks.Task(Of Byte()) = System.Threading.Tasks.Task.Run(Function() reader.ReadBytes(10, True))
        Assert.True(byteByByte.Wait(5000))
        Assert.Equal(New Byte() {2, 4, 6}, byteByByte.Result)

        reader.Close()
        Assert.True(reader.IsClosed)
        Assert.Equal(0, reader.ReadInt32(RBig))
        Assert.Equal(0.0F, reader.ReadSingle(RLittle))
        Assert.Equal(CByte(0), reader.ReadByte())
        Assert.Null(reader.ReadString(2, RLittle))
        Assert.Null(reader.ReadBytes(2, RLittle))
        Assert.Equal(0L, reader.Position)
        Assert.Empty(reader.Errors)

        ' A closed writer refuses writes the same way.
        Dim writer As New EndianIO.EndianWriter(New Byte() {}, False)
        writer.Close()
        Assert.False(writer.WriteInt32(7, Big))
        Assert.False(writer.HasErrors())
    End Sub

    <Fact>
    Public Sub ReaderOnMissingFileRecordsTheErrorAndIsClosed()
        Dim missing As String = Path.Combine(Path.GetTempPath(), "obteza-missing-" & Guid.NewGuid().ToString("N") & ".bin")
        Dim reader As New EndianIO.EndianReader(missing, False, True)
        Assert.True(reader.IsClosed)
        Assert.IsType(Of FileNotFoundException)(Assert.Single(reader.Errors))
        Assert.False(String.IsNullOrEmpty(reader.ErrorMessage))
        ' Later reads give the fallback without adding to the recorded error.
        Assert.Equal(0, reader.ReadInt32(RBig))
        Assert.Single(reader.Errors)
        Assert.False(System.IO.File.Exists(missing))
    End Sub

    ' Matches lie in the first bytes of the buffer: the hex separator that FindAll and TryFind strip
    ' is a hidden string (a placeholder here), so only there do offsets come out the same either way.
    <Fact>
    Public Sub FindAllRecordsPositionsPastMatchesFollowedByNonzeroByte()
        Dim reader As New EndianIO.EndianReader(New Byte() {&H41, &H42, &H43, &H44, &H0, &H45}, False)
        reader.Position = 1
        Dim found As New List(Of String)
        AddHandler reader.StringFound, Sub(key) found.Add(key)

        ' The scan starts at Position; a found offset points just past the match.
        Dim results As Dictionary(Of String, List(Of Long)) = reader.FindAll(New String() {"42-43", "FF"})
        Assert.Equal(New Long() {3L}, results("42-43").ToArray())
        ' A pattern with no hit has no key.
        Assert.False(results.ContainsKey("FF"))
        Assert.Equal(New String() {"42-43"}, found.ToArray())
        Assert.Equal(1L, reader.Position)

        ' Patterns of one length are each recorded once.
        Dim sameLength As Dictionary(Of String, List(Of Long)) = New EndianIO.EndianReader(New Byte() {&H41, &H42, &H43}, False).FindAll(New String() {"41", "42"})
        Assert.Equal(New Long() {1L}, sameLength("41").ToArray())
        Assert.Equal(New Long() {2L}, sameLength("42").ToArray())

        ' A match followed by a zero byte is not recorded.
        Dim zeroAfter As New EndianIO.EndianReader(New Byte() {&H41, &H42, &H0, &H43}, False)
        Assert.Empty(zeroAfter.FindAll(New String() {"41-42"}))
        Assert.Empty(zeroAfter.Errors)
    End Sub

    <Fact>
    Public Sub SearchHexChunkedSeesAMatchAcrossAChunkBoundary()
        ' The chunks are 4096 bytes long; the match starts in the first and ends in the second.
        Dim data(4999) As Byte
        data(4095) = &H42
        data(4096) = &H43
        Dim reader As New EndianIO.EndianReader(data, False)
        Assert.NotEqual(-1L, reader.SearchHexChunked("42-43"))
        Assert.Equal(-1L, reader.SearchHexChunked("43-42"))
        Assert.Equal(0L, reader.Position)
    End Sub

    <Fact>
    Public Sub TryFindForwardIsRelativeBackwardIsAbsoluteAndMissReturnsFalse()
        Dim reader As New EndianIO.EndianReader(New Byte() {&H41, &H0, &H7F, &H0, &H0}, False)
        Dim foundPosition As Long = 99

        ' Forward from position 2: a match right there is offset 0 from where reading began.
        Assert.True(reader.TryFind("7F", foundPosition, False, 2))
        Assert.Equal(0L, foundPosition)
        Assert.Equal(0L, reader.Position)

        ' Backward from position 4 down to the byte: an absolute offset.
        reader.Position = 1
        Assert.True(reader.TryFind("7f", foundPosition, True, 4))
        Assert.Equal(2L, foundPosition)
        Assert.Equal(1L, reader.Position)

        ' Not found in either direction: False, -1, Position kept, and the search ends.
        Assert.False(reader.TryFind("EE", foundPosition))
        Assert.Equal(-1L, foundPosition)
        Assert.False(reader.TryFind("EE", foundPosition, True, 4))
        Assert.Equal(-1L, foundPosition)
        Assert.Equal(1L, reader.Position)
        Assert.Empty(reader.Errors)
    End Sub
End Class
