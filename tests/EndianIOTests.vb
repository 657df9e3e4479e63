Imports ObteZa

Public Class EndianIOTests

    <Fact>
    Public Sub WriterAndReaderRoundTripInMemory()
        Dim Writer As New EndianIO.EndianWriter(New Byte() {}, False)
        Writer.WriteInt32(123456, EndianIO.EndianWriter.EndianType.BigEndian)
        Dim Reader As New EndianIO.EndianReader(Writer.ToArray(), False)
        Assert.Equal(123456, Reader.ReadInt32(EndianIO.EndianReader.EndianType.BigEndian))
    End Sub
End Class
