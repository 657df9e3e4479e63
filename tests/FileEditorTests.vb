Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports ObteZa
Imports DevComponents.DotNetBar.Controls

''' <summary>
''' The FileEditor module's jobs, called the way the program calls them.
''' </summary>
Public Class FileEditorTests

    Private Shared ReadOnly ProgramPath As String = GetType(ObteZa.EndianIO).Assembly.Location

    Private Shared Function TempPath(ByVal name As String) As String
        Return Path.Combine(Path.GetTempPath(), "obteza-file-" & Guid.NewGuid().ToString("N") & "-" & name)
    End Function

    Private Shared Function Pattern(ByVal length As Integer) As Byte()
        Return Enumerable.Range(0, length).Select(Function(i) CByte((i * 7 + i \ 256) And 255)).ToArray()
    End Function

    Private Shared Function ClosedPort() As Integer
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, IPEndPoint).Port
        Listener.Stop()
        Return Port
    End Function

    ' ---- version compare (IconFactory: nonzero means the installed editor is not the server's version)

    <Fact>
    Public Sub VersionCompareAgainstTheFilesVersion()
        Dim Found As String = Nothing
        Assert.Equal(FileEditor.DomainToken.addressHandle, FileEditor.CompareVersion(ProgramPath, "1.0.0.0", Found))
        Assert.Equal("1.0.0.0", Found)
        Assert.Equal(FileEditor.DomainToken.childManager, FileEditor.CompareVersion(ProgramPath, "2.0.0.0", Found))
        Assert.Equal(FileEditor.DomainToken.dataInstance, FileEditor.CompareVersion(ProgramPath, "0.9.0.0", Found))
    End Sub

    <Fact>
    Public Sub VersionCompareOfAMissingFileIsUnknown()
        Dim Found As String = "untouched"
        Assert.Equal(FileEditor.DomainToken.logMap, FileEditor.CompareVersion(TempPath("missing.exe"), "1.0.0.0", Found))
        Assert.Equal("untouched", Found)
    End Sub

    ' ---- bytes, hex and numbers

    <Fact>
    Public Sub HexAndBytesConvertBothWays()
        Assert.Equal(New Byte() {&HA, &H1B, &HFF}, FileEditor.HexToBytes("0A1bFF", False))
        Assert.Equal(New Byte() {&HFF, &H1B, &HA}, FileEditor.HexToBytes("0A1BFF", True))
        ' The separator that BytesToHex drops is a hidden text; BitConverter puts "-" between the bytes.
        Assert.Equal("0A1BFF", FileEditor.BytesToHex(New Byte() {&HA, &H1B, &HFF}).Replace("-", ""))
    End Sub

    <Fact>
    Public Sub BadHexIsRefused()
        Assert.Throws(Of FormatException)(Function() FileEditor.HexToBytes("0G", False))
    End Sub

    <Fact>
    Public Sub NumbersBecomeBigEndianBytesAndBack()
        Assert.Equal(New Byte() {1, 2, 3, 4, 5, 6, 7, 8}, FileEditor.ToReversedBytes(&H102030405060708L))
        Dim IntBytes As Byte() = FileEditor.ToReversedBytes(&H11223344)
        Assert.Equal(New Byte() {&H11, &H22, &H33, &H44}, IntBytes)
        Assert.Equal(&H11223344, FileEditor.ReversedBytesToInt32(IntBytes))
        Assert.Equal(&H3040506, FileEditor.ReversedBytesToInt64(New Byte() {0, 0, 0, 0, 3, 4, 5, 6}))
        ' Changing one byte of a number: byte 0 is the most significant one.
        Assert.Equal(&H11AA3344, FileEditor.SetByte(&H11223344, 1, CByte(&HAA)))
    End Sub

    ' ---- SHA1 and checksum

    <Fact>
    Public Sub Sha1HashesOnceOrRepeatedly()
        Dim Data As Byte() = Encoding.ASCII.GetBytes("abc")
        Assert.Equal("A9993E364706816ABA3E25717850C26C9CD0D89D", BitConverter.ToString(New FileEditor.ActivityStack().ComputeHash(Data)).Replace("-", ""))
        Using Reference As SHA1 = SHA1.Create()
            Assert.Equal(Reference.ComputeHash(Reference.ComputeHash(Data)), New FileEditor.ActivityStack().ComputeHash(Data, 2))
        End Using
    End Sub

    <Fact>
    Public Sub ChecksumIsA16BitSumInBigEndianBytes()
        Dim Checksum As New FileEditor.PaneAttribute()
        Assert.Equal(New Byte() {0, 0, 1, 0}, Checksum.ComputeChecksum(New Byte() {1, 2, 3, 250}))
        ' 300 x 255 = 76500, kept to 16 bits: 10964 = &H2AD4.
        Assert.Equal(New Byte() {0, 0, &H2A, &HD4}, Checksum.ComputeChecksum(Enumerable.Repeat(CByte(255), 300).ToArray()))
        ' A section of the data: 2 bytes from offset 1.
        Assert.Equal(New Byte() {0, 0, 0, 5}, Checksum.ComputeChecksum(New Byte() {9, 2, 3, 9}, 1L, 2))
    End Sub

    ' ---- GZip

    <Fact>
    Public Sub GZipRoundTrip()
        Dim Original As Byte() = Pattern(20000)
        Dim Zipped As Byte() = Nothing
        Dim Unzipped As Byte() = Nothing
        Assert.True(FileEditor.GZipCompress(Original, Zipped))
        Assert.Equal(New Byte() {&H1F, &H8B}, Zipped.Take(2).ToArray())
        Assert.True(FileEditor.GZipDecompress(Zipped, Unzipped))
        Assert.Equal(Original, Unzipped)
    End Sub

    <Fact>
    Public Sub GZipOfDataThatIsNotZippedFails()
        Dim Unzipped As Byte() = New Byte() {1}
        Assert.False(FileEditor.GZipDecompress(Encoding.ASCII.GetBytes("not a gzip stream"), Unzipped))
        Assert.Null(Unzipped)
    End Sub

    ' ---- sizes and percentages

    <Fact>
    Public Sub FormatBytesFallsBackToThePlainCount()
        ' Its unit texts are hidden strings, so formatting reaches the code's own handler: the plain number.
        Assert.Equal("1536", FileEditor.FormatBytes(1536))
    End Sub

    <Fact>
    Public Sub PercentStringsAreRoundedPercentages()
        Dim Suffix As String = BitmapStack.ResolveProcess(2658)
        Assert.Equal("25" & Suffix, FileEditor.GetPercentText(1.0F, 4.0F))
        Assert.Equal("67" & Suffix, FileEditor.GetPercentText(2L, 3L))
        Assert.Equal(33.0, FileEditor.GetPercentage(1L, 3L))
    End Sub

    ' ---- files

    <Fact>
    Public Sub WritesAndReadsAFileWithProgress()
        Dim FilePath As String = TempPath("data.bin")
        Dim Data As Byte() = Pattern(10000)
        Using Bar As New ProgressBarX()
            Try
                Assert.True(FileEditor.WriteFileBytes(FilePath, Data, Bar, False))
                Assert.Equal(Data.Length, Bar.Maximum)
                Assert.Equal(Data.Length, Bar.Value)
                Assert.Equal(Data, System.IO.File.ReadAllBytes(FilePath))

                Dim ReadBack As Byte() = Nothing
                Assert.True(FileEditor.ReadFileBytes(FilePath, ReadBack))
                Assert.Equal(Data, ReadBack)
                Assert.True(FileEditor.ReadFileBytes(FilePath, ReadBack, 4100L))
                Assert.Equal(Data.Skip(4100).ToArray(), ReadBack)

                ' A short write replaces the longer file rather than overwriting its start.
                Assert.True(FileEditor.WriteFileBytes(FilePath, New Byte() {1, 2, 3}, Bar, False))
                Assert.Equal(3, Bar.Value)
                Assert.Equal(New Byte() {1, 2, 3}, System.IO.File.ReadAllBytes(FilePath))
            Finally
                System.IO.File.Delete(FilePath)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MissingFilesAndFoldersFail()
        Dim ReadBack As Byte() = New Byte() {1}
        Assert.False(FileEditor.ReadFileBytes(TempPath("missing.bin"), ReadBack))
        Assert.Null(ReadBack)
        Dim InMissingFolder As String = Path.Combine(TempPath("no-folder"), "data.bin")
        Using Bar As New ProgressBarX()
            Assert.False(FileEditor.WriteFileBytes(InMissingFolder, New Byte() {1, 2, 3}, Bar, False))
        End Using
        Assert.False(System.IO.File.Exists(InMissingFolder))
    End Sub

    ' ---- images

    <Fact>
    Public Sub ResizesAndCropsImages()
        Using Source As New System.Drawing.Bitmap(200, 100)
            Using Canvas As Graphics = Graphics.FromImage(Source)
                Canvas.Clear(Color.Blue)
            End Using
            Source.SetPixel(150, 60, Color.Red)

            Dim Resized As Image = FileEditor.ResizeImage(Source, New Size(50, 40))
            Assert.Equal(New Size(50, 40), Resized.Size)
            Assert.Equal(Color.Blue.ToArgb(), CType(Resized, System.Drawing.Bitmap).GetPixel(10, 10).ToArgb())
            ' No side larger than the limit: the same image comes back.
            Assert.Same(Source, FileEditor.ResizeImage(Source, New Size(400, 400)))
            ' One side larger than the limit is enough to resize.
            Assert.Equal(New Size(400, 50), FileEditor.ResizeImage(Source, New Size(400, 50)).Size)

            Dim Cropped As Image = FileEditor.CropImage(Source, 150, 60, 20, 10)
            Assert.Equal(New Size(20, 10), Cropped.Size)
            Assert.Equal(Color.Red.ToArgb(), CType(Cropped, System.Drawing.Bitmap).GetPixel(0, 0).ToArgb())
            Assert.Equal(Color.Blue.ToArgb(), CType(Cropped, System.Drawing.Bitmap).GetPixel(1, 1).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub ImageFromBytesAndFreeingAnImageList()
        Dim Png As Byte()
        Using Source As New System.Drawing.Bitmap(3, 2)
            Source.SetPixel(2, 1, Color.Red)
            Using Buffer As New System.IO.MemoryStream()
                Source.Save(Buffer, System.Drawing.Imaging.ImageFormat.Png)
                Png = Buffer.ToArray()
            End Using
        End Using
        Dim Failure As Exception = Nothing
        Dim Loaded As Image = FileEditor.ImageFromBytes(Png, Failure)
        Assert.Null(Failure)
        Assert.Equal(New Size(3, 2), Loaded.Size)
        Assert.Equal(Color.Red.ToArgb(), CType(Loaded, System.Drawing.Bitmap).GetPixel(2, 1).ToArgb())

        Using Images As New System.Windows.Forms.ImageList()
            Images.Images.Add(Loaded)
            Images.Images.Add(New System.Drawing.Bitmap(4, 4))
            FileEditor.DisposeItems(Images)
            Assert.Empty(Images.Images)
        End Using
    End Sub

    <Fact>
    Public Sub CropOutsideTheImageGivesNothing()
        Using Source As New System.Drawing.Bitmap(20, 20)
            Assert.Null(FileEditor.CropImage(Source, 15, 15, 10, 10))
        End Using
    End Sub

    ' ---- downloads with a local cache

    <Fact>
    Public Sub DriveStackDownloadsThenAnswersFromItsCache()
        Dim Name As String = "list-" & Guid.NewGuid().ToString("N") & ".txt"
        Using Server As New LocalServer()
            Dim Served As String = Path.Combine(Server.Folder, Name)
            Dim Address As String = Server.Url(Name)
            Dim CacheFile As String = DialogDictionary.GetCacheFile(Address, False)
            Try
                System.IO.File.WriteAllText(Served, "Café € Zoë" & vbLf & "beta")
                Assert.Equal("Café € Zoë" & vbLf & "beta", New FileEditor.DriveStack(Address).DownloadText())
                Assert.True(System.IO.File.Exists(CacheFile))
                ' The server now has other content: a fresh cache answers with what was downloaded.
                System.IO.File.WriteAllText(Served, "changed")
                Assert.Equal("Café € Zoë" & vbLf & "beta", New FileEditor.DriveStack(Address).DownloadText())
            Finally
                System.IO.File.Delete(CacheFile)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DriveStackWithNothingListeningGivesNothingAndCachesNothing()
        Dim Address As String = "http://127.0.0.1:" & ClosedPort() & "/list-" & Guid.NewGuid().ToString("N") & ".txt"
        Assert.True(String.IsNullOrEmpty(New FileEditor.DriveStack(Address).DownloadText()))
        Assert.False(System.IO.File.Exists(DialogDictionary.GetCacheFile(Address, False)))
    End Sub
End Class
