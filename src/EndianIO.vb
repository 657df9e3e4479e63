' Reads and writes binary data over a file, a caller's stream or an in-memory buffer, with the
' byte order chosen per call, and creates pre-sized temporary files for the writer. EndianWriter's
' temp-file-with-data constructor calls CreateTempFile and treats a returned string matching the
' fixed error prefix as failure, so both places must use the same prefix. EndianReader and
' EndianWriter each keep a closed flag that their read and write members test first. Caught
' exceptions are handed with errorList to a helper instead of being rethrown, and a fallback value
' is returned. Position is shared state: the searches and string scanners save it, move it and put
' it back before returning on their normal paths.
Imports System.IO
''' <summary>
''' Holds no instance state. It contains the static temp-file routine and the nested reader and
''' writer types, and it cannot be subclassed.
''' </summary>
Public NotInheritable Class EndianIO

    ''' <summary>
    ''' Public entry point. It starts the recursive attempt counter at a fixed value, so callers
    ''' supply only the size in bytes.
    ''' </summary>
    Public Shared Function CreateTempFile(size As Long) As String
        Return CreateTempFile(size, TextFileInvoker.ResolveProcess(2340))
    End Function

    ''' <summary>
    ''' Returns either a usable path or a string that is not a path. That string is fixed text when
    ''' the attempt limit is passed, fixed text when the file came out short, or a fixed prefix
    ''' joined with an exception's text. Callers must test the result before opening it;
    ''' EndianWriter compares it with the same prefix the catch below uses.
    ''' </summary>
    Private Shared Function CreateTempFile(size As Long, attempt As Integer) As String
        ' Ends the recursion. Each retry raises attempt by a fixed step, so once attempt exceeds
        ' the limit a fixed string goes back to the caller instead of another candidate path.
        If attempt > TextFileInvoker.ResolveProcess(2344) Then
            Return BitmapStack.ResolveProcess(2828)
        End If

        ' Only the text of this base path is kept. The file at it is removed at once, and the
        ' final path is derived from that text below.
        Dim tempPath As String = DomainAttribute.ResolveProcess()
        FileEditor.DeleteFile(tempPath)
        Dim generator As New FileEditor.ActivityStack()
        ' The random part of the name is the hex form of a hash computed by
        ' FileEditor.ActivityStack. The hash runs over bytes built from several helper results and
        ' a byte constant, so each attempt can produce a different name.
        Dim randomName As String = FileEditor.BytesToHex(generator.ComputeHash(ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), ConditionEditor.ResolveProcess(FunctionQueue.ResolveProcess(ImageInfo.ResolveProcess(Project.ResolveProcess)), PcitureSet.ResolveProcess())), CByte(TextFileInvoker.ResolveProcess(2348))))
        ' A helper builds the final candidate from the base path, a fixed string, and the random
        ' name joined to another fixed string.
        tempPath = SelectionContext.ResolveProcess(tempPath, BitmapStack.ResolveProcess(2909), ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(2920), randomName))

        Try
            ' A folder path is built from the random name and tested, and it is created when the
            ' test is false. The empty catch lets file creation go ahead even if this folder step
            ' throws.
            Dim folder As String = SelectionContext.ResolveProcess(SelectionSettings.ResolveProcess(MenuItemManager.ResolveProcess(), BitmapStack.ResolveProcess(1300), randomName), BitmapStack.ResolveProcess(2678), BitmapStack.ResolveProcess(1300))
            If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folder) Then
                ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folder)
            End If
        Catch ex As Exception
        End Try

        ' When this check on the candidate path is true, control goes to a fresh attempt with a
        ' new random name instead of reusing the path. The retry's result is returned unchanged to
        ' the caller.
        If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), tempPath) Then
            Return CreateTempFile(size, attempt + TextFileInvoker.ResolveProcess(2352))
        End If

        ' createdPath keeps the path the file is opened at. On a short file or an exception,
        ' tempPath is overwritten with message text and no longer names the file that cleanup has
        ' to remove.
        Dim stream As System.IO.FileStream = BuilderQueue.addressHandle
        Dim createdPath As String = tempPath
        Try
            ' FileMode, FileAccess and FileShare all come from constants cast to the framework
            ' enums.
            stream = XmlFileProvider.ResolveProcess(tempPath, CType(TextFileInvoker.ResolveProcess(2356), FileMode), CType(TextFileInvoker.ResolveProcess(2360), FileAccess), CType(TextFileInvoker.ResolveProcess(2364), FileShare))
            ' The stream goes through a fixed sequence of helper calls: one with a constant, one
            ' with size, one with size reduced by a constant, one with a single byte value, and
            ' then two more with the stream alone. The length check follows these steps.
            ActionHelper.ResolveProcess(stream, TextFileInvoker.ResolveProcess(2368))
            DomainInfo.ResolveProcess(stream, size)
            ActionHelper.ResolveProcess(stream, size - TextFileInvoker.ResolveProcess(2372))
            TextFileContext.ResolveProcess(stream, CByte(TextFileInvoker.ResolveProcess(2376)))
            RegistrySite.ResolveProcess(stream)
            TreeNodeInvoker.ResolveProcess(stream)
            ' A value obtained from the path through two helpers is compared with size. When it is
            ' smaller, tempPath becomes fixed text; that text differs from createdPath and so
            ' triggers the removal below. For size 1000, a value of 1000 keeps the path, while 900
            ' replaces it.
            If IconService.ResolveProcess(VectorProvider.ResolveProcess(tempPath)) < size Then tempPath = BitmapStack.ResolveProcess(2933)
        Catch ex As Exception
            ' On any failure in the block above, tempPath becomes the fixed prefix plus the
            ' exception's text. createdPath still holds the file's path for the cleanup step.
            tempPath = ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(3032), SymbolInfo.ResolveProcess(ex))
        End Try

        Try
            ' The two release helpers run again here, each in its own Try block. A stream left
            ' open by an exception above still gets both steps, and a failure in the first does
            ' not skip the second.
            TreeNodeInvoker.ResolveProcess(stream)
        Catch ex As Exception
        End Try

        Try
            WindowSite.ResolveProcess(stream)
        Catch ex As Exception
        End Try

        ' A file that was created but failed or came out short is removed once released.
        If stream IsNot Nothing AndAlso tempPath <> createdPath Then
            FileEditor.DeleteFile(createdPath)
        End If

        ' The local reference is set back to the same field value it started from once the release
        ' steps are done.
        stream = BuilderQueue.addressHandle

        ' Success returns the final candidate path. Each failure branch in this call returns text
        ' that differs from that path.
        Return tempPath
    End Function

    ''' <summary>
    ''' Reads typed values, byte runs, strings and hex patterns from whichever source its
    ''' constructor opened. Position and Length go through the stream behind reader, so after Close
    ''' those members fall back to constants or do nothing.
    ''' </summary>
    Public NotInheritable Class EndianReader
        Private reader As BinaryReader
        Private filePath As String
        Private mode As StreamMode
        ''' <summary>
        ''' Either the opened file or the caller's stream. Close passes it to the release helpers in
        ''' every mode.
        ''' </summary>
        Private baseStream As Stream
        ''' <summary>
        ''' Assigned only by the byte-array constructor. Close releases it alongside baseStream.
        ''' </summary>
        Private bufferStream As System.IO.MemoryStream
        ''' <summary>
        ''' Most reading members test this flag first and return their fallback while it is set.
        ''' Constructors assign it from a constant as their last step after the reader and the first
        ''' Position assignment succeed, and Close assigns it again.
        ''' </summary>
        Private closed As Boolean
        ''' <summary>
        ''' Only the path constructor's failure branch writes a message here; ErrorMessage returns
        ''' it.
        ''' </summary>
        Private lastError As String
        ''' <summary>
        ''' Collects the exceptions that members catch instead of rethrowing. Errors exposes them,
        ''' and Close clears them when asked.
        ''' </summary>
        Private errorList As List(Of Exception)
        ''' <summary>
        ''' Set from the constructor's padding argument. It decides whether SkipPadding moves at all
        ''' and which byte order ReadPointer reads with.
        ''' </summary>
        Private padded As Boolean
        Public Enum StreamMode
            TempFile = 0
            Memory = 1
            Direct = 2
        End Enum
        Public Enum EndianType
            BigEndian = 0
            LittleEndian = 1
        End Enum
        ''' <summary>
        ''' Signature of StringFound. FindAll raises that event with a pattern the first time the
        ''' pattern gets a confirmed hit.
        ''' </summary>
        Public Delegate Sub StringFoundHandler(Key As String)

        ''' <summary>
        ''' Opens the file at path. Every field first gets a default, and then padded is overwritten
        ''' with padding, so its first assignment has no lasting effect. shareAccess only selects
        ''' which of two constant FileMode, FileAccess and FileShare triples the FileStream
        ''' receives.
        ''' </summary>
        Public Sub New(path As String, padding As Boolean, shareAccess As Boolean)
            reader = PackageFactory.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(8604), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(8608) <> 0
            lastError = TextFileAttribute.addressHandle
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(8612) <> 0
            padded = padding
            ' errorList was just created, so this call clears a list that is still empty. The
            ' three constructors share this step.
            ClearErrors()
            mode = CType(TextFileInvoker.ResolveProcess(8616), StreamMode)
            filePath = path
            Try
                If shareAccess Then
                    baseStream = New System.IO.FileStream(path, CType(TextFileInvoker.ResolveProcess(8620), FileMode), CType(TextFileInvoker.ResolveProcess(8624), FileAccess), CType(TextFileInvoker.ResolveProcess(8628), FileShare))
                Else
                    baseStream = New System.IO.FileStream(path, CType(TextFileInvoker.ResolveProcess(8632), FileMode), CType(TextFileInvoker.ResolveProcess(8636), FileAccess), CType(TextFileInvoker.ResolveProcess(8640), FileShare))
                End If
                reader = New BinaryReader(baseStream)
                ' Position is assigned before closed gets its final value, so the setter's closed
                ' test sees the value assigned from a constant earlier in the constructor.
                Position = TextFileInvoker.ResolveProcess(8644)
                closed = TextFileInvoker.ResolveProcess(8648) <> 0
            Catch ex As Exception
                ' A failed open records the exception, copies its text into lastError, and runs
                ' Close with a constant flag.
                DomainCollection.ResolveProcess(errorList, ex)
                lastError = SymbolInfo.ResolveProcess(ex)
                Close(TextFileInvoker.ResolveProcess(8652) <> 0)
            End Try
        End Sub

        ''' <summary>
        ''' Wraps a caller's stream. Close hands baseStream to the same release helpers as in the
        ''' other modes, so closing the reader also reaches the caller's stream. Unlike the path
        ''' constructor, a failure here leaves lastError untouched.
        ''' </summary>
        Public Sub New(stream As Stream, padding As Boolean)
            reader = PackageFactory.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(8656), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(8660) <> 0
            lastError = TextFileAttribute.addressHandle
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(8664) <> 0
            padded = padding
            ClearErrors()
            mode = CType(TextFileInvoker.ResolveProcess(8668), StreamMode)
            baseStream = stream
            Try
                reader = New BinaryReader(stream)
                Position = TextFileInvoker.ResolveProcess(8672)
                closed = TextFileInvoker.ResolveProcess(8676) <> 0
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
                Close(TextFileInvoker.ResolveProcess(8680) <> 0)
            End Try
        End Sub

        ''' <summary>
        ''' Reads from a new MemoryStream. After a positioning call, a helper receives the buffer,
        ''' data and a count taken from data. Another helper then runs on the buffer before the
        ''' BinaryReader is created, so later reads work on the buffer and not on the array itself.
        ''' </summary>
        Public Sub New(data() As Byte, padding As Boolean)
            reader = PackageFactory.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(8684), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(8688) <> 0
            lastError = TextFileAttribute.addressHandle
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(8692) <> 0
            padded = padding
            ClearErrors()
            mode = CType(TextFileInvoker.ResolveProcess(8696), StreamMode)
            Try
                bufferStream = New System.IO.MemoryStream
                PathStack.ResolveProcess(bufferStream, TextFileInvoker.ResolveProcess(8700))
                StubEditor.ResolveProcess(bufferStream, data, TextFileInvoker.ResolveProcess(8704), CInt(RegistryEditor.ResolveProcess(data)))
                VectorDesigner.ResolveProcess(bufferStream)
                reader = New BinaryReader(bufferStream)
                Position = TextFileInvoker.ResolveProcess(8708)
                closed = TextFileInvoker.ResolveProcess(8712) <> 0
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
                Close(TextFileInvoker.ResolveProcess(8716) <> 0)
            End Try
        End Sub
        Public ReadOnly Property IsPadded As Boolean
            Get
                Return padded
            End Get
        End Property
        ''' <summary>
        ''' Moves forward by a fixed count only when padded is set; otherwise Position stays where
        ''' it is.
        ''' </summary>
        Public Sub SkipPadding()
            If padded Then Skip(TextFileInvoker.ResolveProcess(8112))
        End Sub
        ''' <summary>
        ''' Reads a 32-bit pointer and checks it against two bounds. When useFallback is set and
        ''' fallback is not the sentinel constant, nothing is read: a fixed count is skipped and
        ''' fallback is returned as an Integer. Otherwise padded picks the byte order passed to
        ''' ReadInt32.
        ''' </summary>
        Public Function ReadPointer(Optional fallback As Long = -1, Optional useFallback As Boolean = False, Optional skipCheck As Boolean = False) As Integer
            If useFallback Then
                If fallback <> TextFileInvoker.ResolveProcess(8116) Then
                    Skip(TextFileInvoker.ResolveProcess(8120))
                    Return CInt(fallback)
                End If
            End If

            Dim value As Integer = TextFileInvoker.ResolveProcess(8124)
            If padded Then
                value = ReadInt32(CType(TextFileInvoker.ResolveProcess(8128), EndianType))
            Else
                value = ReadInt32(CType(TextFileInvoker.ResolveProcess(8132), EndianType))
            End If

            ' Range check. A value below the lower bound, or at or above the upper bound, is
            ' replaced with fallback when fallback is not the sentinel; otherwise the pointer is
            ' marked invalid. For example, an out-of-range value with any non-sentinel fallback
            ' makes the method return that fallback.
            If Not skipCheck Then
                ' invalid starts from a constant converted through CByte. The sentinel test and
                ' the two bounds then decide whether the throw below runs.
                Dim invalid As Boolean = CByte(TextFileInvoker.ResolveProcess(8136)) <> 0
                If value < TextFileInvoker.ResolveProcess(8140) Then
                    If fallback <> TextFileInvoker.ResolveProcess(8144) Then
                        value = CInt(fallback)
                    Else
                        invalid = CByte(TextFileInvoker.ResolveProcess(8148)) <> 0
                    End If
                ElseIf value >= TextFileInvoker.ResolveProcess(8152) Then
                    If fallback <> TextFileInvoker.ResolveProcess(8156) Then
                        value = CInt(fallback)
                    Else
                        invalid = CByte(TextFileInvoker.ResolveProcess(8160)) <> 0
                    End If
                End If

                ' Unlike the other read members, an invalid pointer is thrown rather than put in
                ' errorList. The exception's message includes an offset, Position times a
                ' constant, and the padded flag. A failure inside ReadInt32 returns that method's
                ' fallback value, which then goes through this same check.
                If invalid Then
                    Dim message As String = BitmapStack.ResolveProcess(15332)
                    Dim offset As Long = Position * TextFileInvoker.ResolveProcess(8164)
                    Throw StoreScope.ResolveProcess(MemorySite.ResolveProcess(message, ResourceInvoker.ResolveProcess(offset), BitmapStack.ResolveProcess(15369), DialogScope.ResolveProcess(padded)))
                End If
            End If

            Return value
        End Function
        ''' <summary>
        ''' Each release step sits in its own Try, so a failure in one does not skip the rest;
        ''' reader, baseStream and bufferStream may be unset depending on the constructor. The
        ''' default keeps errorList so Errors can still be read after closing, whereas
        ''' EndianWriter.Close clears it by default.
        ''' </summary>
        Public Sub Close(Optional resetErrors As Boolean = False)
            Try
                TextFileOptions.ResolveProcess(reader)
            Catch ex As Exception
            End Try
            Try
                TreeNodeInvoker.ResolveProcess(baseStream)
            Catch ex As Exception
            End Try
            Try
                TreeNodeInvoker.ResolveProcess(bufferStream)
            Catch ex As Exception
            End Try
            Try
                WindowSite.ResolveProcess(bufferStream)
            Catch ex As Exception
            End Try
            closed = TextFileInvoker.ResolveProcess(8168) <> 0
            If resetErrors Then ClearErrors()
        End Sub
        Public Sub ClearErrors()
            PcitureCollection.ResolveProcess(errorList)
        End Sub
        ''' <summary>
        ''' Flushes the stream behind reader only while the reader is open. A failure goes to
        ''' errorList.
        ''' </summary>
        Public Sub Flush()
            Try
                If Not closed Then
                    RegistryTable.ResolveProcess(DeploymentConverter.ResolveProcess(reader))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
        End Sub
        Public ReadOnly Property Errors As Exception()
            Get
                ' A helper builds the array from errorList, so callers receive an Exception array
                ' rather than the list field.
                Return LineEventArgs.ResolveProcess(errorList)
            End Get
        End Property
        Public ReadOnly Property ErrorMessage As String
            Get
                Return lastError
            End Get
        End Property
        Public ReadOnly Property IsClosed As Boolean
            Get
                Return closed
            End Get
        End Property
        ''' <summary>
        ''' Unlike Position, Length has no closed check, so the stream call is attempted even after
        ''' Close. Any exception lands in errorList, and the constant fallback is returned.
        ''' </summary>
        Public ReadOnly Property Length As Long
            Get
                Try
                    Return ClientInfo.ResolveProcess(DeploymentConverter.ResolveProcess(reader))
                Catch ex As Exception
                    DomainCollection.ResolveProcess(errorList, ex)
                End Try
                Return TextFileInvoker.ResolveProcess(8172)
            End Get
        End Property
        ''' <summary>
        ''' While closed, the getter returns a constant and the setter ignores the value. The
        ''' save-and-restore sequences in the search members therefore do nothing after Close
        ''' instead of reaching the stream.
        ''' </summary>
        Public Property Position As Long
            Get
                If Not closed Then
                    Return ActivatorList.ResolveProcess(DeploymentConverter.ResolveProcess(reader))
                Else
                    Return TextFileInvoker.ResolveProcess(8176)
                End If
            End Get
            Set(value As Long)
                If Not closed Then
                    TemplateContext.ResolveProcess(DeploymentConverter.ResolveProcess(reader), value)
                End If
            End Set
        End Property
        ''' <summary>
        ''' Position is restored on both the success path and the failure path. An inner failure is
        ''' added to Errors.
        ''' </summary>
        Public Function ReadAllBytes() As Byte()
            Try
                If Not closed Then
                    Dim savedPosition As Long = Position
                    Try
                        Position = TextFileInvoker.ResolveProcess(8180)
                        ' The length is measured after a first move, and the read starts from
                        ' another fixed position. CInt raises OverflowException for a stream
                        ' longer than Integer.MaxValue bytes, and the inner catch records it.
                        Dim streamLength As Long = ClientInfo.ResolveProcess(DeploymentConverter.ResolveProcess(reader))
                        Position = TextFileInvoker.ResolveProcess(8184)
                        Dim data As Byte() = ReadBytes(CInt(streamLength), CType(TextFileInvoker.ResolveProcess(8188), EndianType))
                        Position = savedPosition
                        Return data
                    Catch ex As Exception
                        DomainCollection.ResolveProcess(errorList, ex)
                    End Try
                    Position = savedPosition
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return ServerConverter.addressHandle
        End Function
        ''' <summary>
        ''' Passes the caller's buffer, index and count to a helper and returns the count it gives
        ''' back. A closed reader or a failure returns a constant instead.
        ''' </summary>
        Public Function Read(ByRef buffer() As Byte, index As Integer, count As Integer) As Integer
            Try
                If Not closed Then
                    Return DriveEventArgs.ResolveProcess(reader, buffer, index, count)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8192)
        End Function
        ''' <summary>
        ''' Reads from the current Position up to endPosition. With Position 100 and endPosition 160
        ''' the count is 60. A count below the constant bound returns the fallback array without
        ''' reading, and a CInt overflow on a very large span goes to errorList.
        ''' </summary>
        Public Function ReadUntil(endPosition As Long) As Byte()
            Try
                If Not closed Then
                    Dim count As Long = endPosition - Position
                    If count >= TextFileInvoker.ResolveProcess(8196) Then
                        Return EmulatorService.ResolveProcess(reader, CInt(count))
                    End If
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return ServerConverter.addressHandle
        End Function
        ''' <summary>
        ''' With byteByByte, each round first skips a fixed amount and then reads a fixed count into
        ''' the list. The loop ends when the list length equals count, or when a read at the end of
        ''' the stream gives nothing.
        ''' </summary>
        Public Function ReadBytes(count As Integer, byteByByte As Boolean) As Byte()
            Try
                If Not closed Then
                    Dim data As Byte() = ServerConverter.addressHandle

                    ' In this mode no byte-order step is applied. The bytes passed over by Skip
                    ' are not part of the result; only the chunks read after each skip are
                    ' appended.
                    If byteByByte Then
                        Dim buffer As List(Of Byte) = WindowLoader.ResolveProcess()
                        While FileLayout.ResolveProcess(buffer) <> count
                            Skip(TextFileInvoker.ResolveProcess(8200))
                            Dim chunk As Byte() = EmulatorService.ResolveProcess(reader, TextFileInvoker.ResolveProcess(8204))
                            ' An empty chunk means the stream gave nothing more, so the loop ends
                            ' with whatever has been collected.
                            If RegistryEditor.ResolveProcess(chunk) = 0 Then Exit While
                            EmulatorEventArgs.ResolveProcess(buffer, chunk)
                            FileEditor.DoEvents()
                        End While
                        Return StreamSet.ResolveProcess(buffer)
                    End If

                    ' Without byteByByte this is a single read of count bytes with no byte-order
                    ' step.
                    data = EmulatorService.ResolveProcess(reader, count)
                    Return data
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return ServerConverter.addressHandle
        End Function
        ''' <summary>
        ''' The default here is LittleEndian, which returns the bytes as read, while the numeric
        ''' readers default to BigEndian. ReadHex, ReadString and the searches pass a byte order
        ''' explicitly.
        ''' </summary>
        Public Function ReadBytes(count As Integer, Optional endian As EndianType = EndianType.LittleEndian) As Byte()
            Try
                If Not closed Then
                    Dim data As Byte() = EmulatorService.ResolveProcess(reader, count)

                    If endian = EndianType.BigEndian Then
                        ' The helper's return value is discarded, so whatever it does to the byte
                        ' order has to happen on data itself.
                        SelectionTree.ResolveProcess(data)
                        Return data
                    End If
                    Return data
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return ServerConverter.addressHandle
        End Function
        Public Function ReadInt32(Optional endian As EndianType = EndianType.BigEndian) As Integer
            Try
                If Not closed Then
                    ' Reads a fixed count of bytes in the chosen order and converts them starting
                    ' at a constant index. Any exception from the read or the conversion is
                    ' recorded, and the fallback below is returned.
                    Return RegistryResolver.ResolveProcess(ReadBytes(TextFileInvoker.ResolveProcess(8208), endian), TextFileInvoker.ResolveProcess(8212))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8216)
        End Function
        Public Function ReadUInt32(Optional endian As EndianType = EndianType.BigEndian) As UInteger
            Try
                If Not closed Then
                    Return ComponentStream.ResolveProcess(ReadBytes(TextFileInvoker.ResolveProcess(8220), endian), TextFileInvoker.ResolveProcess(8224))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            ' The fallback constant is masked to 32 bits before CUInt, so even a negative constant
            ' converts without an OverflowException.
            Return CUInt(TextFileInvoker.ResolveProcess(8228) And &HFFFFFFFFL)
        End Function
        Public Function ReadInt16(Optional endian As EndianType = EndianType.BigEndian) As Short
            Try
                If Not closed Then
                    Return ActivatorResolver.ResolveProcess(ReadBytes(TextFileInvoker.ResolveProcess(8232), endian), TextFileInvoker.ResolveProcess(8236))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return CShort(TextFileInvoker.ResolveProcess(8240))
        End Function
        Public Function ReadUInt16(Optional endian As EndianType = EndianType.BigEndian) As UShort
            Try
                If Not closed Then
                    Return DirectoryResolver.ResolveProcess(ReadBytes(TextFileInvoker.ResolveProcess(8244), endian), TextFileInvoker.ResolveProcess(8248))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            ' The fallback is masked to 16 bits for the same reason as in ReadUInt32.
            Return CUShort(TextFileInvoker.ResolveProcess(8252) And &HFFFF)
        End Function
        Public Function ReadSingle(Optional endian As EndianType = EndianType.BigEndian) As Single
            Try
                If Not closed Then
                    Return PaneList.ResolveProcess(ReadBytes(TextFileInvoker.ResolveProcess(8256), endian), TextFileInvoker.ResolveProcess(8260))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.fa(8264)
        End Function
        Public Function ReadInt64(Optional endian As EndianType = EndianType.BigEndian) As Long
            Try
                If Not closed Then
                    Return ConnectionEventArgs.ResolveProcess(ReadBytes(TextFileInvoker.ResolveProcess(8268), endian), TextFileInvoker.ResolveProcess(8272))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8276)
        End Function
        Public Function ReadByte() As Byte
            Try
                If Not closed Then
                    ' Reads through ReadBytes and indexes the result. If the array is shorter than
                    ' the index, the exception lands in the catch, and the fallback masked to 8
                    ' bits is returned.
                    Return ReadBytes(TextFileInvoker.ResolveProcess(8280), CType(TextFileInvoker.ResolveProcess(8284), EndianType))(TextFileInvoker.ResolveProcess(8288))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return CByte(TextFileInvoker.ResolveProcess(8292) And &HFF)
        End Function
        ''' <summary>
        ''' The hex text comes from ToHex, so it has the same form the search methods normalize
        ''' their patterns to. When nothing is read, or fewer bytes than a constant, the fallback
        ''' string is returned.
        ''' </summary>
        Public Function ReadHex(count As Integer, Optional endian As EndianType = EndianType.LittleEndian) As String
            Try
                If Not closed Then
                    Dim data As Byte() = ReadBytes(count, endian)

                    If data IsNot Nothing Then
                        If CInt(RegistryEditor.ResolveProcess(data)) >= TextFileInvoker.ResolveProcess(8296) Then
                            Return ToHex(data)
                        End If
                    End If
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileAttribute.addressHandle
        End Function
        Public Function ReadString(count As Integer, Optional endian As EndianType = EndianType.LittleEndian) As String
            Try
                If Not closed Then
                    ' Decodes with the encoder from SolutionStream.ResolveProcess, the same source
                    ' WriteString encodes with. The endian argument only reaches ReadBytes.
                    Return AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), ReadBytes(count, endian))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileAttribute.addressHandle
        End Function
        ''' <summary>
        ''' Scans forward one byte at a time for a zero, then rewinds and reads the span in one
        ''' call. For example, starting at 10 with bytes A B C D 0 at offsets 10 to 14, the zero is
        ''' read at 14, so Position and endPosition become 15. Five bytes from 10 are then decoded,
        ''' terminator included, and the text goes through a helper with a fixed string and an empty
        ''' replacement.
        ''' </summary>
        Public Function ReadNullTerminatedString() As String
            Dim startPosition As Long = TextFileInvoker.ResolveProcess(8300)
            Try
                If Not closed Then
                    startPosition = Position
                    Dim endPosition As Long = TextFileInvoker.ResolveProcess(8304)
                    ' The loop bound is computed once from Length - Position, so the scan is
                    ' capped at the bytes that remained when it started.
                    For i As Integer = TextFileInvoker.ResolveProcess(8308) To CInt(Length - Position) Step TextFileInvoker.ResolveProcess(8312)
                        If ReadByte() = 0 Then
                            endPosition = Position
                            Exit For
                        End If
                        FileEditor.DoEvents()
                    Next
                    Position = startPosition
                    Return SelectionContext.ResolveProcess(ReadString(CInt(endPosition - Position), CType(TextFileInvoker.ResolveProcess(8316), EndianType)), BitmapStack.ResolveProcess(1466), "")
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Try
                ' On failure, Position goes back to the start only if the start was captured; the
                ' comparison with the initial constant detects that.
                If startPosition <> TextFileInvoker.ResolveProcess(8320) Then Position = startPosition
            Catch ex As Exception
            End Try
            Return TextFileAttribute.addressHandle
        End Function
        ''' <summary>
        ''' The bytes are read in a fixed order, and endian then chooses the decoder rather than
        ''' swapping bytes.
        ''' </summary>
        Public Function ReadUnicodeString(count As Integer, endian As EndianType) As String
            Try
                If Not closed Then
                    Dim data As Byte() = ReadBytes(count, CType(TextFileInvoker.ResolveProcess(8324), EndianType))
                    If endian = EndianType.BigEndian Then Return AspectTable.ResolveProcess(PartitionSettings.ResolveProcess(), data)
                    Return AspectTable.ResolveProcess(PluginQueue.ResolveProcess(), data)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileAttribute.addressHandle
        End Function
        ''' <summary>
        ''' Finds the terminator by reading fixed-size hex pieces at successive positions and
        ''' comparing each with a fixed text. On a miss, byteCount and scanPosition both advance by
        ''' constants. On a hit, byteCount gets a final constant added and is scaled through Decimal
        ''' and two helpers. The whole run is then read from startPosition in one call.
        ''' </summary>
        Public Function ReadNullTerminatedUnicodeString(endian As EndianType) As String
            Try
                If Not closed Then
                    Dim startPosition As Long = Position
                    Dim scanPosition As Long = Position
                    Dim byteCount As Integer = TextFileInvoker.ResolveProcess(8328)

                    While True
                        Try
                            Position = scanPosition
                            If PluginProvider.ResolveProcess(ReadHex(TextFileInvoker.ResolveProcess(8332), CType(TextFileInvoker.ResolveProcess(8336), EndianType)), BitmapStack.ResolveProcess(15402), TextFileInvoker.ResolveProcess(8340) <> 0) = 0 Then
                                byteCount += TextFileInvoker.ResolveProcess(8344)
                                byteCount = ResourceCollection.ResolveProcess(ActionCollection.ResolveProcess(New Decimal(byteCount * TextFileInvoker.ResolveProcess(8348))))
                                Exit While
                            End If
                            byteCount += TextFileInvoker.ResolveProcess(8352)
                            scanPosition += TextFileInvoker.ResolveProcess(8356)
                        Catch ex As Exception
                            Exit While
                        End Try
                        FileEditor.DoEvents()
                    End While

                    Position = startPosition
                    Dim data As Byte() = ReadBytes(byteCount, CType(TextFileInvoker.ResolveProcess(8360), EndianType))

                    If endian = EndianType.BigEndian Then Return AspectTable.ResolveProcess(PartitionSettings.ResolveProcess(), data)
                    Return AspectTable.ResolveProcess(PluginQueue.ResolveProcess(), data)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileAttribute.addressHandle
        End Function
        Public Event StringFound As StringFoundHandler
        ''' <summary>
        ''' Searches the rest of the stream once for several hex patterns and returns, for each
        ''' confirmed pattern, the positions of its hits. Patterns go through the same two helper
        ''' calls ToHex applies. They are then placed in a SortedDictionary, so the lookup is walked
        ''' in key order.
        ''' </summary>
        Public Function FindAll(patterns() As String) As Dictionary(Of String, List(Of Long))
            Dim results As Dictionary(Of String, List(Of Long)) = RegistryService.ResolveProcess()

            Try
                If Not closed Then
                    Dim startPosition As Long = Position
                    Dim lookup As SortedDictionary(Of Integer, String) = DockingPaneManager.ResolveProcess()

                    For Each pattern As String In patterns
                        pattern = SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(pattern, BitmapStack.ResolveProcess(2254), ""), BitmapStack.ResolveProcess(2257), "")
                        ' The lookup is keyed by pattern length. When a length is already taken,
                        ' the pattern goes into the first free key in the probed range above it.
                        If BookmarkDictionary.ResolveProcess(lookup, ReferenceType.ResolveProcess(pattern)) Then
                            For offset As Integer = TextFileInvoker.ResolveProcess(8368) To TextFileInvoker.ResolveProcess(8376) Step TextFileInvoker.ResolveProcess(8372)
                                ' If every key in the probed range is already taken, no entry is
                                ' added for this pattern, and it is never searched.
                                If Not BookmarkDictionary.ResolveProcess(lookup, ReferenceType.ResolveProcess(pattern) + offset) Then
                                    ComponentContext.ResolveProcess(lookup, ReferenceType.ResolveProcess(pattern) + offset, pattern)
                                    Exit For
                                End If
                                FileEditor.DoEvents()
                            Next
                        Else
                            ComponentContext.ResolveProcess(lookup, ReferenceType.ResolveProcess(pattern), pattern)
                        End If
                        FileEditor.DoEvents()
                    Next

                    While True
                        ' Chunks have a constant size, trimmed to what remains before Length.
                        Dim chunkSize As Long = TextFileInvoker.ResolveProcess(8384)
                        If Position + chunkSize > Length Then chunkSize = Length - Position
                        Dim chunkStart As Long = Position
                        Dim chunk As String = ReadHex(CInt(chunkSize), CType(TextFileInvoker.ResolveProcess(8388), EndianType))

                        If Not AddinProvider.ResolveProcess(chunk) Then
                            For Each entry As KeyValuePair(Of Integer, String) In lookup
                                If PcitureResolver.ResolveProcess(chunk, PackageOptions.ResolveProcess(entry)) Then
                                    ' The checked position is the chunk's start plus the match's
                                    ' hex index and a term from the pattern length, each
                                    ' integer-divided by a constant.
                                    Dim foundPosition As Long = chunkStart + BuilderOptions.ResolveProcess(chunk, PackageOptions.ResolveProcess(entry)) \ TextFileInvoker.ResolveProcess(8392) + ReferenceType.ResolveProcess(PackageOptions.ResolveProcess(entry)) \ TextFileInvoker.ResolveProcess(8396)
                                    Dim savedPosition As Long = Position
                                    Position = foundPosition
                                    ' A hit counts only when the byte at foundPosition is
                                    ' non-zero. Position is saved and restored around this read,
                                    ' so the chunk loop continues from where it was.
                                    If ReadByte() <> 0 Then
                                        ' A pattern's first confirmed hit creates its list and
                                        ' raises StringFound; later hits are only appended to that
                                        ' list.
                                        If StreamTable.ResolveProcess(results, PackageOptions.ResolveProcess(entry)) Then
                                            WindowService.ResolveProcess(QueueStack.ResolveProcess(results, PackageOptions.ResolveProcess(entry)), foundPosition)
                                        Else
                                            ReferenceSet.ResolveProcess(results, PackageOptions.ResolveProcess(entry), ActionDictionary.ResolveProcess())
                                            WindowService.ResolveProcess(QueueStack.ResolveProcess(results, PackageOptions.ResolveProcess(entry)), foundPosition)
                                            RaiseEvent StringFound(PackageOptions.ResolveProcess(entry))
                                        End If
                                    End If
                                    Position = savedPosition
                                End If
                                FileEditor.DoEvents()
                            Next
                            ' After a chunk, Position steps back by an amount derived from the
                            ' length of one lookup entry, so a match straddling two chunks is seen
                            ' again in the next one. The step back is skipped when the chunk is
                            ' not larger than that amount.
                            If chunkSize > ReferenceType.ResolveProcess(OutlineSite.ResolveProcess(lookup).ElementAtOrDefault(TextFileInvoker.ResolveProcess(8400))) \ TextFileInvoker.ResolveProcess(8404) Then
                                Position = Position - ReferenceType.ResolveProcess(OutlineSite.ResolveProcess(lookup).ElementAtOrDefault(TextFileInvoker.ResolveProcess(8408))) \ TextFileInvoker.ResolveProcess(8412)
                            End If
                        End If

                        chunk = TextFileAttribute.addressHandle
                        ' The scan ends below the start, at or past Length, or when a helper's
                        ' count of results equals patterns.Count(). In the last case, positions
                        ' are collected only up to the chunk where the last pattern first gets a
                        ' confirmed hit.
                        If Position < TextFileInvoker.ResolveProcess(8416) Then Exit While
                        If Position >= Length Then Exit While
                        If FileTable.ResolveProcess(results) = patterns.Count() Then Exit While
                        FileEditor.DoEvents()
                    End While

                    ' Position is restored on the normal path. After an exception it stays
                    ' wherever the scan stopped.
                    Position = startPosition
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return results
        End Function
        ''' <summary>
        ''' Returns the stream offset of the first hit from the current Position, or a constant when
        ''' there is no hit or the reader is closed. Chunks are raised to a floor derived from the
        ''' pattern length and trimmed at Length.
        ''' </summary>
        Public Function SearchHex(pattern As String) As Long
            Try
                If Not closed Then
                    Dim startPosition As Long = Position
                    pattern = SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(pattern, BitmapStack.ResolveProcess(2254), ""), BitmapStack.ResolveProcess(2257), "")

                    Dim foundPosition As Long = TextFileInvoker.ResolveProcess(8420)
                    While True
                        Dim chunkSize As Long = TextFileInvoker.ResolveProcess(8424)
                        If chunkSize < ReferenceType.ResolveProcess(pattern) \ TextFileInvoker.ResolveProcess(8428) Then chunkSize = ReferenceType.ResolveProcess(pattern) \ TextFileInvoker.ResolveProcess(8432)
                        If Position + chunkSize > Length Then chunkSize = Length - Position

                        Dim chunkStart As Long = Position
                        Dim chunk As String = ReadHex(CInt(chunkSize), CType(TextFileInvoker.ResolveProcess(8436), EndianType))
                        If Not AddinProvider.ResolveProcess(chunk) Then
                            If PcitureResolver.ResolveProcess(chunk, pattern) Then
                                ' chunkStart plus the hex index divided by a constant gives the
                                ' stream offset of the match.
                                foundPosition = chunkStart + BuilderOptions.ResolveProcess(chunk, pattern) \ TextFileInvoker.ResolveProcess(8440)
                                Exit While
                            End If
                            ' On a miss, Position backs up by an amount derived from the pattern,
                            ' so a match that crosses a chunk boundary is read whole in the next
                            ' chunk.
                            If chunkSize > ReferenceType.ResolveProcess(pattern) \ TextFileInvoker.ResolveProcess(8444) Then Position = Position - ReferenceType.ResolveProcess(pattern) \ TextFileInvoker.ResolveProcess(8448)
                        End If

                        chunk = TextFileAttribute.addressHandle
                        If Position < TextFileInvoker.ResolveProcess(8452) Then Exit While
                        If Position >= Length Then Exit While
                        FileEditor.DoEvents()
                    End While

                    Position = startPosition
                    ' A found position is returned only when it is above the constant; otherwise
                    ' control falls to the fallback.
                    If foundPosition > TextFileInvoker.ResolveProcess(8456) Then Return foundPosition
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8460)
        End Function
        ''' <summary>
        ''' The stream from the current Position is read in fixed-size chunks, and each chunk's
        ''' offset is its index times the size plus the start. Each chunk but the last reads on by
        ''' the pattern's length, so a match across a chunk boundary is seen. The last chunk takes
        ''' whatever remains.
        ''' </summary>
        Public Function SearchHexChunked(pattern As String) As Long
            Try
                If Not closed Then
                    pattern = SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(pattern, BitmapStack.ResolveProcess(2254), ""), BitmapStack.ResolveProcess(2257), "")

                    Dim startPosition As Long = Position
                    Dim chunkSize As Integer = TextFileInvoker.ResolveProcess(8464)
                    If Length - startPosition > chunkSize Then
                        ' lastChunk is the truncated quotient of the remaining length by
                        ' chunkSize. For example, a remaining length of 2.5 chunks gives lastChunk
                        ' 2, and that final index reads whatever is left.
                        Dim lastChunk As Integer = CInt(Fix(ConfigSite.ResolveProcess((Length - startPosition) / chunkSize)))
                        For i As Integer = TextFileInvoker.ResolveProcess(8468) To lastChunk Step TextFileInvoker.ResolveProcess(8488)
                            ' A chunk's start is its index times chunkSize plus startPosition, so
                            ' chunk 3 starts 3 × chunkSize bytes past the start.
                            Position = chunkSize * i + startPosition

                            If i = lastChunk Then
                                Dim chunk As String = ReadHex(CInt(Length - Position), CType(TextFileInvoker.ResolveProcess(8472), EndianType))
                                If PcitureResolver.ResolveProcess(chunk, pattern) Then
                                    Position = startPosition
                                    Dim foundPosition As Long = BuilderOptions.ResolveProcess(chunk, pattern) \ TextFileInvoker.ResolveProcess(8476) + chunkSize * i + startPosition
                                    chunk = TextFileAttribute.addressHandle
                                    Return foundPosition
                                End If
                            Else
                                ' The extra read is the pattern's character count integer-divided
                                ' by 2, so a 12-character pattern adds 6 bytes to this read.
                                Dim chunk As String = ReadHex(chunkSize + ReferenceType.ResolveProcess(pattern) \ 2, CType(TextFileInvoker.ResolveProcess(8480), EndianType))
                                If PcitureResolver.ResolveProcess(chunk, pattern) Then
                                    Position = startPosition
                                    ' The result is the hex index divided by a constant, plus the
                                    ' chunk's start computed the same way as Position above.
                                    Dim foundPosition As Long = BuilderOptions.ResolveProcess(chunk, pattern) \ TextFileInvoker.ResolveProcess(8484) + chunkSize * i + startPosition
                                    chunk = TextFileAttribute.addressHandle
                                    Return foundPosition
                                End If
                            End If
                            FileEditor.DoEvents()
                        Next
                    Else
                        ' When no more than one chunk is left, everything remaining is read and
                        ' searched at once.
                        Dim chunk As String = ReadHex(CInt(Length - startPosition), CType(TextFileInvoker.ResolveProcess(8492), EndianType))
                        If PcitureResolver.ResolveProcess(chunk, pattern) Then
                            Position = startPosition
                            Return BuilderOptions.ResolveProcess(chunk, pattern) \ TextFileInvoker.ResolveProcess(8496) + startPosition
                        End If
                    End If

                    Position = startPosition
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8500)
        End Function
        ''' <summary>
        ''' A relative move through Position. A negative count moves backward, and a closed reader
        ''' ignores the call.
        ''' </summary>
        Public Sub Skip(count As Integer)
            Position = Position + count
        End Sub
        ''' <summary>
        ''' Looks for pattern from startPosition, or from the current Position when startPosition
        ''' equals the sentinel constant, and reports the hit through foundPosition. Each path that
        ''' returns a hit restores Position first.
        ''' </summary>
        Public Function TryFind(pattern As String, ByRef foundPosition As Long, Optional searchBackward As Boolean = False, Optional startPosition As Long = -1) As Boolean
            Try
                Dim savedPosition As Long = Position
                If Not closed Then
                    Try
                        If startPosition <> TextFileInvoker.ResolveProcess(8504) Then Position = startPosition
                        Dim scanPosition As Long
                        ' Backward search: a piece at scanPosition, sized from the pattern length,
                        ' is compared with pattern, and scanPosition steps back by a constant
                        ' until they match. An exception leaves through the empty catch below;
                        ' Position is then restored and the fallback result is returned.
                        If searchBackward Then
                            scanPosition = Position
                            While True
                                Position = scanPosition
                                If PluginProvider.ResolveProcess(ReadHex(CInt(Fix(ConfigSite.ResolveProcess(ReferenceType.ResolveProcess(pattern) / TextFileInvoker.fb(8508)))), CType(TextFileInvoker.ResolveProcess(8516), EndianType)), pattern, TextFileInvoker.ResolveProcess(8520) <> 0) = 0 Then Exit While
                                scanPosition = scanPosition - TextFileInvoker.ResolveProcess(8524)
                                FileEditor.DoEvents()
                            End While
                            Position = savedPosition
                            foundPosition = scanPosition
                            Return TextFileInvoker.ResolveProcess(8528) <> 0
                        End If

                        ' Forward search reads all remaining bytes as hex. A CInt overflow on a
                        ' very long stream is swallowed by the inner catch.
                        Dim data As String = ReadHex(CInt(Length - Position), CType(TextFileInvoker.ResolveProcess(8532), EndianType))
                        If PcitureResolver.ResolveProcess(data, pattern) Then
                            ' When a second check on data and pattern is true, foundPosition is
                            ' set to a constant instead of being computed.
                            If Toolbar.ResolveProcess(data, pattern) Then
                                Position = savedPosition
                                foundPosition = TextFileInvoker.ResolveProcess(8536)
                                Return TextFileInvoker.ResolveProcess(8540) <> 0
                            End If
                            Position = savedPosition
                            ' foundPosition is the hex index divided by a constant, with no start
                            ' offset added. It therefore counts from where the read began, not
                            ' from the stream's start.
                            foundPosition = CLng(Fix(ConfigSite.ResolveProcess(ConfigSite.ResolveProcess(BuilderOptions.ResolveProcess(data, pattern) / TextFileInvoker.fb(8544)))))
                            Return TextFileInvoker.ResolveProcess(8552) <> 0
                        End If
                    Catch ex As Exception
                    End Try
                End If
                Position = savedPosition
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            foundPosition = TextFileInvoker.ResolveProcess(8556)
            Return TextFileInvoker.ResolveProcess(8560) <> 0
        End Function
        ''' <summary>
        ''' Collects the hits of pattern in the rest of the stream. Each search resumes at the
        ''' previous hit's index plus the pattern length, so overlapping matches are skipped. As in
        ''' TryFind, positions count from where the read began.
        ''' </summary>
        Public Function TryFindAll(pattern As String, ByRef positions() As Long) As Boolean
            Try
                Dim savedPosition As Long = Position
                If Not closed Then
                    Try
                        Dim data As String = ReadHex(CInt(Length - Position), CType(TextFileInvoker.ResolveProcess(8564), EndianType))
                        If PcitureResolver.ResolveProcess(data, pattern) Then
                            Dim found As List(Of Long) = ActionDictionary.ResolveProcess()

                            Dim searchIndex As Integer = TextFileInvoker.ResolveProcess(8568)
                            While True
                                Try
                                    Dim index As Integer = MethodLayout.ResolveProcess(data, pattern, searchIndex)
                                    searchIndex = index + ReferenceType.ResolveProcess(pattern)
                                    ' The loop stops when the index is not above the constant,
                                    ' when a converted position is already in the list, or on any
                                    ' exception.
                                    If index > TextFileInvoker.ResolveProcess(8572) Then
                                        If Not OptionsResolver.ResolveProcess(found, CLng(Fix(ConfigSite.ResolveProcess(index / TextFileInvoker.fb(8576))))) Then
                                            WindowService.ResolveProcess(found, CLng(Fix(ConfigSite.ResolveProcess(index / TextFileInvoker.fb(8584)))))
                                        Else
                                            Exit While
                                        End If
                                    Else
                                        Exit While
                                    End If
                                Catch ex As Exception
                                    Exit While
                                End Try
                                FileEditor.DoEvents()
                            End While

                            ' positions is filled only when the count of hits reaches the
                            ' constant. Otherwise positions is set to Nothing and the fallback
                            ' result is returned.
                            If NetworkQueue.ResolveProcess(found) >= TextFileInvoker.ResolveProcess(8592) Then
                                Position = savedPosition
                                positions = ServerSet.ResolveProcess(found)
                                Return TextFileInvoker.ResolveProcess(8596) <> 0
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If
                Position = savedPosition
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            positions = Nothing
            Return TextFileInvoker.ResolveProcess(8600) <> 0
        End Function
        Private Function ToHex(data() As Byte) As String
            ' The helper's hex text goes through SelectionContext with the same fixed string and
            ' empty replacement that the search patterns get, so chunk text and patterns are
            ' compared in one form.
            Return SelectionContext.ResolveProcess(XmlFileTree.ResolveProcess(data), BitmapStack.ResolveProcess(2254), "")
        End Function
    End Class

    ''' <summary>
    ''' Writes typed values, byte runs and strings to a temp file, a named file, a caller's stream
    ''' or a MemoryStream. The fields mirror EndianReader's, with deleteOnClose added to tie a temp
    ''' file's lifetime to Close and ToArray.
    ''' </summary>
    Public NotInheritable Class EndianWriter
        Private writer As BinaryWriter
        Private filePath As String
        Private mode As StreamMode
        Private baseStream As Stream
        Private bufferStream As System.IO.MemoryStream
        Private closed As Boolean
        ''' <summary>
        ''' When set, Close removes filePath after releasing the streams. ToArray sets it again for
        ''' the replacement file it opens.
        ''' </summary>
        Private deleteOnClose As Boolean
        Private errorList As List(Of Exception)
        Private padded As Boolean
        Public Enum StreamMode
            TempFile = 0
            Memory = 1
            Direct = 2
        End Enum
        Public Enum EndianType
            BigEndian = 0
            LittleEndian = 1
        End Enum

        ''' <summary>
        ''' useTempFile selects a pre-sized temp file that receives data; otherwise data goes into a
        ''' new MemoryStream.
        ''' </summary>
        Public Sub New(padding As Boolean, useTempFile As Boolean, data() As Byte)
            writer = BookmarkLoader.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(9048), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(9052) <> 0
            deleteOnClose = TextFileInvoker.ResolveProcess(9056) <> 0
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(9060) <> 0
            padded = padding
            ClearErrors()

            closed = TextFileInvoker.ResolveProcess(9064) <> 0
            If useTempFile Then
                mode = CType(TextFileInvoker.ResolveProcess(9068), StreamMode)
                deleteOnClose = TextFileInvoker.ResolveProcess(9072) <> 0

                ' CreateTempFile is asked for a file of exactly data's length in bytes.
                Dim tempPath As String = EndianIO.CreateTempFile(CLng(CInt(RegistryEditor.ResolveProcess(data))))
                ' When the result matches CreateTempFile's error prefix, a helper splits it on a
                ' fixed character, and one piece becomes the message of the recorded exception.
                ' The writer then closes and returns before filePath is assigned.
                If Toolbar.ResolveProcess(tempPath, BitmapStack.ResolveProcess(3032)) Then
                    DomainCollection.ResolveProcess(errorList, New Exception(IconSite.ResolveProcess(tempPath, New Char() {ChrW(TextFileInvoker.ResolveProcess(9084))})(TextFileInvoker.ResolveProcess(9088))))
                    Close(TextFileInvoker.ResolveProcess(9092) <> 0)
                    Return
                End If
                filePath = tempPath

                Try
                    ' After opening, the stream is positioned and handed with data to a helper. It
                    ' then passes through the same helper Flush uses and is positioned again
                    ' before the BinaryWriter is created.
                    baseStream = New System.IO.FileStream(filePath, CType(TextFileInvoker.ResolveProcess(9096), FileMode), CType(TextFileInvoker.ResolveProcess(9100), FileAccess), CType(TextFileInvoker.ResolveProcess(9104), FileShare))
                    TemplateContext.ResolveProcess(baseStream, TextFileInvoker.ResolveProcess(9108))
                    SolutionTable.ResolveProcess(baseStream, data, TextFileInvoker.ResolveProcess(9112), CInt(RegistryEditor.ResolveProcess(data)))
                    RegistryTable.ResolveProcess(baseStream)
                    TemplateContext.ResolveProcess(baseStream, TextFileInvoker.ResolveProcess(9116))
                    writer = New BinaryWriter(baseStream)
                    Position = TextFileInvoker.ResolveProcess(9120)
                    closed = TextFileInvoker.ResolveProcess(9124) <> 0
                Catch ex As Exception
                    DomainCollection.ResolveProcess(errorList, ex)
                    Close(TextFileInvoker.ResolveProcess(9128) <> 0)
                End Try
            Else
                padded = padding
                ClearErrors()

                mode = CType(TextFileInvoker.ResolveProcess(9132), StreamMode)
                deleteOnClose = TextFileInvoker.ResolveProcess(9136) <> 0
                Try
                    ' Feeds data into a new buffer the same way the reader's byte-array
                    ' constructor does, then makes one more positioning call before the writer is
                    ' created.
                    bufferStream = New System.IO.MemoryStream
                    PathStack.ResolveProcess(bufferStream, TextFileInvoker.ResolveProcess(9140))
                    StubEditor.ResolveProcess(bufferStream, data, TextFileInvoker.ResolveProcess(9144), CInt(RegistryEditor.ResolveProcess(data)))
                    VectorDesigner.ResolveProcess(bufferStream)
                    PathStack.ResolveProcess(bufferStream, TextFileInvoker.ResolveProcess(9148))
                    writer = New BinaryWriter(bufferStream)
                    Position = TextFileInvoker.ResolveProcess(9152)
                    closed = TextFileInvoker.ResolveProcess(9156) <> 0
                Catch ex As Exception
                    DomainCollection.ResolveProcess(errorList, ex)
                    Close(TextFileInvoker.ResolveProcess(9160) <> 0)
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Without data, the temp path is built inline in the same way CreateTempFile builds it.
        ''' This path has no existence retry and no pre-sizing. Folder errors are ignored, while
        ''' open errors go to errorList.
        ''' </summary>
        Public Sub New(padding As Boolean, useTempFile As Boolean)
            writer = BookmarkLoader.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(9164), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(9168) <> 0
            deleteOnClose = TextFileInvoker.ResolveProcess(9172) <> 0
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(9176) <> 0

            If useTempFile Then
                padded = padding
                ClearErrors()

                mode = CType(TextFileInvoker.ResolveProcess(9180), StreamMode)
                deleteOnClose = TextFileInvoker.ResolveProcess(9184) <> 0

                filePath = DomainAttribute.ResolveProcess()
                ' As in CreateTempFile, only the text of the base path is kept; the file at it is
                ' removed at once.
                FileEditor.DeleteFile(filePath)
                Try
                    Dim generator As New FileEditor.ActivityStack()
                    Dim randomName As String = FileEditor.BytesToHex(generator.ComputeHash(ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), ConditionEditor.ResolveProcess(FunctionQueue.ResolveProcess(ImageInfo.ResolveProcess(Project.ResolveProcess)), PcitureSet.ResolveProcess())), CByte(TextFileInvoker.ResolveProcess(9188))))

                    filePath = SelectionContext.ResolveProcess(filePath, BitmapStack.ResolveProcess(2909), ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(2920), randomName))

                    Try
                        Dim folder As String = SelectionContext.ResolveProcess(SelectionSettings.ResolveProcess(MenuItemManager.ResolveProcess(), BitmapStack.ResolveProcess(1300), randomName), BitmapStack.ResolveProcess(2678), BitmapStack.ResolveProcess(1300))
                        If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folder) Then ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folder)
                    Catch ex As Exception
                    End Try

                    baseStream = New System.IO.FileStream(filePath, CType(TextFileInvoker.ResolveProcess(9192), FileMode), CType(TextFileInvoker.ResolveProcess(9196), FileAccess), CType(TextFileInvoker.ResolveProcess(9200), FileShare))
                    writer = New BinaryWriter(baseStream)
                    Position = TextFileInvoker.ResolveProcess(9204)
                    closed = TextFileInvoker.ResolveProcess(9208) <> 0
                Catch ex As Exception
                    DomainCollection.ResolveProcess(errorList, ex)
                    Close(TextFileInvoker.ResolveProcess(9212) <> 0)
                End Try
            Else
                padded = padding
                ClearErrors()

                mode = CType(TextFileInvoker.ResolveProcess(9216), StreamMode)
                deleteOnClose = TextFileInvoker.ResolveProcess(9220) <> 0

                Try
                    bufferStream = New System.IO.MemoryStream
                    PathStack.ResolveProcess(bufferStream, TextFileInvoker.ResolveProcess(9224))
                    writer = New BinaryWriter(bufferStream)
                    Position = TextFileInvoker.ResolveProcess(9228)
                    closed = TextFileInvoker.ResolveProcess(9232) <> 0
                Catch ex As Exception
                    DomainCollection.ResolveProcess(errorList, ex)
                    Close(TextFileInvoker.ResolveProcess(9236) <> 0)
                End Try
            End If
        End Sub
        ''' <summary>
        ''' Uses the three-argument FileStream constructor, so sharing is left to the framework
        ''' default instead of a constant. deleteOnClose comes from a constant, as it does in the
        ''' other modes.
        ''' </summary>
        Public Sub New(path As String, padding As Boolean)
            writer = BookmarkLoader.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(9240), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(9244) <> 0
            deleteOnClose = TextFileInvoker.ResolveProcess(9248) <> 0
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(9252) <> 0

            padded = padding
            ClearErrors()

            mode = CType(TextFileInvoker.ResolveProcess(9256), StreamMode)
            filePath = path
            deleteOnClose = TextFileInvoker.ResolveProcess(9260) <> 0

            Try
                baseStream = New System.IO.FileStream(path, CType(TextFileInvoker.ResolveProcess(9264), FileMode), CType(TextFileInvoker.ResolveProcess(9268), FileAccess))
                writer = New BinaryWriter(baseStream)
                Position = TextFileInvoker.ResolveProcess(9272)
                closed = TextFileInvoker.ResolveProcess(9276) <> 0
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
                Close(TextFileInvoker.ResolveProcess(9280) <> 0)
            End Try
        End Sub
        ''' <summary>
        ''' Close passes the caller's stream to the same release helpers, so closing the writer also
        ''' acts on it.
        ''' </summary>
        Public Sub New(stream As Stream, padding As Boolean)
            writer = BookmarkLoader.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(9284), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(9288) <> 0
            deleteOnClose = TextFileInvoker.ResolveProcess(9292) <> 0
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(9296) <> 0

            padded = padding
            ClearErrors()

            mode = CType(TextFileInvoker.ResolveProcess(9300), StreamMode)
            baseStream = stream
            deleteOnClose = TextFileInvoker.ResolveProcess(9304) <> 0

            Try
                writer = New BinaryWriter(stream)
                Position = TextFileInvoker.ResolveProcess(9308)
                closed = TextFileInvoker.ResolveProcess(9312) <> 0
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
                Close(TextFileInvoker.ResolveProcess(9316) <> 0)
            End Try
        End Sub
        ''' <summary>
        ''' Sets up the buffer the same way as the reader's byte-array constructor, with
        ''' deleteOnClose taken from a constant.
        ''' </summary>
        Public Sub New(data() As Byte, padding As Boolean)
            writer = BookmarkLoader.addressHandle
            filePath = TextFileAttribute.addressHandle
            mode = CType(TextFileInvoker.ResolveProcess(9320), StreamMode)
            baseStream = ConditionFactory.addressHandle
            bufferStream = WindowStack.addressHandle
            closed = TextFileInvoker.ResolveProcess(9324) <> 0
            deleteOnClose = TextFileInvoker.ResolveProcess(9328) <> 0
            errorList = New List(Of Exception)
            padded = TextFileInvoker.ResolveProcess(9332) <> 0

            padded = padding
            ClearErrors()

            mode = CType(TextFileInvoker.ResolveProcess(9336), StreamMode)
            deleteOnClose = TextFileInvoker.ResolveProcess(9340) <> 0

            Try
                bufferStream = New System.IO.MemoryStream
                PathStack.ResolveProcess(bufferStream, TextFileInvoker.ResolveProcess(9344))
                StubEditor.ResolveProcess(bufferStream, data, TextFileInvoker.ResolveProcess(9348), CInt(RegistryEditor.ResolveProcess(data)))
                VectorDesigner.ResolveProcess(bufferStream)
                writer = New BinaryWriter(bufferStream)
                Position = TextFileInvoker.ResolveProcess(9352)
                closed = TextFileInvoker.ResolveProcess(9356) <> 0
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
                Close(TextFileInvoker.ResolveProcess(9360) <> 0)
            End Try
        End Sub
        ''' <summary>
        ''' Writes a fixed Int32 only when padded is set. Its failures are neither thrown nor
        ''' recorded.
        ''' </summary>
        Public Sub WritePadding()
            If padded Then
                Try
                    WriteInt32(TextFileInvoker.ResolveProcess(8720), CType(TextFileInvoker.ResolveProcess(8724), EndianType))
                Catch ex As Exception
                End Try
            End If
        End Sub
        ''' <summary>
        ''' As in ReadPointer, padded picks one of two byte orders. An exception is swallowed, and
        ''' the constant result is returned.
        ''' </summary>
        Public Function WritePointer(value As Integer) As Boolean
            Try
                If padded Then
                    Return WriteInt32(value, CType(TextFileInvoker.ResolveProcess(8728), EndianType))
                Else
                    Return WriteInt32(value, CType(TextFileInvoker.ResolveProcess(8732), EndianType))
                End If
            Catch ex As Exception
            End Try
            Return TextFileInvoker.ResolveProcess(8736) <> 0
        End Function
        ''' <summary>
        ''' Defaults to clearing errorList, unlike the reader, so read Errors or HasErrors before a
        ''' plain Close(). The first deleteOnClose step has its own Try, so its failure does not
        ''' stop the DeleteFile call.
        ''' </summary>
        Public Sub Close(Optional resetErrors As Boolean = True)
            Try
                RegistryToken.ResolveProcess(writer)
            Catch ex As Exception
            End Try
            Try
                TreeNodeInvoker.ResolveProcess(baseStream)
            Catch ex As Exception
            End Try
            Try
                TreeNodeInvoker.ResolveProcess(bufferStream)
            Catch ex As Exception
            End Try
            Try
                WindowSite.ResolveProcess(bufferStream)
            Catch ex As Exception
            End Try
            If deleteOnClose Then
                Try
                    GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), filePath)
                Catch ex As Exception
                End Try
                FileEditor.DeleteFile(filePath)
            End If
            closed = TextFileInvoker.ResolveProcess(8740) <> 0
            If resetErrors Then ClearErrors()
        End Sub
        Public Sub ClearErrors()
            PcitureCollection.ResolveProcess(errorList)
        End Sub
        Public Sub Flush()
            Try
                If Not closed Then
                    RegistryTable.ResolveProcess(XmlFileHelper.ResolveProcess(writer))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
        End Sub
        Public Sub Skip(count As Integer)
            Position = Position + count
        End Sub
        Public Function HasErrors() As Boolean
            ' True when a helper's count of errorList exceeds a constant.
            Return ContextStream.ResolveProcess(errorList) > TextFileInvoker.ResolveProcess(8744)
        End Function
        Public ReadOnly Property Errors As Exception()
            Get
                Return LineEventArgs.ResolveProcess(errorList)
            End Get
        End Property
        Public ReadOnly Property IsClosed As Boolean
            Get
                Return closed
            End Get
        End Property
        ''' <summary>
        ''' Has no closed check. After Close any exception is recorded and the fallback is returned,
        ''' as in the reader.
        ''' </summary>
        Public ReadOnly Property Length As Long
            Get
                Try
                    Return ClientInfo.ResolveProcess(XmlFileHelper.ResolveProcess(writer))
                Catch ex As Exception
                    DomainCollection.ResolveProcess(errorList, ex)
                End Try
                Return TextFileInvoker.ResolveProcess(8748)
            End Get
        End Property
        ''' <summary>
        ''' The setter is ignored while the writer is closed, so Skip and other Position moves do
        ''' nothing then.
        ''' </summary>
        Public Property Position As Long
            Get
                If Not closed Then
                    Return ActivatorList.ResolveProcess(XmlFileHelper.ResolveProcess(writer))
                Else
                    Return TextFileInvoker.ResolveProcess(8752)
                End If
            End Get
            Set(value As Long)
                If Not closed Then
                    TemplateContext.ResolveProcess(XmlFileHelper.ResolveProcess(writer), value)
                End If
            End Set
        End Property
        ''' <summary>
        ''' How the bytes are recovered depends on mode. In TempFile mode the writer and stream are
        ''' released before the file is read back whole.
        ''' </summary>
        Public Function ToArray() As Byte()
            Try
                If Not closed Then
                    If mode = StreamMode.TempFile Then
                        Try
                            RegistryToken.ResolveProcess(writer)
                        Catch ex As Exception
                        End Try
                        Try
                            TreeNodeInvoker.ResolveProcess(baseStream)
                        Catch ex As Exception
                        End Try

                        Dim data() As Byte = ServerConverter.addressHandle
                        ' On success the file just read back is deleted, and the writer moves to
                        ' a new path with deleteOnClose set, so later writes go to a new file.
                        If FileEditor.ReadFileBytes(filePath, data, CLng(TextFileInvoker.ResolveProcess(8756))) Then
                            FileEditor.DeleteFile(filePath)
                            mode = CType(TextFileInvoker.ResolveProcess(8760), StreamMode)
                            filePath = DomainAttribute.ResolveProcess()
                            deleteOnClose = TextFileInvoker.ResolveProcess(8764) <> 0
                            Try
                                baseStream = MethodSite.ResolveProcess(filePath, CType(TextFileInvoker.ResolveProcess(8768), FileMode), CType(TextFileInvoker.ResolveProcess(8772), FileAccess))
                                writer = MethodStack.ResolveProcess(baseStream)
                                Position = TextFileInvoker.ResolveProcess(8776)
                                closed = TextFileInvoker.ResolveProcess(8780) <> 0
                            Catch ex As Exception
                                Close(TextFileInvoker.ResolveProcess(8784) <> 0)
                            End Try
                            Return data
                        End If
                    ElseIf CInt(mode) = TextFileInvoker.ResolveProcess(8788) Then
                        VectorDesigner.ResolveProcess(bufferStream)
                        Return StoreFactory.ResolveProcess(bufferStream)
                    ElseIf CInt(mode) = TextFileInvoker.ResolveProcess(8792) Then
                        Dim data() As Byte = ServerConverter.addressHandle
                        ' This branch reads from baseStream through a helper. A false result falls
                        ' through to the fallback array.
                        If FileEditor.ReadStreamBytes(baseStream, data) Then Return data
                    End If
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return ServerConverter.addressHandle
        End Function
        ''' <summary>
        ''' Memory-mode constructors never assign baseStream, so in that mode this returns the
        ''' buffer that holds the data.
        ''' </summary>
        Public Function GetStream() As Stream
            If mode = StreamMode.Memory Then Return bufferStream
            Return baseStream
        End Function
        ''' <summary>
        ''' With swapBlocks, data is written in blockSize slices. Each slice is preceded by
        ''' blockSize bytes from a new array, and the loop bound comes from data's length divided by
        ''' blockSize. With the default of 4, round 2 writes the slice starting at byte 8.
        ''' </summary>
        Public Function WriteBytes(data() As Byte, swapBlocks As Boolean, Optional blockSize As Long = 4) As Boolean
            Try
                If Not closed Then
                    If swapBlocks Then
                        For i As Integer = TextFileInvoker.ResolveProcess(8804) To CInt(Fix(ConfigSite.ResolveProcess(CInt(RegistryEditor.ResolveProcess(data)) / blockSize - TextFileInvoker.fb(8796)))) Step TextFileInvoker.ResolveProcess(8820)
                            PathType.ResolveProcess(writer, XmlFileEditor.ResolveProcess(CInt(blockSize - TextFileInvoker.ResolveProcess(8808)) + TextFileInvoker.ResolveProcess(8812)), TextFileInvoker.ResolveProcess(8816), CInt(blockSize))
                            PathType.ResolveProcess(writer, data, CInt(i * blockSize), CInt(blockSize))
                            FileEditor.DoEvents()
                        Next
                        Return TextFileInvoker.ResolveProcess(8824) <> 0
                    End If
                    PathType.ResolveProcess(writer, data, TextFileInvoker.ResolveProcess(8828), CInt(RegistryEditor.ResolveProcess(data)))
                    Return TextFileInvoker.ResolveProcess(8832) <> 0
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8836) <> 0
        End Function
        Public Function WriteBytes(data() As Byte, Optional endian As EndianType = EndianType.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' data itself is handed to the byte-order helper, not a copy made here, so any
                    ' in-place change for BigEndian stays in the caller's array afterwards.
                    If endian = EndianType.BigEndian Then SelectionTree.ResolveProcess(data)
                    PathType.ResolveProcess(writer, data, TextFileInvoker.ResolveProcess(8840), CInt(RegistryEditor.ResolveProcess(data)))
                    Return TextFileInvoker.ResolveProcess(8844) <> 0
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8848) <> 0
        End Function
        Public Function WriteBytes(data() As Byte, index As Integer, count As Integer, Optional endian As EndianType = EndianType.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' The whole array goes to the byte-order helper, even though only count bytes
                    ' from index are written.
                    If endian = EndianType.BigEndian Then SelectionTree.ResolveProcess(data)
                    PathType.ResolveProcess(writer, data, index, count)
                    Return TextFileInvoker.ResolveProcess(8852) <> 0
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8856) <> 0
        End Function
        ''' <summary>
        ''' A Boolean is stored as one of two constant Int32 values in a fixed byte order, not as a
        ''' single byte.
        ''' </summary>
        Public Function WriteBoolean(value As Boolean) As Boolean
            If value Then
                Return WriteInt32(TextFileInvoker.ResolveProcess(8860), CType(TextFileInvoker.ResolveProcess(8864), EndianType))
            Else
                Return WriteInt32(TextFileInvoker.ResolveProcess(8868), CType(TextFileInvoker.ResolveProcess(8872), EndianType))
            End If
        End Function
        Public Function WriteInt32(value As Integer, Optional endian As EndianType = EndianType.BigEndian) As Boolean
            Try
                If Not closed Then
                    ' A helper converts the value to bytes, and the ranged WriteBytes overload
                    ' writes a constant index and count from them in the requested order. The
                    ' other numeric writers follow the same pattern.
                    Return WriteBytes(ActionContext.ResolveProcess(value), TextFileInvoker.ResolveProcess(8876), TextFileInvoker.ResolveProcess(8880), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8884) <> 0
        End Function
        Public Function WriteUInt32(value As UInteger, Optional endian As EndianType = EndianType.BigEndian) As Boolean
            Try
                If Not closed Then
                    Return WriteBytes(WindowEventArgs.ResolveProcess(value), TextFileInvoker.ResolveProcess(8888), TextFileInvoker.ResolveProcess(8892), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8896) <> 0
        End Function
        Public Function WriteInt16(value As Short, Optional endian As EndianType = EndianType.BigEndian) As Boolean
            Try
                If Not closed Then
                    Return WriteBytes(MemoryStack.ResolveProcess(value), TextFileInvoker.ResolveProcess(8900), TextFileInvoker.ResolveProcess(8904), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8908) <> 0
        End Function
        Public Function WriteUInt16(value As UShort, Optional endian As EndianType = EndianType.BigEndian) As Boolean
            Try
                If Not closed Then
                    Return WriteBytes(AddinType.ResolveProcess(value), TextFileInvoker.ResolveProcess(8912), TextFileInvoker.ResolveProcess(8916), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8920) <> 0
        End Function
        Public Function WriteSingle(value As Single, Optional endian As EndianType = EndianType.BigEndian) As Boolean
            Try
                If Not closed Then
                    Return WriteBytes(ResourceInfo.ResolveProcess(value), TextFileInvoker.ResolveProcess(8924), TextFileInvoker.ResolveProcess(8928), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8932) <> 0
        End Function
        Public Function WriteInt64(value As Long, Optional endian As EndianType = EndianType.BigEndian) As Boolean
            Try
                If Not closed Then
                    Return WriteBytes(ActivityToken.ResolveProcess(value), TextFileInvoker.ResolveProcess(8936), TextFileInvoker.ResolveProcess(8940), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8944) <> 0
        End Function
        Public Function WriteByte(value As Byte) As Boolean
            Try
                If Not closed Then
                    ' A new array of constant size carries value at a constant index and is
                    ' written with a fixed byte order.
                    Dim data As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(8948))
                    data(TextFileInvoker.ResolveProcess(8952)) = value
                    Return WriteBytes(data, CType(TextFileInvoker.ResolveProcess(8956), EndianType))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8960) <> 0
        End Function
        Public Function WriteHex(hex As String, Optional endian As EndianType = EndianType.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' Any exception from HexToBytes or from the write is recorded here, and the
                    ' constant result is returned.
                    Return WriteBytes(HexToBytes(hex), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8964) <> 0
        End Function
        Public Function WriteString(text As String, Optional endian As EndianType = EndianType.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' Encodes with the encoder from SolutionStream.ResolveProcess, the same source
                    ' ReadString decodes with.
                    Return WriteBytes(ToolbarContext.ResolveProcess(SolutionStream.ResolveProcess(), text), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8968) <> 0
        End Function
        Public Function WriteFixedString(text As String, length As Integer, Optional endian As EndianType = EndianType.LittleEndian) As Boolean
            Try
                If Not closed Then
                    ' text passes through a helper with length and a fill character, then through
                    ' another helper with a constant start and length, before encoding. The
                    ' written size is the byte count of that encoded result.
                    Return WriteBytes(ToolbarContext.ResolveProcess(SolutionStream.ResolveProcess(), MemoryDictionary.ResolveProcess(XmlFileSettings.ResolveProcess(text, length, ChrW(TextFileInvoker.ResolveProcess(8972))), TextFileInvoker.ResolveProcess(8976), length)), endian)
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8980) <> 0
        End Function
        ''' <summary>
        ''' The endian choice picks the encoder, whose bytes are written as they are.
        ''' </summary>
        Public Function WriteUnicodeString(text As String, Optional endian As EndianType = EndianType.BigEndian) As Boolean
            Try
                If Not closed Then
                    If endian = EndianType.BigEndian Then
                        ' Neither branch adds a byte-order step. This branch relies on WriteBytes'
                        ' LittleEndian default, and the other passes endian, which is LittleEndian
                        ' there.
                        Return WriteBytes(ToolbarContext.ResolveProcess(PartitionSettings.ResolveProcess(), text))
                    Else
                        Return WriteBytes(ToolbarContext.ResolveProcess(PluginQueue.ResolveProcess(), text), endian)
                    End If
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(8984) <> 0
        End Function
        Public Function WriteZeros(count As Integer) As Boolean
            Try
                If Not closed Then
                    ' The array size is count adjusted by two constants, and the write takes
                    ' whatever the new array holds.
                    Return WriteBytes(XmlFileEditor.ResolveProcess(count - TextFileInvoker.ResolveProcess(8988) + TextFileInvoker.ResolveProcess(8992)), CType(TextFileInvoker.ResolveProcess(8996), EndianType))
                End If
            Catch ex As Exception
                DomainCollection.ResolveProcess(errorList, ex)
            End Try
            Return TextFileInvoker.ResolveProcess(9000) <> 0
        End Function
        ''' <summary>
        ''' Parses hex text step by step. The output size comes from the text length, divided and
        ''' adjusted by constants. Each step parses a slice of the text starting at i, with a number
        ''' base from a constant, into the slot at i divided by a constant.
        ''' </summary>
        Private Function HexToBytes(hex As String) As Byte()
            Dim hexLength As Integer = ReferenceType.ResolveProcess(hex)
            Dim data As Byte() = XmlFileEditor.ResolveProcess(CInt(Fix(ConfigSite.ResolveProcess(hexLength / TextFileInvoker.fb(9004) - TextFileInvoker.fb(9012)))) + TextFileInvoker.ResolveProcess(9020))
            For i As Integer = TextFileInvoker.ResolveProcess(9024) To hexLength - 1 Step TextFileInvoker.ResolveProcess(9044)
                data(CInt(Fix(ConfigSite.ResolveProcess(i / TextFileInvoker.fb(9028))))) = EditorAttribute.ResolveProcess(MemoryDictionary.ResolveProcess(hex, i, TextFileInvoker.ResolveProcess(9036)), TextFileInvoker.ResolveProcess(9040))
            Next
            Return data
        End Function
    End Class

    ''' <summary>
    ''' Its values match both nested EndianType enums: BigEndian is 0 and LittleEndian is 1.
    ''' </summary>
    Public Enum ByteOrder
        BigEndian = 0
        LittleEndian = 1
    End Enum
End Class
