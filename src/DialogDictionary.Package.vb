' Installs an editor package from one encrypted file. OpenPackageReader decrypts the package into
' a temporary file and opens that file as an EndianReader. OPEN_PACKAGE reads the entry table into
' a dictionary, takes out the icon, name, version and image entries, and writes each remaining
' entry into a folder chosen from the prefix of its Folder. StaysInside checks each computed
' destination against its base folder, and HexToBytes turns stored strings into the decryptor's
' byte parameters. After the files are written, WriteUninstallEntry records the install in the
' machine registry and CreateShortcut puts a link on the desktop.
Imports System.IO
Imports System.Security.Cryptography
Partial Public NotInheritable Class DialogDictionary
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    Public Shared Function HexToBytes(ByVal Data As String) As Byte()
        ' Data passes through SelectionContext with a fixed string and an empty string before
        ' anything else, so the count and every slice below come from the transformed text, not
        ' the caller's original.
        Data = SelectionContext.ResolveProcess(Data, BitmapStack.ResolveProcess(2257), "")
        ' num bounds the loop below and, through the division on the next line, also sets the size
        ' of the result array.
        Dim num As Integer = ReferenceType.ResolveProcess(Data)
        ' The array size is num divided by one constant and then adjusted by two more. Because the
        ' division is floating point, ConfigSite decides how a fraction is turned into a whole
        ' number before CInt.
        Dim val As Byte() = XmlFileEditor.ResolveProcess(CInt(ConfigSite.ResolveProcess(num / TextFileInvoker.fb(7096) - TextFileInvoker.fb(7104))) + TextFileInvoker.ResolveProcess(7112))
        Dim GG As Integer = TextFileInvoker.ResolveProcess(7116)
        While GG < num
            ' Each pass parses the slice of Data that starts at GG and stores it at GG divided by
            ' the same kind of constant. As GG moves forward by its fixed step, the slots are
            ' filled in order.
            val(CInt(ConfigSite.ResolveProcess(GG / TextFileInvoker.fb(7120)))) = EditorAttribute.ResolveProcess(MemoryDictionary.ResolveProcess(Data, GG, TextFileInvoker.ResolveProcess(7128)), TextFileInvoker.ResolveProcess(7132))
            GG = GG + TextFileInvoker.ResolveProcess(7136)
        End While
        Return val
    End Function

    ''' <summary>
    ''' Tells whether baseDir joined with parts still resolves inside baseDir once "." and ".."
    ''' segments are collapsed. The install code relies on it before writing any entry whose folder
    ''' and name come from the package.
    ''' </summary>
    Private Shared Function StaysInside(ByVal baseDir As String, ByVal ParamArray parts As String()) As Boolean
        ' The trailing separator makes the prefix test match whole folder names only. For example,
        ' "C:\ab\x" does not count as inside "C:\a", because it does not start with "C:\a\".
        Dim root As String = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim combined As String = baseDir
        For Each part As String In parts
            ' Leading separators are trimmed and a null part becomes "", so a part such as "\x" is
            ' joined as "x" and does not replace the path built so far.
            combined = Path.Combine(combined, If(part, "").TrimStart(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar))
        Next
        ' Example: baseDir "C:\a" with part "..\b" gives "C:\b", which does not start with
        ' "C:\a\", so the result is False. The part "x" gives "C:\a\x", so the result is True.
        ' With no parts, or only empty ones, the path is "C:\a" itself, which lacks the trailing
        ' separator, so the result is also False.
        Return Path.GetFullPath(combined).StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Pushes pFile through the decryptor into the location held in myPass and hands that location
    ''' to reader. On success it returns before the cleanup at the end, so the written file is left
    ''' for reader. Every exception is swallowed, reader is set to Nothing and the final value is
    ''' returned.
    ''' </summary>
    Public Shared Function OpenPackageReader(ByVal proc As PaneQueue, ByVal pFile As String, ByRef reader As EndianIO.EndianReader) As Boolean
        ' Both streams begin as BuilderQueue.addressHandle, so the close calls at the end still
        ' have a value to work on when the method fails before either stream is opened.
        Dim fullPackageStream As System.IO.FileStream = BuilderQueue.addressHandle
        Dim packageDefinitionStream As System.IO.FileStream = BuilderQueue.addressHandle
        ' myPass is a path, not a password. It names the file that receives the decrypted output
        ' and is later opened by the reader.
        Dim myPass As String = DomainAttribute.ResolveProcess()

        Try
            ' Clears whatever is at myPass before writing. A failure is ignored, and the same call
            ' runs again during cleanup on the failure path.
            GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), myPass)
        Catch op As Exception
        End Try

        ' The package is only processed when pFile passes this check. Otherwise the method goes
        ' straight to cleanup and returns the failure value.
        If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), pFile) Then

            Try

                ' pFile is the encrypted source and is only read from. The file at myPass, opened
                ' next, is the destination.
                fullPackageStream = XmlFileProvider.ResolveProcess(pFile, CType(TextFileInvoker.ResolveProcess(7140), FileMode), CType(TextFileInvoker.ResolveProcess(7144), FileAccess), CType(TextFileInvoker.ResolveProcess(7148), FileShare))
                ActionHelper.ResolveProcess(fullPackageStream, TextFileInvoker.ResolveProcess(7152))

                packageDefinitionStream = XmlFileProvider.ResolveProcess(myPass, CType(TextFileInvoker.ResolveProcess(7156), FileMode), CType(TextFileInvoker.ResolveProcess(7160), FileAccess), CType(TextFileInvoker.ResolveProcess(7164), FileShare))
                ActionHelper.ResolveProcess(packageDefinitionStream, TextFileInvoker.ResolveProcess(7168))

                ' The block size, padding and cipher mode are set before the two byte arrays, and
                ' all four come from fixed values. Changing any of them means the package can no
                ' longer be read.
                Dim decryptor As RijndaelManaged = OptionsSet.ResolveProcess()
                EmulatorDesigner.ResolveProcess(decryptor, TextFileInvoker.ResolveProcess(7172))
                StreamManager.ResolveProcess(decryptor, TextFileInvoker.ResolveProcess(7176))
                FunctionHelper.ResolveProcess(decryptor, CType(TextFileInvoker.ResolveProcess(7180), CipherMode))

                ConfigCollection.ResolveProcess(decryptor, HexToBytes(BitmapStack.ResolveProcess(12517)))
                MemoryService.ResolveProcess(decryptor, HexToBytes(BitmapStack.ResolveProcess(12647)))

                ' The CryptoStream wraps the output file, so bytes written to it are transformed
                ' on their way into myPass. The plain source stream is read directly.
                Dim decryptStream As CryptoStream = TemplateEventArgs.ResolveProcess(packageDefinitionStream, PageLayout.ResolveProcess(decryptor), CType(TextFileInvoker.ResolveProcess(7184), CryptoStreamMode))

                Dim bufferSize As Integer = TextFileInvoker.ResolveProcess(7188)
                Dim TotalBytesRead As Integer = TextFileInvoker.ResolveProcess(7192)
                Dim filebuffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(7196))

                Try
                    proc.Value = TextFileInvoker.ResolveProcess(7200)
                    ' The progress bar's maximum is taken from the source stream and converted
                    ' with CInt, so the bar tracks bytes read from the encrypted file.
                    proc.Maximum = CInt(IconLoader.ResolveProcess(fullPackageStream))
                    FileEditor.DoEvents()
                Catch oft As Exception
                End Try

                Do
                    ' Each pass reads up to the buffer's length from the source and writes exactly
                    ' the bytes read into the CryptoStream. The loop ends on the pass that reads 0
                    ' bytes, so the final write on that pass has a count of 0.
                    bufferSize = GroupLoader.ResolveProcess(fullPackageStream, filebuffer, TextFileInvoker.ResolveProcess(7204), CInt(RegistryEditor.ResolveProcess(filebuffer)))
                    ToolbarResolver.ResolveProcess(decryptStream, filebuffer, TextFileInvoker.ResolveProcess(7208), bufferSize)
                    TotalBytesRead = TotalBytesRead + bufferSize

                    Try
                        proc.Value = TotalBytesRead
                    Catch oft As Exception
                    End Try

                    FileEditor.DoEvents()

                Loop While bufferSize <> 0

                Try
                    ' The three calls on decryptStream run before the streams under it are closed.
                    ' Each one is in its own Try, so a failure in one does not stop the others or
                    ' the closing of the file streams.
                    ConfigResolver.ResolveProcess(decryptStream)
                Catch oft As Exception
                End Try

                Try
                    PathResolver.ResolveProcess(decryptStream)
                Catch oft As Exception
                End Try

                Try
                    TreeNodeInvoker.ResolveProcess(decryptStream)
                Catch oft As Exception
                End Try

                Try
                    TreeNodeInvoker.ResolveProcess(packageDefinitionStream)
                Catch oft As Exception
                End Try

                Try
                    TreeNodeInvoker.ResolveProcess(fullPackageStream)
                Catch oft As Exception
                End Try

                ' myPass is handed to reader, and the file at that location is left in place on this
                ' path.
                reader = New EndianIO.EndianReader(myPass, CBool(TextFileInvoker.ResolveProcess(7212)), CBool(TextFileInvoker.ResolveProcess(7216)))
                ' Success returns here, while myPass is still open through the new reader. The
                ' cleanup that deletes myPass is skipped.
                Return CBool(TextFileInvoker.ResolveProcess(7220))

            Catch ex As Exception
            End Try
        End If

        ' On the failure path the partly written file at myPass is removed. This runs after any
        ' exception from the decryption block has been swallowed.
        Try
            GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), myPass)
        Catch op As Exception
        End Try

        Try
            ' These close calls may receive the initial BuilderQueue.addressHandle values when the
            ' method failed before opening the streams. Their Try blocks absorb any error from
            ' that.
            TreeNodeInvoker.ResolveProcess(fullPackageStream)
        Catch oft As Exception
        End Try

        Try
            TreeNodeInvoker.ResolveProcess(packageDefinitionStream)
        Catch oft As Exception
        End Try

        ' Callers must treat reader as Nothing whenever this final value is returned.
        reader = Nothing

        Return CBool(TextFileInvoker.ResolveProcess(7224))

    End Function

    ''' <summary>
    ''' Installs the package at strFile and reports the outcome in bSuc. An exception caught during
    ''' the install is held in net and rethrown only after bSuc is set and the temporary file is
    ''' deleted, so callers see both the flag and the error.
    ''' </summary>
    Private Sub OPEN_PACKAGE(ByVal strFile As String, ByRef bSuc As Boolean)

        Dim net As Exception = ImageCollection.addressHandle
        ' tDir is a scratch file used to turn the icon entry into an Icon. It is deleted before
        ' use, after the icon is read, and again on the failure path.
        Dim tDir As String = DomainAttribute.ResolveProcess()

        FileEditor.DeleteFile(tDir)

        Dim myPkg As EndianIO.EndianReader
        Dim declaration_table As Integer
        Dim ed As Dictionary(Of String, RegistryType)
        Dim shortcutIcon As Icon
        Dim PN As String
        Dim sn As String
        Dim editorVersion As String
        Dim pfix As String
        Dim utn As String
        Dim ecount As Integer
        Dim appDir As String

        ' Work happens only when strFile passes the AddinProvider check and then the
        ' ImageConverter check. Otherwise bSuc gets the failure value and no exception is raised.
        If Not AddinProvider.ResolveProcess(strFile) Then

            If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), strFile) Then

                myPkg = Nothing

                Try

                    logger.WriteLog(BitmapStack.ResolveProcess(12865))

                    If OpenPackageReader(Progress, strFile, myPkg) Then

                        logger.WriteLog(BitmapStack.ResolveProcess(12912))

                        Dim packageLength As Long = myPkg.Length
                        ' The position is set to a fixed start before the count is read, and every
                        ' later read and every Offset depends on it.
                        myPkg.Position = CLng(TextFileInvoker.ResolveProcess(7268))
                        ' The first Int32 after the fixed start is the number of entries in the
                        ' table.
                        declaration_table = myPkg.ReadInt32(CType(TextFileInvoker.ResolveProcess(7272), EndianIO.EndianReader.EndianType))

                        If declaration_table <= TextFileInvoker.ResolveProcess(7276) Then
                            ' A count at or below the threshold raises an exception. It is caught
                            ' below, stored in net and rethrown after cleanup.
                            Throw StoreScope.ResolveProcess(BitmapStack.ResolveProcess(12959))
                        End If

                        Progress.Value = TextFileInvoker.ResolveProcess(7280)
                        ' The bar's maximum is the entry count plus a constant, so there is room
                        ' for the fixed steps taken after the table is read.
                        Progress.Maximum = declaration_table + TextFileInvoker.ResolveProcess(7284)

                        ed = OutlineTree.ResolveProcess()
                        Dim d As Integer
                        For d = TextFileInvoker.ResolveProcess(7288) To declaration_table Step TextFileInvoker.ResolveProcess(7316)

                            Dim myDataHolder As New RegistryType
                            myDataHolder.Reader = myPkg
                            ' EntryName and Folder are each stored as an Int32 length followed by
                            ' that many characters. Length is read next, and the entry's data
                            ' begins right after it.
                            myDataHolder.EntryName = myPkg.ReadString(myPkg.ReadInt32(CType(TextFileInvoker.ResolveProcess(7292), EndianIO.EndianReader.EndianType)), CType(TextFileInvoker.ResolveProcess(7296), EndianIO.EndianReader.EndianType))
                            myDataHolder.Folder = myPkg.ReadString(myPkg.ReadInt32(CType(TextFileInvoker.ResolveProcess(7300), EndianIO.EndianReader.EndianType)), CType(TextFileInvoker.ResolveProcess(7304), EndianIO.EndianReader.EndianType))
                            myDataHolder.Length = myPkg.ReadInt32(CType(TextFileInvoker.ResolveProcess(7308), EndianIO.EndianReader.EndianType))

                            ' Offset records the position before it is advanced by Length, so the next
                            ' entry is read Length bytes further on. For example, at position 120 with
                            ' Length 30, Offset is 120 and reading resumes at 150.
                            myDataHolder.Offset = myPkg.Position

                            ' The data is skipped, not read. WriteTo later uses the Reader and
                            ' Offset saved in the holder to fetch the bytes.
                            myPkg.Position = myPkg.Position + myDataHolder.Length

                            ' Entries whose Folder passes this check are keyed by
                            ' Folder joined with the name; all others are keyed by the name
                            ' alone.
                            If PcitureResolver.ResolveProcess(myDataHolder.Folder, BitmapStack.ResolveProcess(1300)) Then
                                ' Because of this keying, two entries with the same name in
                                ' different folders get distinct keys only when Folder passes the
                                ' check.
                                PackageCollection.ResolveProcess(ed, ConditionEditor.ResolveProcess(myDataHolder.Folder, myDataHolder.EntryName), myDataHolder)
                            Else
                                PackageCollection.ResolveProcess(ed, myDataHolder.EntryName, myDataHolder)
                            End If
                            Progress.Value += TextFileInvoker.ResolveProcess(7312)
                            FileEditor.DoEvents()
                        Next

                        Progress.Value += TextFileInvoker.ResolveProcess(7320)

                        ' The default icon is set first, so a package without an icon entry, or
                        ' with one that cannot be loaded, still yields an Icon for the shortcut.
                        shortcutIcon = ActivitySerializer.ResolveProcess()

                        If BookmarkResolver.ResolveProcess(ed, BitmapStack.ResolveProcess(13002)) Then

                            ' The icon entry's bytes go to tDir first, because OutlineFactory
                            ' loads the icon from a path rather than from bytes.
                            If FileEditor.WriteFileBytes(tDir, PageContext.ResolveProcess(ed, BitmapStack.ResolveProcess(13002)).GetBytes(), Nothing, CBool(TextFileInvoker.ResolveProcess(7324))) Then
                                ' shortcutIcon keeps the default from ActivitySerializer unless this
                                ' call returns True.
                                shortcutIcon = OutlineFactory.ResolveProcess(tDir)
                            End If
                            FileEditor.DeleteFile(tDir)
                            ' The icon entry is removed from ed so the install loop does not write
                            ' it out as a file.
                            ConfigLoader.ResolveProcess(ed, BitmapStack.ResolveProcess(13002))
                        End If

                        Progress.Value += TextFileInvoker.ResolveProcess(7328)

                        PN = TextFileAttribute.addressHandle

                        If BookmarkResolver.ResolveProcess(ed, BitmapStack.ResolveProcess(13017)) Then
                            ' PN is the decoded text of the name entry with one fixed string
                            ' passed through SelectionContext. The same fixed string is appended
                            ' again later when building utn and the key of the main entry.
                            PN = SelectionContext.ResolveProcess(AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), PageContext.ResolveProcess(ed, BitmapStack.ResolveProcess(13017)).GetBytes()), BitmapStack.ResolveProcess(10400), "")
                            ConfigLoader.ResolveProcess(ed, BitmapStack.ResolveProcess(13017))
                        End If

                        sn = PN

                        ' A name equal to one of two fixed strings is swapped for the other: first
                        ' becomes second, second becomes first. Any other name is left unchanged
                        ' in sn.
                        If PluginProvider.ResolveProcess(sn, BitmapStack.ResolveProcess(13032), CBool(TextFileInvoker.ResolveProcess(7332))) = 0 Then
                            sn = BitmapStack.ResolveProcess(13089)
                        ElseIf PluginProvider.ResolveProcess(sn, BitmapStack.ResolveProcess(13089), CBool(TextFileInvoker.ResolveProcess(7336))) = 0 Then
                            sn = BitmapStack.ResolveProcess(13032)
                        End If

                        Progress.Value += TextFileInvoker.ResolveProcess(7340)

                        editorVersion = TextFileAttribute.addressHandle

                        If BookmarkResolver.ResolveProcess(ed, BitmapStack.ResolveProcess(13146)) Then
                            ' editorVersion stays TextFileAttribute.addressHandle when the package
                            ' has no version entry. WriteUninstallEntry turns a Nothing version
                            ' into "".
                            editorVersion = AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), PageContext.ResolveProcess(ed, BitmapStack.ResolveProcess(13146)).GetBytes())
                            ConfigLoader.ResolveProcess(ed, BitmapStack.ResolveProcess(13146))
                        End If

                        Progress.Value += TextFileInvoker.ResolveProcess(7344)

                        If BookmarkResolver.ResolveProcess(ed, BitmapStack.ResolveProcess(13161)) Then
                            ' This entry and the image entry below are decoded and then removed
                            ' from ed, which keeps them out of the install loop.
                            Dim eID As String = AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), PageContext.ResolveProcess(ed, BitmapStack.ResolveProcess(13161)).GetBytes())
                            ConfigLoader.ResolveProcess(ed, BitmapStack.ResolveProcess(13161))
                        End If

                        Progress.Value += TextFileInvoker.ResolveProcess(7348)

                        If BookmarkResolver.ResolveProcess(ed, BitmapStack.ResolveProcess(13176)) Then
                            Dim img As Image = FileEditor.ImageFromBytes(PageContext.ResolveProcess(ed, BitmapStack.ResolveProcess(13176)).GetBytes(), CType(Nothing, Exception))
                            ConfigLoader.ResolveProcess(ed, BitmapStack.ResolveProcess(13176))
                        End If

                        Progress.Value += TextFileInvoker.ResolveProcess(7352)

                        FileEditor.DeleteFile(tDir)

                        ' pfix starts as a special folder joined with a fixed name, and the folder
                        ' is created if missing. The next step adds sn as a subfolder, also
                        ' created if missing, so both levels exist before any file is written
                        ' under them.
                        pfix = ConditionEditor.ResolveProcess(MethodConverter.ResolveProcess(CType(TextFileInvoker.ResolveProcess(7356), Environment.SpecialFolder)), SelectionContext.ReplaceDisk(BitmapStack.ResolveProcess(2805), BitmapStack.ResolveProcess(2678), BitmapStack.ResolveProcess(1300)))

                        If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), pfix) Then
                            ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), pfix)
                        End If

                        pfix = SelectionSettings.ResolveProcess(pfix, BitmapStack.ResolveProcess(1300), sn)

                        If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), pfix) Then
                            ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), pfix)
                        End If

                        ' utn is the full path pfix\sn followed by the fixed string that was taken
                        ' out of PN. The main entry is written there, and the uninstall entry and
                        ' shortcut both point to it.
                        utn = MemorySite.ResolveProcess(pfix, BitmapStack.ResolveProcess(1300), sn, BitmapStack.ResolveProcess(10400))

                        ecount = TextFileInvoker.ResolveProcess(7360)

                        ' ecount sums Length over the entries still in ed, after the special entries
                        ' were removed, and becomes the progress maximum for the install phase.
                        For Each entry As KeyValuePair(Of String, RegistryType) In ed
                            ecount = ecount + entry.Value.Length
                            FileEditor.DoEvents()
                        Next

                        logger.WriteLog(ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(13191), sn))
                        ' The bar restarts at its initial value for the install phase. WriteTo
                        ' advances it through the Progress argument as bytes are written.
                        Progress.Value = TextFileInvoker.ResolveProcess(7364)
                        Progress.Maximum = ecount

                        appDir = SelectionContext.ResolveProcess(MenuItemManager.ResolveProcess(), BitmapStack.ResolveProcess(11295), "")

                        For Each entry As KeyValuePair(Of String, RegistryType) In ed

                            ' The main entry, whose name matches PN, is skipped here and written
                            ' separately to utn after the loop.
                            If PluginProvider.ResolveProcess(DeploymentManager.ResolveProcess(entry.Value.EntryName), DeploymentManager.ResolveProcess(PN), CBool(TextFileInvoker.ResolveProcess(7368))) <> 0 Then

                                Dim found As Boolean = CBool(TextFileInvoker.ResolveProcess(7372))
                                ' Seven fixed strings are placed in targets. Each is tested as a
                                ' prefix-like match against the entry's Folder, and a matching
                                ' string decides the base folder the entry goes into.
                                Dim targets As String() = ActionToken.ResolveProcess(TextFileInvoker.ResolveProcess(7376))
                                targets(TextFileInvoker.ResolveProcess(7380)) = BitmapStack.ResolveProcess(13236)
                                targets(TextFileInvoker.ResolveProcess(7384)) = BitmapStack.ResolveProcess(13247)
                                targets(TextFileInvoker.ResolveProcess(7388)) = BitmapStack.ResolveProcess(13262)
                                targets(TextFileInvoker.ResolveProcess(7392)) = BitmapStack.ResolveProcess(13279)
                                targets(TextFileInvoker.ResolveProcess(7396)) = BitmapStack.ResolveProcess(13300)
                                targets(TextFileInvoker.ResolveProcess(7400)) = BitmapStack.ResolveProcess(13317)
                                targets(TextFileInvoker.ResolveProcess(7404)) = BitmapStack.ResolveProcess(2257)

                                For Each target As String In targets

                                    ' An entry is tested against every target, not just the first
                                    ' match, so an entry that matches more than one may be written
                                    ' more than once.
                                    If Toolbar.ResolveProcess(AspectCollection.ResolveProcess(entry.Value.Folder), AspectCollection.ResolveProcess(target)) Then

                                        found = CBool(TextFileInvoker.ResolveProcess(7412))
                                        Dim targetDir As String = TextFileAttribute.addressHandle

                                        ' Each matched string gets its own base folder: under
                                        ' appDir, appDir itself, one of two special folders, or
                                        ' under pfix. The second string has no branch, so
                                        ' targetDir keeps its initial value and the check below
                                        ' decides whether anything is written for it.
                                        If PluginProvider.ResolveProcess(target, BitmapStack.ResolveProcess(13236), CBool(TextFileInvoker.ResolveProcess(7416))) = 0 Then
                                            targetDir = ConditionEditor.ResolveProcess(appDir, BitmapStack.ResolveProcess(11295))
                                        ElseIf PluginProvider.ResolveProcess(target, BitmapStack.ResolveProcess(13262), CBool(TextFileInvoker.ResolveProcess(7420))) = 0 Then
                                            targetDir = appDir
                                        ElseIf PluginProvider.ResolveProcess(target, BitmapStack.ResolveProcess(13279), CBool(TextFileInvoker.ResolveProcess(7424))) = 0 Then
                                            targetDir = ConditionEditor.ResolveProcess(MethodConverter.ResolveProcess(CType(TextFileInvoker.ResolveProcess(7428), Environment.SpecialFolder)), BitmapStack.ResolveProcess(1300))
                                        ElseIf PluginProvider.ResolveProcess(target, BitmapStack.ResolveProcess(13300), CBool(TextFileInvoker.ResolveProcess(7432))) = 0 Then
                                            targetDir = ConditionEditor.ResolveProcess(MethodConverter.ResolveProcess(CType(TextFileInvoker.ResolveProcess(7436), Environment.SpecialFolder)), BitmapStack.ResolveProcess(1300))
                                        ElseIf PluginProvider.ResolveProcess(target, BitmapStack.ResolveProcess(13317), CBool(TextFileInvoker.ResolveProcess(7440))) = 0 Then
                                            targetDir = ConditionEditor.ResolveProcess(pfix, BitmapStack.ResolveProcess(1300))
                                        ElseIf PluginProvider.ResolveProcess(target, BitmapStack.ResolveProcess(2257), CBool(TextFileInvoker.ResolveProcess(7444))) = 0 Then
                                            targetDir = ConditionEditor.ResolveProcess(pfix, BitmapStack.ResolveProcess(1300))
                                        End If

                                        ' The destination is only written when targetDir passes
                                        ' the AddinProvider check and the remaining folder plus
                                        ' entry name still resolve inside targetDir.
                                        If Not AddinProvider.ResolveProcess(targetDir) AndAlso StaysInside(targetDir, SelectionContext.ResolveProcess(entry.Value.Folder, target, ""), entry.Value.EntryName) Then

                                            logger.WriteLog(MemorySite.ResolveProcess(BitmapStack.ResolveProcess(13191), sn, BitmapStack.ResolveProcess(13342), entry.Value.EntryName))

                                            ' There are three layouts. A remainder that passes the
                                            ' AddinProvider check puts the file straight into
                                            ' targetDir. A Folder that passes the separator check
                                            ' is walked part by part, creating each level. Any
                                            ' other Folder gets a single subfolder.
                                            If AddinProvider.ResolveProcess(SelectionContext.ResolveProcess(entry.Value.Folder, target, "")) Then
                                                entry.Value.WriteTo(ConditionEditor.ResolveProcess(targetDir, entry.Value.EntryName), Progress, CBool(TextFileInvoker.ResolveProcess(7448)))
                                            ElseIf PcitureResolver.ResolveProcess(entry.Value.Folder, BitmapStack.ResolveProcess(1300)) Then
                                                Dim subPath As String = SelectionContext.ResolveProcess(entry.Value.Folder, target, "")
                                                Dim separators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(7452))
                                                separators(TextFileInvoker.ResolveProcess(7456)) = ChrW(TextFileInvoker.ResolveProcess(7460))
                                                ' Each part of the path is appended and created in
                                                ' turn, so every level exists before the next. A
                                                ' failed directory creation is ignored and the write
                                                ' is still attempted.
                                                For Each folderPart As String In IconSite.ResolveProcess(subPath, separators)
                                                    targetDir = ConditionEditor.ResolveProcess(targetDir, folderPart)
                                                    Try
                                                        If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), targetDir) Then
                                                            ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), targetDir)
                                                        End If
                                                    Catch dirEx As Exception
                                                    End Try
                                                    targetDir = ConditionEditor.ResolveProcess(targetDir, BitmapStack.ResolveProcess(1300))
                                                    FileEditor.DoEvents()
                                                Next
                                                entry.Value.WriteTo(ConditionEditor.ResolveProcess(targetDir, entry.Value.EntryName), Progress, CBool(TextFileInvoker.ResolveProcess(7472)))
                                            Else
                                                Try
                                                    If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), SelectionSettings.ResolveProcess(targetDir, BitmapStack.ResolveProcess(1300), SelectionContext.ResolveProcess(entry.Value.Folder, target, ""))) Then
                                                        ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), SelectionSettings.ResolveProcess(targetDir, BitmapStack.ResolveProcess(1300), SelectionContext.ResolveProcess(entry.Value.Folder, target, "")))
                                                    End If
                                                Catch dirEx As Exception
                                                End Try
                                                entry.Value.WriteTo(MemorySite.ResolveProcess(targetDir, SelectionContext.ResolveProcess(entry.Value.Folder, target, ""), BitmapStack.ResolveProcess(1300), entry.Value.EntryName), Progress, CBool(TextFileInvoker.ResolveProcess(7476)))
                                            End If
                                        End If
                                    End If
                                    FileEditor.DoEvents()
                                Next

                                ' An entry that matched any target is written a second time into a
                                ' folder under a local special folder. The main entry's name with
                                ' the fixed string added is excluded, and so is an entry whose
                                ' Folder fails the AddinProvider check.
                                If found Then
                                    If PluginProvider.ResolveProcess(DeploymentManager.ResolveProcess(entry.Value.EntryName), DeploymentManager.ResolveProcess(ConditionEditor.ResolveProcess(PN, BitmapStack.ResolveProcess(10400))), CBool(TextFileInvoker.ResolveProcess(7484))) <> 0 Then
                                        If Not AddinProvider.ResolveProcess(entry.Value.Folder) Then
                                            Dim localDir As String = SelectionContext.ResolveProcess(MethodConverter.ResolveProcess(CType(TextFileInvoker.ResolveProcess(7488), Environment.SpecialFolder)), BitmapStack.ResolveProcess(13349), "")
                                            ' For this second copy, StaysInside checks the full
                                            ' Folder plus name against localDir, not just the
                                            ' remainder after the target.
                                            If Not StaysInside(localDir, entry.Value.Folder, entry.Value.EntryName) Then
                                                ' Entries that resolve outside the local folder are not installed.
                                            ElseIf PcitureResolver.ResolveProcess(entry.Value.Folder, BitmapStack.ResolveProcess(1300)) Then
                                                Dim dataPath As String = entry.Value.Folder
                                                Dim pathSeparators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(7492))
                                                pathSeparators(TextFileInvoker.ResolveProcess(7496)) = ChrW(TextFileInvoker.ResolveProcess(7500))
                                                For Each folderPart As String In IconSite.ResolveProcess(dataPath, pathSeparators)
                                                    localDir = ConditionEditor.ResolveProcess(localDir, folderPart)
                                                    Try
                                                        If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), localDir) Then
                                                            ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), localDir)
                                                        End If
                                                    Catch dirEx As Exception
                                                    End Try
                                                    localDir = ConditionEditor.ResolveProcess(localDir, BitmapStack.ResolveProcess(1300))
                                                    FileEditor.DoEvents()
                                                Next
                                                entry.Value.WriteTo(ConditionEditor.ResolveProcess(localDir, entry.Value.EntryName), Progress, CBool(TextFileInvoker.ResolveProcess(7512)))
                                            Else
                                                ' When Folder fails the separator check, it is
                                                ' joined to localDir as one piece and only that last
                                                ' directory is created before the write.
                                                localDir = ConditionEditor.ResolveProcess(localDir, entry.Value.Folder)
                                                Try
                                                    If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), localDir) Then
                                                        ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), localDir)
                                                    End If
                                                Catch dirEx As Exception
                                                End Try
                                                entry.Value.WriteTo(SelectionSettings.ResolveProcess(localDir, BitmapStack.ResolveProcess(1300), entry.Value.EntryName), Progress, CBool(TextFileInvoker.ResolveProcess(7516)))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            FileEditor.DoEvents()
                        Next

                        If BookmarkResolver.ResolveProcess(ed, ConditionEditor.ResolveProcess(PN, BitmapStack.ResolveProcess(10400))) Then
                            ' The main entry is written only when present. Without it, utn is
                            ' still used as the executable path for the uninstall entry and the
                            ' shortcut.
                            PageContext.ResolveProcess(ed, ConditionEditor.ResolveProcess(PN, BitmapStack.ResolveProcess(10400))).WriteTo(utn, Progress, CBool(TextFileInvoker.ResolveProcess(7520)))
                        End If

                        ' ecount is the total Length of all entries that remained in ed, whether
                        ' or not each one was written. It is reported as the install size.
                        Me.WriteUninstallEntry(utn, sn, ecount, editorVersion)
                        Me.CreateShortcut(utn, sn, shortcutIcon, Progress)

                        bSuc = CBool(TextFileInvoker.ResolveProcess(7524))
                        ' Exiting here skips the failure cleanup. tDir was already deleted after
                        ' the special entries were read.
                        Exit Sub
                    End If

                Catch ex As Exception
                    net = ex
                End Try

            End If

        End If

        ' Reached when a guard failed, OpenPackageReader returned failure, or an exception was
        ' caught. In each case bSuc gets the failure value before any stored exception is
        ' rethrown.
        bSuc = CBool(TextFileInvoker.ResolveProcess(7528))

        FileEditor.DeleteFile(tDir)

        If net IsNot Nothing Then
            Throw net
        End If

    End Sub

    ''' <summary>
    ''' The local cache file of a downloaded address: the SHA1 of the address under the launcher's
    ''' working folder. With keepExtension the name ends with the address's own extension.
    ''' </summary>
    Public Shared Function GetCacheFile(ByVal address As String, ByVal keepExtension As Boolean) As String
        ' The same address always gives the same name, so a later request for that address finds
        ' the earlier download.
        Dim cacheName As String = FileEditor.BytesToHex(New FileEditor.ActivityStack().ComputeHash(Encoding.UTF8.GetBytes(address)))
        ' Only the extension as Path.GetExtension sees it is kept. For example, "a/b.zip" gives
        ' the hash followed by ".zip", and an address with no extension gives the hash alone.
        If keepExtension Then cacheName &= Path.GetExtension(address)
        ' The folder and name are joined by plain concatenation, so the result lies inside the
        ' working folder only when GetWorkingFolder ends with a separator.
        Return FileEditor.GetWorkingFolder() & cacheName
    End Function

    ''' <summary>
    ''' Writes the installed editor's uninstall entry, under the key that IconFactory reads it from,
    ''' with the launcher's uninstaller (the Uninstall resource) beside the executable.
    ''' </summary>
    Friend Sub WriteUninstallEntry(ByVal exePath As String, ByVal name As String, ByVal size As Integer, ByVal version As String)
        ' Creating a key under LocalMachine needs write access to that registry hive. Without it
        ' an exception reaches OPEN_PACKAGE, which reports failure and rethrows.
        Using entry As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\" & name)
            entry.SetValue("DisplayName", name)
            entry.SetValue("DisplayIcon", exePath)
            entry.SetValue("DisplayVersion", If(version, ""))
            entry.SetValue("Publisher", "BrineTra")
            entry.SetValue("InstallLocation", Path.GetDirectoryName(exePath))
            ' InstallDate uses the yyyyMMdd form that the Windows uninstall list expects, taken
            ' from the local clock.
            entry.SetValue("InstallDate", Date.Now.ToString("yyyyMMdd"))
            ' EstimatedSize is in kilobytes, using integer division. For example, a size of
            ' 5,000,000 bytes is stored as 4882.
            entry.SetValue("EstimatedSize", size \ 1024, Microsoft.Win32.RegistryValueKind.DWord)
            Dim uninstaller As String = Path.Combine(Path.GetDirectoryName(exePath), "Uninstall.exe")
            ' The uninstaller is written next to the executable before UninstallString is set, so
            ' the value points to a file that already exists. An existing file of that name is
            ' overwritten.
            System.IO.File.WriteAllBytes(uninstaller, My.Resources.Uninstall)
            entry.SetValue("UninstallString", uninstaller)
        End Using
    End Sub

    ''' <summary>
    ''' Makes the editor's shortcut on the desktop as an Internet Shortcut file, which needs no COM,
    ''' with the package's icon beside the executable. Says whether it was written.
    ''' </summary>
    Private Function CreateShortcut(ByVal exePath As String, ByVal name As String, ByVal icon As Icon, ByVal progress As PaneQueue) As Boolean
        Try
            Dim iconPath As String = exePath
            If icon IsNot Nothing Then
                ' With a package icon, the icon is saved next to the executable under the same
                ' name. For example, "C:\Apps\Ed\Ed.exe" gives "C:\Apps\Ed\Ed.ico". Without one,
                ' the executable itself serves as the icon source.
                iconPath = Path.ChangeExtension(exePath, ".ico")
                Using iconFile As New System.IO.FileStream(iconPath, FileMode.Create)
                    icon.Save(iconFile)
                End Using
            End If
            Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Directory.CreateDirectory(desktop)
            System.IO.File.WriteAllText(Path.Combine(desktop, name & ".url"), "[InternetShortcut]" & vbCrLf & "URL=" & New Uri(exePath).AbsoluteUri & vbCrLf & "IconFile=" & iconPath & vbCrLf)
            Return True
        Catch ex As Exception
            ' Any failure, such as an unwritable desktop or an invalid path, is turned into False,
            ' so shortcut errors never reach the install code.
            Return False
        End Try
    End Function

End Class
