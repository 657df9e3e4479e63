''' <summary>
''' Keeps a log file whose path is built once in the constructor and then used by every other
''' member. The constructor starts from a directory, or from a substitute path when the
''' AddinProvider check on that directory is True. It adds the log name and fixed pieces, then calls
''' StartLog, which may delete the file and write a header. WriteLog raises LogWritten with each
''' message before appending it as bytes to the same file, and ReadLog turns the file's bytes back
''' into text. Errors while writing or reading are caught and show only in the returned value.
''' </summary>
Public NotInheritable Class DomainOptions

#Region "Class Events"
    Public Delegate Sub LogEventHandler(Status As String)
    Public Event LogWritten As LogEventHandler
#End Region

#Region "Private Variables"
    ''' <summary>
    ''' Set in the constructor and then shared by DeleteLog, StartLog and WriteLog; LogFilePath
    ''' exposes it read-only.
    ''' </summary>
    Private logPath As String = TextFileAttribute.addressHandle
#End Region

#Region "Properties"
    Public ReadOnly Property LogFilePath() As String
        Get
            Return logPath
        End Get
    End Property
#End Region

#Region "Subs"
    'subs
    Public Sub New(
    Optional logName As String = "STARTUP_LOG",
    Optional resetLog As Boolean = True,
    Optional logDirectory As String = Nothing)

        ' The caller's directory is kept unless the check below replaces it; the later steps
        ' always build on whatever is stored here.
        logPath = logDirectory

        If AddinProvider.ResolveProcess(logDirectory) = True Then
            logPath = DiskLoader.ResolveProcess(DiskSettings.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess)))
        End If

        ' logName sits between two fixed pieces, and the next line adds one more step, so
        ' LogFilePath returns the fully built path rather than logDirectory.
        logPath = MemorySite.ResolveProcess(logPath, BitmapStack.ResolveProcess(3353), logName, BitmapStack.ResolveProcess(3396))
        logPath = SelectionContext.ResolveProcess(logPath, BitmapStack.ResolveProcess(2678), BitmapStack.ResolveProcess(1300))

        ' Runs last so that StartLog sees the finished path.
        Me.StartLog(resetLog)
    End Sub

    Public Sub DeleteLog()
        If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), logPath) = True Then
            FileEditor.DeleteFile(logPath)
        End If
    End Sub

    Public Sub StartLog(resetLog As Boolean)
        ' When the check on logPath is False, resetLog is overwritten with a fixed value, so the
        ' caller's choice counts only when that check is True.
        If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), logPath) = False Then
            resetLog = TextFileInvoker.ResolveProcess(2380)
        End If

        If resetLog = True Then
            ' Removes the old file first so that the header written below begins the new file.
            Me.DeleteLog()

            Dim header As String = SelectionSettings.ResolveProcess(BitmapStack.ResolveProcess(3045), PcitureSet.ResolveProcess(), BitmapStack.ResolveProcess(3138))
            header = MemorySite.ResolveProcess(header, BitmapStack.ResolveProcess(3185), DockingPaneConverter.ResolveProcess(PartitionToken.ResolveProcess(EditorLoader.ResolveProcess())), BitmapStack.ResolveProcess(3246))
            ' The header joins fixed text with values from PcitureSet and EditorLoader, and
            ' ToolbarContext turns it into bytes before it is written.
            FileEditor.WriteFileBytes(logPath, ToolbarContext.ResolveProcess(SolutionStream.ResolveProcess(), header), TextFileInvoker.ResolveProcess(2384))
        End If

    End Sub

    Public Function WriteLog(message As String) As Boolean
        Dim fs As System.IO.FileStream = Nothing
        Try
            ' Raised before any check, so listeners receive the message even when logPath fails
            ' the checks or the write throws.
            RaiseEvent LogWritten(message)

            If AddinProvider.ResolveProcess(logPath) = False Then
                If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), logPath) = True Then
                    Dim content() As Byte = ToolbarContext.ResolveProcess(SolutionStream.ResolveProcess(), MemorySite.ResolveProcess(BitmapStack.ResolveProcess(3337), ResourceType.ResolveProcess(PathHelper.ResolveProcess()), BitmapStack.ResolveProcess(3344), message))
                    ' The stream opened here is closed on success by the next lines, and on
                    ' failure by the separate Try below, which is why fs is declared outside the
                    ' first Try.
                    fs = MethodSite.ResolveProcess(logPath, TextFileInvoker.ResolveProcess(2396), TextFileInvoker.ResolveProcess(2400))
                    ActionHelper.ResolveProcess(fs, IconLoader.ResolveProcess(fs))
                    PcitureTree.ResolveProcess(fs, content, TextFileInvoker.ResolveProcess(2404), RegistryEditor.ResolveProcess(content))
                    RegistrySite.ResolveProcess(fs)
                    TreeNodeInvoker.ResolveProcess(fs)
                    Return TextFileInvoker.ResolveProcess(2408)
                End If
            End If

        Catch ex As System.Exception
        End Try

        Try
            ' fs is still Nothing when a check failed before it was opened, and any error from
            ' closing it is swallowed.
            TreeNodeInvoker.ResolveProcess(fs)
        Catch ex As System.Exception
        End Try

        fs = Nothing
        ' Reached only when the write did not complete, since the success path returns earlier.
        Return TextFileInvoker.ResolveProcess(2412)
    End Function

    Private Function ReadLog(path As String) As String
        Try

            If AddinProvider.ResolveProcess(path) = False Then
                If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), path) = True Then
                    Dim content() As Byte = Nothing
                    If FileEditor.ReadFileBytes(path, content, TextFileInvoker.ResolveProcess(2388)) = True Then
                        If content IsNot Nothing Then
                            ' Text is produced only when the byte count exceeds this threshold;
                            ' otherwise, and on any exception, TextFileAttribute.addressHandle,
                            ' the same value logPath starts with, is returned.
                            If RegistryEditor.ResolveProcess(content) > TextFileInvoker.ResolveProcess(2392) Then
                                Return AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), content)
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As System.Exception
        End Try

        Return TextFileAttribute.addressHandle
    End Function
#End Region

End Class
