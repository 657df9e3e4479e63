Imports ObteZa

Public Class PackageTests

    <Fact>
    Public Sub EntryIsWrittenOutFromItsPackage()
        Dim Writer As New EndianIO.EndianWriter(New Byte() {}, False)
        Writer.WriteString("HEADER")
        Writer.WriteBytes(New Byte() {1, 2, 3, 4, 5})
        Writer.WriteString("TAIL")
        Dim Entry As New RegistryType With {.Reader = New EndianIO.EndianReader(Writer.ToArray(), False), .EntryName = "data.bin", .Offset = 6, .Length = 5}
        Dim Target As String = Path.GetTempFileName()
        Assert.True(Entry.WriteTo(Target, Nothing, False))
        Assert.Equal(New Byte() {1, 2, 3, 4, 5}, System.IO.File.ReadAllBytes(Target))
        System.IO.File.Delete(Target)
    End Sub

    <Fact>
    Public Sub CachePathOfAnAddress()
        Dim Address As String = "http://127.0.0.1/list/editors.txt"
        Dim Cache As String = DialogDictionary.GetCacheFile(Address, False)
        Assert.StartsWith(FileEditor.GetWorkingFolder(), Cache)
        Assert.Equal(Cache, DialogDictionary.GetCacheFile(Address, False))
        Assert.NotEqual(Cache, DialogDictionary.GetCacheFile(Address & "2", False))
        Assert.EndsWith(".txt", DialogDictionary.GetCacheFile(Address, True))
    End Sub

    <Fact>
    Public Sub UninstallEntryIsReadBackByTheEditorTile()
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "obteza-editor-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Dim Exe As String = Path.Combine(Folder, "TestEditor.exe")
        System.IO.File.Copy(GetType(EndianIO).Assembly.Location, Exe)
        Dim Launcher As New DialogDictionary()
        Launcher.WriteUninstallEntry(Exe, "TestEditor", 4096, "1.0.0.0")
        Try
            Dim Info() As String = {"1.0.0.0", "4096", "", "", "http://127.0.0.1/e.pkg", "http://127.0.0.1/", "", "", "", "20240115"}
            Dim Tile As New IconFactory(New System.Drawing.Bitmap(1, 1), "Test Editor", "", "", 4096, Info)
            Assert.Equal("Run", Tile.Button_InstallRun.Text)
            Assert.Equal("1.0.0.0", Tile.Label_Version.Text)
            Assert.Equal(FileEditor.FormatBytes(New System.IO.FileInfo(Exe).Length), Tile.Label_Size.Text)
            Assert.Contains(Tile.Button_Uninstall, Tile.Button_InstallRun.SubItems.Cast(Of Object)())
            Assert.True(IconFactory.IsInstalled("Test Editor"))
            Assert.True(System.IO.File.Exists(Path.Combine(Folder, "Uninstall.exe")))
            ' A newer server version offers the update.
            Info(0) = "2.0.0.0"
            Dim Outdated As New IconFactory(New System.Drawing.Bitmap(1, 1), "Test Editor", "", "", 4096, Info)
            Assert.Equal(Color.Red, Outdated.Label_Version.ForeColor)
            Assert.Contains(Outdated.Button_Update, Outdated.Button_InstallRun.SubItems.Cast(Of Object)())
        Finally
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\TestEditor")
            Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub PackageThatDoesNotOpen()
        Dim Package As EndianIO.EndianReader = New EndianIO.EndianReader(New Byte() {1}, False)
        Assert.False(DialogDictionary.OpenPackageReader(Nothing, Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")), Package))
        Assert.Null(Package)
        Dim Junk As String = Path.GetTempFileName()
        System.IO.File.WriteAllBytes(Junk, New Byte(63) {})
        Package = New EndianIO.EndianReader(New Byte() {1}, False)
        Assert.False(DialogDictionary.OpenPackageReader(Nothing, Junk, Package))
        Assert.Null(Package)
        System.IO.File.Delete(Junk)
    End Sub
End Class
