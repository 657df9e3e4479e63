Imports ObteZa

Public Class LauncherTests

    <Fact>
    Public Sub DownloadDialogSavesTheFileWithItsBarAtTheEnd()
        Using Server As New LocalServer()
            Dim Data(9999) As Byte
            Call New Random(1).NextBytes(Data)
            System.IO.File.WriteAllBytes(Path.Combine(Server.Folder, "pkg.bin"), Data)
            Dim Target As String = Path.GetTempFileName()
            Dim Dialog As New StoreSite("Package", Target, Server.Url("pkg.bin"), Data.Length, False)
            ' The designer ends with its layout resumed, and the dialog does not stay above other programs.
            Dim LaidOut As Boolean = False
            AddHandler Dialog.Layout, Sub() LaidOut = True
            Dialog.PerformLayout()
            Assert.True(LaidOut)
            Assert.False(Dialog.TopMost)
            Dialog.ShowDialog()
            Assert.Equal(Data, System.IO.File.ReadAllBytes(Target))
            Assert.Equal(Dialog.ProgressBar.Maximum, Dialog.ProgressBar.Value)
            System.IO.File.Delete(Target)
        End Using
    End Sub

    <Fact>
    Public Sub DownloadDialogFromNowhere()
        Dim Target As String = Path.GetTempFileName()
        Dim Dialog As New StoreSite("Package", Target, "http://127.0.0.1:9/none.bin", 100, False)
        Assert.ThrowsAny(Of Exception)(Sub() Dialog.ShowDialog())
    End Sub

    <Fact>
    Public Sub DownloadDialogLetsGoOfTheFileWhenTheDownloadFails()
        Using Server As New LocalServer()
            System.IO.File.WriteAllBytes(Path.Combine(Server.Folder, "big.bin"), New Byte(299999) {})
            Dim Target As String = Path.GetTempFileName()
            ' A package larger than the size given overruns the bar, which stops the download.
            Assert.ThrowsAny(Of Exception)(Sub() Call New StoreSite("Package", Target, Server.Url("big.bin"), 100, False).ShowDialog())
            Using Reopened As New System.IO.FileStream(Target, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            End Using
            System.IO.File.Delete(Target)
        End Using
    End Sub

    Private Shared Function StartWithList(ByVal Server As LocalServer, ByVal Lines As String) As DialogDictionary
        Dim Name As String = "editors-" & Guid.NewGuid().ToString("N") & ".txt"
        If Lines IsNot Nothing Then System.IO.File.WriteAllText(Path.Combine(Server.Folder, Name), Lines)
        ObteZa.My.MySettings.Default("ListAddress") = Server.Url(Name)
        Dim Launcher As New DialogDictionary()
        Launcher.Show()
        Return Launcher
    End Function

    Private Const TwoEditors As String = "Vice Editor|GTAVC|||1.2.0.0|2048|||http://127.0.0.1:9/vice.pkg|http://127.0.0.1:9/||||20240115" & vbLf &
                                         "Forza Tool|Forza|||2.0.0.0|4096|||http://127.0.0.1:9/forza.pkg|http://127.0.0.1:9/||||20231201" & vbLf

    <Fact>
    Public Sub StartShowsATileAndANodeForEachEditor()
        Using Server As New LocalServer()
            Using Launcher As DialogDictionary = StartWithList(Server, TwoEditors)
                Assert.Equal(2, Launcher.FlowLayoutPanel_Editors.Controls.Count)
                Assert.Equal({"Vice Editor", "Forza Tool"}, Launcher.AdvTree_Editors.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                Assert.EndsWith("Loaded 2 editors", Launcher.Label_Status.Text)
                Assert.Equal("Version " & Application.ProductVersion, Launcher.Label_Version.Text)
                ' The search keeps only the matching editor.
                Launcher.FilterEditors("forza")
                Assert.Equal({"Forza Tool"}, Launcher.AdvTree_Editors.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                Assert.Equal({False, True}, Launcher.FlowLayoutPanel_Editors.Controls.Cast(Of System.Windows.Forms.Control)().Select(Function(c) c.Visible).ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutAListStaysOpenAndSaysSo()
        Using Server As New LocalServer()
            Using Launcher As DialogDictionary = StartWithList(Server, Nothing)
                Assert.True(Launcher.Visible)
                Assert.Equal(0, Launcher.FlowLayoutPanel_Editors.Controls.Count)
                Assert.Contains("No editors could be read", Launcher.Label_Status.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub InstallOfAPackageThatCannotBeOpened()
        Using Server As New LocalServer()
            System.IO.File.WriteAllBytes(Path.Combine(Server.Folder, "bad.pkg"), New Byte(99) {})
            Using Launcher As DialogDictionary = StartWithList(Server, Nothing)
                Dim Info() As String = {"1.0.0", "100", "", "", Server.Url("bad.pkg"), "", "", "", "", "20240115"}
                Dim Installed As Boolean = True
                Launcher.InstallEditor(Info, Installed)
                Assert.False(Installed)
                Assert.Contains("Install failed: " & Server.Url("bad.pkg"), Launcher.Label_Status.Text)
            End Using
        End Using
    End Sub
End Class
