' The form reads a remote key/value list, compares a version from it and, when an update is found
' and the user agrees, downloads a package and writes it to a path the user picks. It also loads
' an editor list from a configured address into tiles and tree nodes, installs a chosen editor
' from a temporary file, and filters the list once typing pauses. State is shared through logger,
' whose LogWritten event drives SetStatus; progressQueue, which wraps ProgressBar1 and is exposed
' as Progress; and updateInfo, filled by InstallExternalDownload and read by DownloadUpdate. Load
' must run first, because logger and progressQueue are set only there.
Partial Public NotInheritable Class DialogDictionary
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    Private addressHandle As System.ComponentModel.IContainer
    Friend WithEvents Label_CydeZo As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Created in Load and Nothing before it, so every WriteLog call in this class depends on Load
    ''' having run.
    ''' </summary>
    Private logger As DomainOptions
    Private progressQueue As PaneQueue
    ''' <summary>
    ''' Assigned only after InstallExternalDownload has read every line, and DownloadUpdate is
    ''' called only from that point.
    ''' </summary>
    Private updateInfo As Dictionary(Of String, String)
    ''' <summary>
    ''' Kept between runs: if none of the three comparison branches in DownloadUpdate assigns it,
    ''' the value from an earlier run stays in force.
    ''' </summary>
    Private updateAvailable As Boolean

    ''' <summary>
    ''' Returns the instance made in Load, so it is Nothing before Load; both the progress helpers
    ''' and the package write use it.
    ''' </summary>
    Public ReadOnly Property Progress As PaneQueue
        Get
            Return progressQueue
        End Get
    End Property

    ''' <summary>
    ''' Passes the same value once for each of two objects taken from the form, so both get the same
    ''' height.
    ''' </summary>
    Private Sub SetPanelHeight(ByVal value As Integer)
        ComponentConverter.ResolveProcess(OutlineSettings.ResolveProcess(Me), value)
        ComponentConverter.ResolveProcess(AddinDesigner.ResolveProcess(Me), value)
    End Sub

    ''' <summary>
    ''' Same pattern as SetPanelHeight, applied through PcitureEventArgs for the width.
    ''' </summary>
    Private Sub SetPanelWidth(ByVal value As Integer)
        PcitureEventArgs.ResolveProcess(OutlineSettings.ResolveProcess(Me), value)
        PcitureEventArgs.ResolveProcess(AddinDesigner.ResolveProcess(Me), value)
    End Sub

    ''' <summary>
    ''' Each check that fails logs its own line and stops, and only when every check passes are
    ''' lines parsed. Any exception is caught at the end and logged, so a failure never leaves this
    ''' click handler.
    ''' </summary>
    Public Sub InstallExternalDownload() Handles Button_InstallExternalDownload.Click
        Try
            logger.WriteLog(BitmapStack.ResolveProcess(9310))
            ' Parsed entries are added on top of whatever table this call returns.
            Dim ActiveConfigs As Dictionary(Of String, String) = Form.ResolveProcess()
            Dim ActiveLetter As String = (New FileEditor.DriveStack(FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(9395)))).DownloadTextInBackground()
            If Not AddinProvider.ResolveProcess(ActiveLetter) Then
                logger.WriteLog(BitmapStack.ResolveProcess(9565))
                logger.WriteLog(BitmapStack.ResolveProcess(9648))
                If PcitureResolver.ResolveProcess(ActiveLetter, BitmapStack.ResolveProcess(6850)) Then
                    If PcitureResolver.ResolveProcess(ActiveLetter, BitmapStack.ResolveProcess(9729)) Then
                        Dim LineSeparators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(6380))
                        LineSeparators(TextFileInvoker.ResolveProcess(6384)) = ChrW(TextFileInvoker.ResolveProcess(6388))
                        ' Splits the downloaded text into lines on the separator array built just
                        ' above.
                        Dim Lines As String() = IconSite.ResolveProcess(ActiveLetter, LineSeparators)
                        Dim LineIndex As Integer = TextFileInvoker.ResolveProcess(6392)
                        Do While LineIndex < DomainInvoker.ResolveProcess(Lines)
                            Dim SubInfo As String = Lines(LineIndex)
                            If Not AddinProvider.ResolveProcess(SubInfo) Then
                                ' Three chained replacements with the empty string strip three
                                ' substrings from the line before it is tested again.
                                SubInfo = SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(SubInfo, BitmapStack.ResolveProcess(1466), ""), BitmapStack.ResolveProcess(9746), ""), BitmapStack.ResolveProcess(9751), "")
                                If Not AddinProvider.ResolveProcess(SubInfo) Then
                                    If PcitureResolver.ResolveProcess(SubInfo, BitmapStack.ResolveProcess(6850)) Then
                                        Dim KeyCheckSeparators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(6396))
                                        KeyCheckSeparators(TextFileInvoker.ResolveProcess(6400)) = ChrW(TextFileInvoker.ResolveProcess(6404))
                                        ' A line is stored only when this test on its first split
                                        ' piece returns False; the same test guards the keyed read
                                        ' of updateInfo in DownloadUpdate.
                                        If Not AssemblyEventArgs.ResolveProcess(ActiveConfigs, IconSite.ResolveProcess(SubInfo, KeyCheckSeparators)(TextFileInvoker.ResolveProcess(6408))) Then
                                            ' Key and value are split with separate separator
                                            ' arrays and indexes, so the key piece and the value
                                            ' piece can differ from the piece tested above.
                                            Dim KeySeparators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(6412))
                                            KeySeparators(TextFileInvoker.ResolveProcess(6416)) = ChrW(TextFileInvoker.ResolveProcess(6420))
                                            Dim EntryKey As String = IconSite.ResolveProcess(SubInfo, KeySeparators)(TextFileInvoker.ResolveProcess(6424))
                                            Dim ValueSeparators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(6428))
                                            ValueSeparators(TextFileInvoker.ResolveProcess(6432)) = ChrW(TextFileInvoker.ResolveProcess(6436))
                                            Symbol.ResolveProcess(ActiveConfigs, EntryKey, IconSite.ResolveProcess(SubInfo, ValueSeparators)(TextFileInvoker.ResolveProcess(6440)))
                                        End If
                                    End If
                                End If
                            End If
                            ' Lets the window handle events between lines, which means other
                            ' handlers, including this click, can run while the loop is still
                            ' going.
                            FileEditor.DoEvents()
                            LineIndex += TextFileInvoker.ResolveProcess(6444)
                        Loop
                        ' updateInfo is replaced only after every line has been read. An exception
                        ' partway through leaves the previous table in place, and the package step is
                        ' skipped.
                        updateInfo = ActiveConfigs
                        logger.WriteLog(BitmapStack.ResolveProcess(9754))
                        logger.WriteLog(BitmapStack.ResolveProcess(9833))
                        ' Runs only after updateInfo holds the new table, because DownloadUpdate
                        ' reads from it.
                        DownloadUpdate()
                    Else
                        logger.WriteLog(BitmapStack.ResolveProcess(9930))
                    End If
                Else
                    logger.WriteLog(BitmapStack.ResolveProcess(10045))
                End If
            Else
                logger.WriteLog(BitmapStack.ResolveProcess(10160))
            End If
        Catch ex As Exception
            ' The exception object is not used; only a fixed log line is written.
            logger.WriteLog(BitmapStack.ResolveProcess(10259))
        End Try
    End Sub

    ''' <summary>
    ''' When updateAvailable is set and the user agrees, a stale temp file is deleted, a save path
    ''' is chosen, the package is downloaded to SaveFile, read into memory and written to the chosen
    ''' path with progress. Only full success leaves early; every other path falls through to delete
    ''' SaveFile and reset the progress bar.
    ''' </summary>
    Private Sub DownloadUpdate()
        If AssemblyEventArgs.ResolveProcess(updateInfo, BitmapStack.ResolveProcess(10376)) Then
            ' The same comparison is made again in each branch with the same arguments. Only the
            ' sign and size of the result decide updateAvailable.
            If PluginProvider.ResolveProcess(PcitureSet.ResolveProcess(), ServerProvider.ResolveProcess(updateInfo, BitmapStack.ResolveProcess(10376)), TextFileInvoker.ResolveProcess(6448) <> 0) = 0 Then
                updateAvailable = TextFileInvoker.ResolveProcess(6452) <> 0
            ElseIf PluginProvider.ResolveProcess(PcitureSet.ResolveProcess(), ServerProvider.ResolveProcess(updateInfo, BitmapStack.ResolveProcess(10376)), TextFileInvoker.ResolveProcess(6456) <> 0) > TextFileInvoker.ResolveProcess(6460) Then
                updateAvailable = TextFileInvoker.ResolveProcess(6464) <> 0
            ElseIf PluginProvider.ResolveProcess(PcitureSet.ResolveProcess(), ServerProvider.ResolveProcess(updateInfo, BitmapStack.ResolveProcess(10376)), TextFileInvoker.ResolveProcess(6468) <> 0) < TextFileInvoker.ResolveProcess(6472) Then
                updateAvailable = TextFileInvoker.ResolveProcess(6476) <> 0
            End If

            If updateAvailable Then
                ' SaveFile is built from three parts and then has one substring replaced on the
                ' next line.
                Dim SaveFile As String = SelectionSettings.ResolveProcess(SelectionContext.ResolveProcess(MenuItemManager.ResolveProcess(), BitmapStack.ResolveProcess(10391), ""), FunctionQueue.ResolveProcess(ImageInfo.ResolveProcess(Project.ResolveProcess)), BitmapStack.ResolveProcess(10400))
                SaveFile = SelectionContext.ResolveProcess(SaveFile, BitmapStack.ResolveProcess(2678), BitmapStack.ResolveProcess(1300))
                Try
                    ' The download proceeds only when the message box result equals the expected
                    ' constant.
                    If ServerInfo.ResolveProcess(SelectionSettings.ResolveProcess(FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10409)), BitmapStack.ResolveProcess(10458), FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10467))), FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10564)), CType(TextFileInvoker.ResolveProcess(6480), MessageBoxButtons), CType(TextFileInvoker.ResolveProcess(6484), MessageBoxIcon), CType(TextFileInvoker.ResolveProcess(6488), MessageBoxDefaultButton)) = TextFileInvoker.ResolveProcess(6492) Then
                        ' Removes any leftover file at SaveFile before a new download writes
                        ' there.
                        FileEditor.DeleteFile(SaveFile)
                        FileEditor.DoEvents()
                        Dim Destination As String = TextFileAttribute.addressHandle
                        Dim SaveMe As SaveFileDialog = DeviceFactory.ResolveProcess()
                        ProcessResolver.ResolveProcess(SaveMe, FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10581)))
                        AssemblyFactory.ResolveProcess(SaveMe, FunctionQueue.ResolveProcess(ImageInfo.ResolveProcess(Project.ResolveProcess)))
                        If PackageDesigner.ResolveProcess(SaveMe) = TextFileInvoker.ResolveProcess(6496) Then
                            Dim FileResult As String = LineResolver.ResolveProcess(SaveMe)
                            ' If the chosen name fails the check against the same suffix string
                            ' used for SaveFile, that string is added to it.
                            If Not FileInfo.ResolveProcess(AspectCollection.ResolveProcess(FileResult), BitmapStack.ResolveProcess(10400)) Then
                                FileResult = ConditionEditor.ResolveProcess(FileResult, BitmapStack.ResolveProcess(10400))
                            End If
                            RegistryLayout.ResolveProcess(Me, TextFileInvoker.ResolveProcess(6500) <> 0)
                            DeviceEventArgs.ResolveProcess(Me, TextFileInvoker.ResolveProcess(6504) <> 0)
                            ' The download destination places a value read from updateInfo between
                            ' two decoded strings.
                            Destination = SelectionSettings.ResolveProcess(FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10646)), ServerProvider.ResolveProcess(updateInfo, FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10679))), FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10712)))
                            ' A size taken from updateInfo is passed to the download together with
                            ' SaveFile and Destination.
                            If FileEditor.DownloadFile(FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10729)), SaveFile, Destination, QueueScope.ResolveProcess(ServerProvider.ResolveProcess(updateInfo, FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10770)))), TextFileInvoker.ResolveProcess(6508) <> 0) Then
                                Dim SaveBury As Byte() = ServerConverter.addressHandle
                                If FileEditor.ReadFileBytes(SaveFile, SaveBury, CLng(TextFileInvoker.ResolveProcess(6512))) Then
                                    ' The temp file is removed as soon as its bytes are in memory,
                                    ' before they are written to FileResult.
                                    FileEditor.DeleteFile(SaveFile)
                                    If FileEditor.WriteFileBytes(FileResult, SaveBury, Progress, TextFileInvoker.ResolveProcess(6516) <> 0) Then
                                        Progress.Value = TextFileInvoker.ResolveProcess(6520)
                                        ActivityQueue.ResolveProcess(FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10803)), FileEditor.DecodeBase64Text(BitmapStack.ResolveProcess(10729)), CType(TextFileInvoker.ResolveProcess(6524), MessageBoxButtons), CType(TextFileInvoker.ResolveProcess(6528), MessageBoxIcon))
                                        IconResolver.ResolveProcess(BookmarkFactory.ResolveProcess())
                                        ' Leaving here skips the SaveFile deletion and the
                                        ' progress reset below, so the bar keeps the value just
                                        ' set.
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If
                        Destination = TextFileAttribute.addressHandle
                    End If
                Catch ex As Exception
                    ' Exceptions from any step after the user's choice, including the file
                    ' dialogs, end up here and are shown to the user.
                    ShowError(ex)
                End Try
                ' Runs on every path in this branch that did not leave at the early exit,
                ' including after an exception.
                FileEditor.DeleteFile(SaveFile)
            Else
                logger.WriteLog(BitmapStack.ResolveProcess(10852))
            End If
        End If
        ' The progress value is reset when the key is missing, when updateAvailable is false, or
        ' when the install did not finish.
        Progress.Value = TextFileInvoker.ResolveProcess(6532)
    End Sub

    ''' <summary>
    ''' Handler for logger.LogWritten, so each log line becomes the status text; the default text
    ''' applies only to a direct call without an argument.
    ''' </summary>
    Public Sub SetStatus(Optional ByVal status As String = "Idle...")
        AspectQueue.ResolveProcess(AddinAttribute.ResolveProcess(Me), ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(10949), status))
        ' Masking both sides with &HFFFFFFFFL turns them into Long values between 0 and
        ' 4294967295, so a comparison result of -1 becomes 4294967295 and counts as greater than
        ' any small non-negative constant.
        ReferenceDictionary.ResolveProcess(IconQueue.ResolveProcess(Me), (PluginProvider.ResolveProcess(status, BitmapStack.ResolveProcess(10966), TextFileInvoker.ResolveProcess(6536) <> 0) And &HFFFFFFFFL) > (TextFileInvoker.ResolveProcess(6540) And &HFFFFFFFFL))
        FileEditor.DoEvents()
    End Sub

    ''' <summary>
    ''' value / total on two Longs is a Double division, so for value 50 and total 200 it yields
    ''' 0.25; a total of 0 gives Infinity or NaN rather than an exception.
    ''' </summary>
    Public Shared Function GetPercent(ByVal value As Long, ByVal total As Long) As String
        Dim Percent As Double = ConfigSite.ResolveProcess(value / total * TextFileInvoker.fb(6544))
        Return ConditionEditor.ResolveProcess(ConditionStream.ResolveProcess(Percent), BitmapStack.ResolveProcess(2658))
    End Function

    ''' <summary>
    ''' CInt throws an OverflowException for values above 2,147,483,647, and an empty status only
    ''' moves the bar without logging.
    ''' </summary>
    Private Sub ReportProgress(ByVal status As String, ByVal value As Long)
        Progress.Value = CInt(value)
        If Not AddinProvider.ResolveProcess(status) Then
            logger.WriteLog(status)
        End If
        FileEditor.DoEvents()
    End Sub

    ''' <summary>
    ''' Logs the remaining amount, Maximum minus Value, formatted as bytes; with Maximum 1000 and
    ''' value 400, 600 bytes are reported.
    ''' </summary>
    Private Sub SetProgress(ByVal value As Long)
        Progress.Value = CInt(value)
        logger.WriteLog(SelectionSettings.ResolveProcess(BitmapStack.ResolveProcess(10981), FileEditor.FormatBytes(CLng(Progress.Maximum - Progress.Value)), BitmapStack.ResolveProcess(3635)))
        FileEditor.DoEvents()
    End Sub

    Private Sub Label_CydeZo_Click() Handles Label_CydeZo.Click
    End Sub

    ''' <summary>
    ''' Logs the exception text with a prefix and then shows it in a message box.
    ''' </summary>
    Private Sub ShowError(ByVal ex As Exception)
        FileEditor.DoEvents()
        logger.WriteLog(ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(11036), SymbolInfo.ResolveProcess(ex)))
        ActivityQueue.ResolveProcess(SymbolInfo.ResolveProcess(ex), BitmapStack.ResolveProcess(11069), CType(TextFileInvoker.ResolveProcess(6552), MessageBoxButtons), CType(TextFileInvoker.ResolveProcess(6556), MessageBoxIcon))
    End Sub

    ''' <summary>
    ''' Same as ShowError, but the message box also puts a prefix before the exception text.
    ''' </summary>
    Private Sub ShowInstallError(ByVal ex As Exception)
        FileEditor.DoEvents()
        logger.WriteLog(ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(11098), SymbolInfo.ResolveProcess(ex)))
        ActivityQueue.ResolveProcess(ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(11155), SymbolInfo.ResolveProcess(ex)), BitmapStack.ResolveProcess(11242), CType(TextFileInvoker.ResolveProcess(6560), MessageBoxButtons), CType(TextFileInvoker.ResolveProcess(6564), MessageBoxIcon))
    End Sub

    ''' <summary>
    ''' CInt limits the maximum to the Integer range; larger values throw an OverflowException.
    ''' </summary>
    Private Sub SetProgressMaximum(ByVal value As Long)
        Progress.Maximum = CInt(value)
    End Sub

    ''' <summary>
    ''' The start: the log shows each line in the status, the progress lives on the footer bar, and
    ''' the editors are read once the window loads.
    ''' </summary>
    Private Sub DialogDictionary_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The logger must exist before the handler is attached and before LoadEditors, which
        ' writes log lines.
        logger = New DomainOptions()
        AddHandler logger.LogWritten, AddressOf SetStatus
        ' Created before LoadEditors so that installs started from tiles find Progress set.
        progressQueue = New PaneQueue(ProgressBar1)
        Label_Version.Text = "Version " & Application.ProductVersion
        LoadEditors()
    End Sub

    ''' <summary>
    ''' Reads the editor list from the list address, one editor a line: name|image|path|folder
    ''' followed by the ten ServerInfo fields, all separated by "|". Each editor gets a tile and a
    ''' node.
    ''' </summary>
    Public Sub LoadEditors()
        ' Both collections are rebuilt on each call, so a reload drops old tiles and nodes instead
        ' of adding to them.
        icons = New List(Of IconFactory)
        nodes = New Dictionary(Of String, DevComponents.AdvTree.Node)
        FlowLayoutPanel_Editors.Controls.Clear()
        AdvTree_Editors.Nodes.Clear()
        Dim List As String = (New FileEditor.DriveStack(My.Settings.ListAddress)).DownloadText()
        ' If(List, "") turns a failed download into no lines; splitting on both CR and LF with
        ' RemoveEmptyEntries accepts CRLF and LF endings and skips blank lines.
        For Each Line As String In If(List, "").Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
            Dim Fields() As String = Line.Split("|"c)
            ' Lines with fewer than 14 fields are skipped silently, and fields after the
            ' fourteenth are ignored: 4 leading fields plus 10 copied ones.
            If Fields.Length >= 14 Then
                ' An image name with no matching resource gives Nothing, and the Unknown image is
                ' then used.
                Dim Art As Image = TryCast(My.Resources.ResourceManager.GetObject(Fields(1)), Image)
                Dim ServerInfo(9) As String
                ' Copies Fields(4) through Fields(13) into ServerInfo(0) through ServerInfo(9).
                Array.Copy(Fields, 4, ServerInfo, 0, 10)
                ' Val does not throw on bad text: Val("12ab") gives 12 and Val("abc") gives 0.
                Dim Tile As New IconFactory(If(Art, My.Resources.Unknown), Fields(0), Fields(2), Fields(3), CLng(Val(ServerInfo(1))), ServerInfo)
                AddHandler Tile.InstallRequested, AddressOf InstallEditor
                icons.Add(Tile)
                FlowLayoutPanel_Editors.Controls.Add(Tile)
                Dim EditorNode As New DevComponents.AdvTree.Node()
                EditorNode.Text = Fields(0)
                EditorNode.Tag = Tile
                ' A duplicate name replaces the earlier node in nodes, while both tiles stay in
                ' icons and the panel; FilterEditors then only sees the later node.
                nodes(Fields(0)) = EditorNode
                AdvTree_Editors.Nodes.Add(EditorNode)
            End If
        Next
        If icons.Count = 0 Then
            logger.WriteLog("No editors could be read from " & My.Settings.ListAddress)
        Else
            logger.WriteLog("Loaded " & icons.Count & " editors")
        End If
    End Sub

    Private Sub AdvTree_Editors_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles AdvTree_Editors.AfterSelect
        ' Tag holds the tile set in LoadEditors, so choosing a node scrolls the panel to that
        ' editor.
        If e.Node IsNot Nothing Then FlowLayoutPanel_Editors.ScrollControlIntoView(CType(e.Node.Tag, System.Windows.Forms.Control))
    End Sub

    ''' <summary>
    ''' Downloads the editor's package from ServerInfo(4) with the download dialog to a temporary
    ''' file and installs it.
    ''' </summary>
    Friend Sub InstallEditor(ByVal Info As String(), ByRef Installed As Boolean)
        ' GetTempFileName creates an empty file and returns its path, so the file exists before
        ' the download starts.
        Dim Package As String = IO.Path.GetTempFileName()
        Try
            ' Info(4), which is Fields(8) of the list line, is passed as both the source and the
            ' third argument; CInt(Val(Info(1))) throws for sizes beyond the Integer range.
            Using Download As New StoreSite(Info(4), Package, Info(4), CInt(Val(Info(1))), False)
                Download.ShowDialog(Me)
            End Using
            ' OPEN_PACKAGE reports the result through the ByRef Installed flag.
            OPEN_PACKAGE(Package, Installed)
            If Not Installed Then logger.WriteLog("Install failed: " & Info(4))
        Catch ex As Exception
            ' Forced to False so that the caller sees the failure even if OPEN_PACKAGE had set it
            ' first.
            Installed = False
            ShowInstallError(ex)
        Finally
            ' The temporary package is deleted on every path, whether the install succeeds, fails
            ' or throws.
            FileEditor.DeleteFile(Package)
        End Try
    End Sub

    ''' <summary>
    ''' Each change restarts the count; the filter runs once typing has paused for three ticks.
    ''' </summary>
    Private Sub TextBox_Search_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_Search.TextChanged
        ' Resetting the counter on each keystroke means three ticks must pass after the last
        ' change before the filter runs.
        counter = 0
        searching = True
        Timer_Search.Start()
    End Sub

    Private Sub Timer_Search_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_Search.Tick
        counter += 1
        If searching AndAlso counter >= 3 Then
            searching = False
            Timer_Search.Stop()
            FilterEditors(TextBox_Search.Text)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the tiles and nodes whose name holds the text, ignoring case.
    ''' </summary>
    Friend Sub FilterEditors(ByVal Text As String)
        ' Nodes are added back in the order nodes.Values enumerates them. Empty text matches every
        ' name, because IndexOf with an empty string returns 0.
        AdvTree_Editors.Nodes.Clear()
        For Each EditorNode As DevComponents.AdvTree.Node In nodes.Values
            Dim Match As Boolean = EditorNode.Text.IndexOf(Text, StringComparison.OrdinalIgnoreCase) >= 0
            ' Tiles are hidden rather than removed, so clearing the search shows them again
            ' without a reload.
            CType(EditorNode.Tag, System.Windows.Forms.Control).Visible = Match
            If Match Then AdvTree_Editors.Nodes.Add(EditorNode)
        Next
    End Sub
End Class
