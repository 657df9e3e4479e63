Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports X360Lib.FileSystems.STFS
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports ICSharpCode.SharpZipLib.GZip

Module FileEditor
    Private addressHandle As String = ConditionEditor.ResolveProcess(MethodConverter.ResolveProcess(CType(TextFileInvoker.ResolveProcess(2328), Environment.SpecialFolder)), BitmapStack.ResolveProcess(2805))
    'Cached state of the administrative rights check
    Private administratorState As Integer = TextFileInvoker.ResolveProcess(2332)
    'Taskbar progressbar total
    Private dataInstance As Integer = TextFileInvoker.ResolveProcess(2336)

    ''' <summary>
    '''     Gets version info for a file.
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    ''' <returns></returns>
    Public Function GetVersionInfo(addressHandle As String) As FileVersionInfo
        Return XmlFileToken.ResolveProcess(addressHandle)
    End Function

    ''' <summary>
    '''     Gets version info for a file and compares it with a given version
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    ''' <param name="dataInstance">Server version</param>
    ''' <param name="childManager">Version found in the file</param>
    ''' <returns></returns>
    Public Function CompareVersion(addressHandle As String, dataInstance As String, Optional ByRef childManager As String = Nothing) As DomainToken
        Dim dataFile As DomainToken = CType(TextFileInvoker.ResolveProcess(28), DomainToken)
        Try
            Dim versionInfo As FileVersionInfo = GetVersionInfo(addressHandle)
            If versionInfo IsNot Nothing Then
                childManager = PartitionContext.ResolveProcess(versionInfo)
                If PluginProvider.ResolveProcess(SelectionContext.ResolveProcess(childManager, BitmapStack.ResolveProcess(485), ""), SelectionContext.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(485), ""), TextFileInvoker.ResolveProcess(32) <> 0) = 0 Then
                    dataFile = CType(TextFileInvoker.ResolveProcess(36), DomainToken)
                ElseIf PluginProvider.ResolveProcess(SelectionContext.ResolveProcess(childManager, BitmapStack.ResolveProcess(485), ""), SelectionContext.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(485), ""), TextFileInvoker.ResolveProcess(40) <> 0) > TextFileInvoker.ResolveProcess(44) Then
                    dataFile = CType(TextFileInvoker.ResolveProcess(48), DomainToken)
                ElseIf PluginProvider.ResolveProcess(SelectionContext.ResolveProcess(childManager, BitmapStack.ResolveProcess(485), ""), SelectionContext.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(485), ""), TextFileInvoker.ResolveProcess(52) <> 0) < TextFileInvoker.ResolveProcess(56) Then
                    dataFile = CType(TextFileInvoker.ResolveProcess(60), DomainToken)
                End If
            End If
        Catch ex As Exception
        End Try
        Return dataFile
    End Function

    ''' <summary>
    '''     Gets version info for a file and compares it with a given version
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    ''' <param name="dataInstance">Server version</param>
    ''' <param name="childManager">Version found in the file</param>
    ''' <returns></returns>
    Public Function CompareProductVersion(addressHandle As String, dataInstance As String, Optional ByRef childManager As String = Nothing) As DomainToken
        Dim dataFile As DomainToken = CType(TextFileInvoker.ResolveProcess(64), DomainToken)
        Try
            Dim versionInfo As FileVersionInfo = GetVersionInfo(addressHandle)
            If versionInfo IsNot Nothing Then
                childManager = ConditionOptions.ResolveProcess(versionInfo)
                If PluginProvider.ResolveProcess(SelectionContext.ResolveProcess(ConditionOptions.ResolveProcess(versionInfo), BitmapStack.ResolveProcess(485), ""), SelectionContext.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(485), ""), TextFileInvoker.ResolveProcess(68) <> 0) = 0 Then
                    dataFile = CType(TextFileInvoker.ResolveProcess(72), DomainToken)
                ElseIf PluginProvider.ResolveProcess(SelectionContext.ResolveProcess(ConditionOptions.ResolveProcess(versionInfo), BitmapStack.ResolveProcess(485), ""), SelectionContext.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(485), ""), TextFileInvoker.ResolveProcess(76) <> 0) > TextFileInvoker.ResolveProcess(80) Then
                    dataFile = CType(TextFileInvoker.ResolveProcess(84), DomainToken)
                ElseIf PluginProvider.ResolveProcess(SelectionContext.ResolveProcess(ConditionOptions.ResolveProcess(versionInfo), BitmapStack.ResolveProcess(485), ""), SelectionContext.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(485), ""), TextFileInvoker.ResolveProcess(88) <> 0) < TextFileInvoker.ResolveProcess(92) Then
                    dataFile = CType(TextFileInvoker.ResolveProcess(96), DomainToken)
                End If
            End If
        Catch ex As Exception
        End Try
        Return dataFile
    End Function

    ''' <summary>
    '''     Gets the color of a pixel array
    ''' </summary>
    ''' <param name="addressHandle">Array of color values</param>
    ''' <returns></returns>
    Public Function ColorFromBytes(addressHandle As Byte()) As Color
        If addressHandle IsNot Nothing Then
            If addressHandle.Count() > TextFileInvoker.ResolveProcess(100) Then
                Return ConnectionInvoker.ResolveProcess(addressHandle(TextFileInvoker.ResolveProcess(104)), addressHandle(TextFileInvoker.ResolveProcess(108)), addressHandle(TextFileInvoker.ResolveProcess(112)))
            End If
        End If
        Return StreamScope.ResolveProcess()
    End Function

    ''' <summary>
    '''     Sets the attributes of an existing file
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    Public Sub SetFileAttributes(addressHandle As String)
        Try
            If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle) Then
                ClientInvoker.ResolveProcess(VectorProvider.ResolveProcess(addressHandle), CType(TextFileInvoker.ResolveProcess(116), FileAttributes))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Sets the attributes of an existing directory
    ''' </summary>
    ''' <param name="addressHandle">Directory path</param>
    Public Sub SetDirectoryAttributes(addressHandle As String)
        Try
            If TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle) Then
                ClientInvoker.ResolveProcess(Client.ResolveProcess(addressHandle), CType(TextFileInvoker.ResolveProcess(120), FileAttributes))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Gets a secure access key
    ''' </summary>
    ''' <param name="addressHandle">Data to transform</param>
    ''' <returns></returns>
    Private Function CreateAccessKey(addressHandle As Byte()) As Byte()
        Dim rijndael As RijndaelManaged = OptionsSet.ResolveProcess()
        Dim outputStream As System.IO.MemoryStream = WindowStack.addressHandle
        Dim encryptor As ICryptoTransform = StreamInvoker.addressHandle
        Dim cipherStream As CryptoStream = PackageStack.addressHandle
        Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(124))
        Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
        Dim reader As BinaryReader = PackageFactory.addressHandle
        Try
            outputStream = SymbolFactory.ResolveProcess()
            inputStream = SymbolFactory.ResolveProcess()

            PcitureDesigner.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(128), PaddingMode))
            EmulatorDesigner.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(132))
            StreamManager.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(136))
            FunctionHelper.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(140), CipherMode))
            ConfigCollection.ResolveProcess(rijndael, ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), DecodeBase64Text(BitmapStack.ResolveProcess(488))))
            MemoryService.ResolveProcess(rijndael, ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), DecodeBase64Text(BitmapStack.ResolveProcess(577))))

            encryptor = OptionsInvoker.ResolveProcess(rijndael)
            cipherStream = TemplateEventArgs.ResolveProcess(outputStream, encryptor, CType(TextFileInvoker.ResolveProcess(144), CryptoStreamMode))

            Dim readCount As Integer = TextFileInvoker.ResolveProcess(148)
            Dim totalCount As Integer = TextFileInvoker.ResolveProcess(152)

            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(156))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(160), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(164))

            reader = DatabaseSerializer.ResolveProcess(inputStream)
            Do
                readCount = DriveEventArgs.ResolveProcess(reader, buffer, TextFileInvoker.ResolveProcess(168), TextFileInvoker.ResolveProcess(172))
                ToolbarResolver.ResolveProcess(cipherStream, buffer, TextFileInvoker.ResolveProcess(176), readCount)
                totalCount += readCount
            Loop While readCount <> 0

            Try
                ConfigResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                PathResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            addressHandle = StoreFactory.ResolveProcess(outputStream)
            Try
                TextFileOptions.ResolveProcess(reader)
            Catch ex As Exception
            End Try
            Try
                ControlCollection.ResolveProcess(reader)
            Catch ex As Exception
            End Try
            Try
                DialogEditor.ResolveProcess(rijndael)
            Catch ex As Exception
            End Try
            Try
                TreeNodeInvoker.ResolveProcess(outputStream)
            Catch ex As Exception
            End Try
            Try
                TreeNodeInvoker.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                TreeNodeInvoker.ResolveProcess(inputStream)
            Catch ex As Exception
            End Try
            Try
                FileStack.ResolveProcess(encryptor)
            Catch ex As Exception
            End Try
            Try
                WindowSite.ResolveProcess(outputStream)
            Catch ex As Exception
            End Try
            Try
                WindowSite.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                WindowSite.ResolveProcess(inputStream)
            Catch ex As Exception
            End Try
            buffer = ServerConverter.addressHandle
            Return addressHandle
        Catch ex As Exception
        End Try
        Try
            TextFileOptions.ResolveProcess(reader)
        Catch ex As Exception
        End Try
        Try
            ControlCollection.ResolveProcess(reader)
        Catch ex As Exception
        End Try
        Try
            DialogEditor.ResolveProcess(rijndael)
        Catch ex As Exception
        End Try
        addressHandle = ServerConverter.addressHandle
        Try
            TreeNodeInvoker.ResolveProcess(outputStream)
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(cipherStream)
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(inputStream)
        Catch ex As Exception
        End Try
        Try
            FileStack.ResolveProcess(encryptor)
        Catch ex As Exception
        End Try
        Try
            WindowSite.ResolveProcess(outputStream)
        Catch ex As Exception
        End Try
        Try
            WindowSite.ResolveProcess(cipherStream)
        Catch ex As Exception
        End Try
        Try
            WindowSite.ResolveProcess(inputStream)
        Catch ex As Exception
        End Try
        buffer = ServerConverter.addressHandle
        addressHandle = ServerConverter.addressHandle
        Return ServerConverter.addressHandle
    End Function

    ''' <summary>
    '''     Checks the login on the server and creates the access key
    ''' </summary>
    ''' <param name="addressHandle">User name</param>
    ''' <param name="dataInstance">Password</param>
    ''' <param name="childManager">Access key</param>
    ''' <param name="logMap">Duration time</param>
    ''' <param name="idPosition">Secure timer value</param>
    ''' <param name="previousValues">Exception</param>
    ''' <returns></returns>
    Public Function ResolveProcess(addressHandle As String, dataInstance As String, ByRef childManager As String, logMap As Long, idPosition As Long, ByRef previousValues As Exception) As Boolean
        Dim client As WebClient = VectorDictionary.addressHandle
        Try
            If IsNetworkAvailable(BitmapStack.ResolveProcess(666)) Then
                client = BookmarkInfo.ResolveProcess()
                Dim requestId, requestText, response As String
                Dim randomNumber As Integer = TemplateTable.ResolveProcess(WindowFactory.ResolveProcess(), TextFileInvoker.ResolveProcess(180), TextFileInvoker.ResolveProcess(184))
                requestId = DockingPaneConverter.ResolveProcess(randomNumber)
                Dim requestParts As String() = ActionToken.ResolveProcess(TextFileInvoker.ResolveProcess(188))
                requestParts(TextFileInvoker.ResolveProcess(192)) = DecodeBase64Text(BitmapStack.ResolveProcess(713))
                requestParts(TextFileInvoker.ResolveProcess(196)) = addressHandle
                requestParts(TextFileInvoker.ResolveProcess(200)) = DecodeBase64Text(BitmapStack.ResolveProcess(722))
                requestParts(TextFileInvoker.ResolveProcess(204)) = dataInstance
                requestParts(TextFileInvoker.ResolveProcess(208)) = DecodeBase64Text(BitmapStack.ResolveProcess(722))
                requestParts(TextFileInvoker.ResolveProcess(212)) = requestId
                requestParts(TextFileInvoker.ResolveProcess(216)) = DecodeBase64Text(BitmapStack.ResolveProcess(722))
                requestParts(TextFileInvoker.ResolveProcess(220)) = BitmapStack.ResolveProcess(731)
                requestParts(TextFileInvoker.ResolveProcess(224)) = DecodeBase64Text(BitmapStack.ResolveProcess(722))
                requestParts(TextFileInvoker.ResolveProcess(228)) = ResourceInvoker.ResolveProcess(logMap)
                requestParts(TextFileInvoker.ResolveProcess(232)) = DecodeBase64Text(BitmapStack.ResolveProcess(722))
                requestParts(TextFileInvoker.ResolveProcess(236)) = ResourceInvoker.ResolveProcess(idPosition)
                requestParts(TextFileInvoker.ResolveProcess(240)) = DecodeBase64Text(BitmapStack.ResolveProcess(722))
                requestText = SolutionStack.ResolveProcess(requestParts)
                response = PluginManager.ResolveProcess(client, DecodeBase64Text(BitmapStack.ResolveProcess(740)))
                If Not AddinProvider.ResolveProcess(response) Then
                    If PcitureResolver.ResolveProcess(response, DecodeBase64Text(BitmapStack.ResolveProcess(853))) Then
                        Dim separators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(244))
                        separators(TextFileInvoker.ResolveProcess(248)) = CommandStream.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(853)))
                        Dim salt As String = IconSite.ResolveProcess(response, separators)(TextFileInvoker.ResolveProcess(252))
                        Dim separators2 As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(256))
                        separators2(TextFileInvoker.ResolveProcess(260)) = CommandStream.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(853)))
                        Dim serverHash As String = IconSite.ResolveProcess(response, separators2)(TextFileInvoker.ResolveProcess(264))
                        If PluginProvider.ResolveProcess(BytesToHex(New ActivityStack().ComputeHash(StringToBytes(ConditionEditor.ResolveProcess(salt, DecodeBase64Text(BitmapStack.ResolveProcess(862)))), CByte(TextFileInvoker.ResolveProcess(268)))), serverHash, TextFileInvoker.ResolveProcess(272) <> 0) = 0 Then
                            requestText = SelectionContext.ResolveProcess(requestText, BitmapStack.ResolveProcess(731), salt)
                            requestId = TextFileAttribute.addressHandle
                            response = TextFileAttribute.addressHandle
                            salt = TextFileAttribute.addressHandle
                            serverHash = TextFileAttribute.addressHandle
                            ActivatorManager.ResolveProcess(client)
                            client = VectorDictionary.addressHandle
                            childManager = MemorySite.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(927)), BytesToHex(CreateAccessKey(StringToBytes(requestText))), DecodeBase64Text(BitmapStack.ResolveProcess(853)), BytesToHex(New ActivityStack().ComputeHash(StringToBytes(requestText), CByte(TextFileInvoker.ResolveProcess(276)))))
                            requestText = TextFileAttribute.addressHandle
                            Return TextFileInvoker.ResolveProcess(280) <> 0
                        End If
                        requestId = TextFileAttribute.addressHandle
                        response = TextFileAttribute.addressHandle
                        salt = TextFileAttribute.addressHandle
                        serverHash = TextFileAttribute.addressHandle
                        requestText = TextFileAttribute.addressHandle
                        Throw StoreScope.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(1040)))
                    End If
                    requestId = TextFileAttribute.addressHandle
                    response = TextFileAttribute.addressHandle
                    requestText = TextFileAttribute.addressHandle
                    Throw StoreScope.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(1105)))
                End If
                requestId = TextFileAttribute.addressHandle
                response = TextFileAttribute.addressHandle
                requestText = TextFileAttribute.addressHandle
                Throw StoreScope.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(1170)))
            End If
            Throw StoreScope.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(1235)))
        Catch ex As Exception
            previousValues = ex
        End Try
        Try
            ActivatorManager.ResolveProcess(client)
        Catch ex As Exception
        End Try
        client = VectorDictionary.addressHandle
        childManager = Nothing
        Return TextFileInvoker.ResolveProcess(284) <> 0
    End Function

    ''' <summary>
    '''     Gets the working folder of the launcher
    ''' </summary>
    ''' <returns></returns>
    Public Function GetWorkingFolder() As String
        Dim folderPath As String = addressHandle
        If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folderPath) Then
            ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folderPath)
        End If
        folderPath = SelectionSettings.ResolveProcess(folderPath, BitmapStack.ResolveProcess(1300), FunctionQueue.ResolveProcess(ImageInfo.ResolveProcess(Project.ResolveProcess)))
        If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folderPath) Then
            ContextResolver.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), folderPath)
        End If
        Return ConditionEditor.ResolveProcess(folderPath, BitmapStack.ResolveProcess(1300))
    End Function

    ''' <summary>
    '''     Reads a value from a package, sends back the value found
    ''' </summary>
    ''' <param name="addressHandle">Package path</param>
    ''' <param name="dataInstance">Value found in the package</param>
    ''' <returns></returns>
    Public Function ResolveProcess(addressHandle As String, ByRef dataInstance As String) As Boolean
        Dim package As EndianIO.EndianReader = Nothing
        Try
            package = New EndianIO.EndianReader(addressHandle, TextFileInvoker.ResolveProcess(288) <> 0, TextFileInvoker.ResolveProcess(292) <> 0)
            If Not AddinProvider.ResolveProcess(package.ErrorMessage) Then
                dataInstance = package.ErrorMessage
                package.Close(TextFileInvoker.ResolveProcess(296) <> 0)
                Return TextFileInvoker.ResolveProcess(300) <> 0
            End If
            package.Close(TextFileInvoker.ResolveProcess(304) <> 0)
            Return TextFileInvoker.ResolveProcess(308) <> 0
        Catch ex As Exception
        End Try
        Try
            package.Close(TextFileInvoker.ResolveProcess(312) <> 0)
        Catch ex As Exception
        End Try
        dataInstance = BitmapStack.ResolveProcess(1303)
        Return TextFileInvoker.ResolveProcess(316) <> 0
    End Function

    ''' <summary>
    '''     Gets a file name from within the package
    ''' </summary>
    ''' <param name="addressHandle">Package</param>
    ''' <param name="dataInstance">File id</param>
    ''' <returns></returns>
    Public Function ResolveProcess(addressHandle As STFSContentPackage, dataInstance As Integer) As String
        Try
            Dim fileName As String = TextFileAttribute.addressHandle
            If PluginProvider.ResolveProcess(DeploymentManager.ResolveProcess(ProjectSite.ResolveProcess(DomainEventArgs.ResolveProcess(addressHandle))), ProjectSerializer.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(1344)), TextFileInvoker.ResolveProcess(320) <> 0) = 0 Then
                fileName = AssistantScope.ResolveProcess(StoreQueue.ResolveProcess(DomainEventArgs.ResolveProcess(addressHandle)), TextFileInvoker.ResolveProcess(324))
                If AddinProvider.ResolveProcess(fileName) Then
                    Dim index As Integer = TextFileInvoker.ResolveProcess(328)
                    Do
                        fileName = AssistantScope.ResolveProcess(StoreQueue.ResolveProcess(DomainEventArgs.ResolveProcess(addressHandle)), index)
                        If Not AddinProvider.ResolveProcess(fileName) Then
                            Exit Do
                        End If
                        DoEvents()
                        index += TextFileInvoker.ResolveProcess(332)
                    Loop While index <= TextFileInvoker.ResolveProcess(336)
                End If
            End If
            Return fileName
        Catch ex As Exception
        End Try
        Return TextFileAttribute.addressHandle
    End Function

    ''' <summary>
    '''     Checks the time stamp of a package
    ''' </summary>
    ''' <param name="addressHandle">Package path</param>
    ''' <param name="dataInstance">Time stamp to compare with</param>
    ''' <returns></returns>
    Public Function CheckPackageTimeStamp(addressHandle As String, dataInstance As Long) As QueueAttribute
        Dim package As EndianIO.EndianReader = Nothing
        Try
            package = New EndianIO.EndianReader(addressHandle, TextFileInvoker.ResolveProcess(340) <> 0, TextFileInvoker.ResolveProcess(344) <> 0)
            If Not AddinProvider.ResolveProcess(package.ErrorMessage) Then
                If PcitureResolver.ResolveProcess(package.ErrorMessage, BitmapStack.ResolveProcess(1349)) Then
                    Return CType(TextFileInvoker.ResolveProcess(348), QueueAttribute)
                End If
            End If
            package.Position = CLng(TextFileInvoker.ResolveProcess(352))
            Dim timeStamp As Integer = package.ReadInt32(CType(TextFileInvoker.ResolveProcess(356), EndianIO.EndianReader.EndianType))
            If PluginProvider.ResolveProcess(ProjectSerializer.ResolveProcess(timeStamp, BitmapStack.ResolveProcess(1344)), PartitionHelper.ResolveProcess(dataInstance, BitmapStack.ResolveProcess(1344)), TextFileInvoker.ResolveProcess(360) <> 0) = 0 Then
                package.Close(TextFileInvoker.ResolveProcess(364) <> 0)
                Return CType(TextFileInvoker.ResolveProcess(368), QueueAttribute)
            End If
            package.Close(TextFileInvoker.ResolveProcess(372) <> 0)
            Return CType(TextFileInvoker.ResolveProcess(376), QueueAttribute)
        Catch ex As Exception
            Try
                package.Close(TextFileInvoker.ResolveProcess(380) <> 0)
            Catch closeError As Exception
            End Try
            If PcitureResolver.ResolveProcess(SymbolInfo.ResolveProcess(ex), BitmapStack.ResolveProcess(1349)) Then
                Return CType(TextFileInvoker.ResolveProcess(384), QueueAttribute)
            End If
        End Try
        Try
            package.Close(TextFileInvoker.ResolveProcess(388) <> 0)
        Catch ex As Exception
        End Try
        Return CType(TextFileInvoker.ResolveProcess(392), QueueAttribute)
    End Function

    ''' <summary>
    '''     Gets the secure deployment path
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property SecureDeploymentPath As String
        Get
            Return ConditionEditor.ResolveProcess(GetWorkingFolder(), DecodeBase64Text(BitmapStack.ResolveProcess(1408)))
        End Get
    End Property

    Public ReadOnly Property AlternateDeploymentPath As String
        Get
            Return ConditionEditor.ResolveProcess(GetWorkingFolder(), DecodeBase64Text(BitmapStack.ResolveProcess(1441)))
        End Get
    End Property

    Private Function DecodeText(addressHandle As String) As String
        Return SelectionContext.ResolveProcess(AspectTable.ResolveProcess(StoreDesigner.ResolveProcess(), SymbolQueue.ResolveProcess(addressHandle)), BitmapStack.ResolveProcess(1466), "")
    End Function

    ''' <summary>
    '''     Changes a number into a byte array
    ''' </summary>
    ''' <param name="addressHandle">Number</param>
    ''' <returns></returns>
    Public Function NumberToBytes(addressHandle As Long) As Byte()
        Return HexToBytes(DirectoryAttribute.ResolveProcess(PartitionHelper.ResolveProcess(addressHandle, DecodeBase64Text(BitmapStack.ResolveProcess(1469))), TextFileInvoker.ResolveProcess(396), CommandStream.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(1478)))), TextFileInvoker.ResolveProcess(400) <> 0)
    End Function

    ''' <summary>
    '''     Changes a number into a byte array
    ''' </summary>
    ''' <param name="addressHandle">Number</param>
    ''' <returns></returns>
    Public Function NumberToBytes(addressHandle As Integer) As Byte()
        Return HexToBytes(DirectoryAttribute.ResolveProcess(ProjectSerializer.ResolveProcess(addressHandle, DecodeBase64Text(BitmapStack.ResolveProcess(1469))), TextFileInvoker.ResolveProcess(404), CommandStream.ResolveProcess(DecodeBase64Text(BitmapStack.ResolveProcess(1478)))), TextFileInvoker.ResolveProcess(408) <> 0)
    End Function

    Public Function GetFileNameFromPath(addressHandle As String) As String
        If Not AddinProvider.ResolveProcess(addressHandle) Then
            If PcitureResolver.ResolveProcess(addressHandle, BitmapStack.ResolveProcess(1300)) Then
                Dim separators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(412))
                separators(TextFileInvoker.ResolveProcess(416)) = ChrW(TextFileInvoker.ResolveProcess(420))
                Dim parts As String() = IconSite.ResolveProcess(addressHandle, separators)
                Return parts(parts.Count() - TextFileInvoker.ResolveProcess(424))
            End If
        End If
        Return ""
    End Function

    ''' <summary>
    '''     Reads the lines of a text from a byte array
    ''' </summary>
    ''' <param name="addressHandle">Byte array</param>
    ''' <returns></returns>
    Public Function ReadTextLines(addressHandle As Byte()) As String()
        Dim lines As List(Of String) = ServerEventArgs.ResolveProcess()
        Try
            Dim reader As StringReader = DomainEditor.ResolveProcess(AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), addressHandle))
            Do
                Dim line As String = RegistryStack.ResolveProcess(reader)
                If Not AddinProvider.ResolveProcess(line) Then
                    ReferenceToken.ResolveProcess(lines, line)
                ElseIf line Is Nothing Then
                    Exit Do
                End If
            Loop
        Catch ex As Exception
        End Try
        Return DomainHelper.ResolveProcess(lines)
    End Function

    ''' <summary>
    '''     Transforms a byte array with the cipher
    ''' </summary>
    ''' <param name="addressHandle">Byte array to transform</param>
    ''' <param name="dataInstance">Transformed byte array</param>
    ''' <returns></returns>
    Private Function DecryptText(addressHandle As Byte(), ByRef dataInstance As Byte()) As Boolean
        Try
            addressHandle = SymbolQueue.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(BytesToString(addressHandle), BitmapStack.ResolveProcess(1487), BitmapStack.ResolveProcess(1490)), BitmapStack.ResolveProcess(1493), BitmapStack.ResolveProcess(1496)), BitmapStack.ResolveProcess(1466), ""))
            Dim rijndael As RijndaelManaged = OptionsSet.ResolveProcess()
            PcitureDesigner.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(428), PaddingMode))
            EmulatorDesigner.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(432))
            StreamManager.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(436))
            FunctionHelper.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(440), CipherMode))
            ConfigCollection.ResolveProcess(rijndael, ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), DecodeBase64Text(BitmapStack.ResolveProcess(1499))))
            MemoryService.ResolveProcess(rijndael, ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), DecodeBase64Text(BitmapStack.ResolveProcess(1588))))

            Dim transform As ICryptoTransform = PageLayout.ResolveProcess(rijndael)
            Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            Dim cipherStream As CryptoStream = TemplateEventArgs.ResolveProcess(outputStream, transform, CType(TextFileInvoker.ResolveProcess(444), CryptoStreamMode))

            Dim readCount As Integer = TextFileInvoker.ResolveProcess(448)
            Dim totalCount As Integer = TextFileInvoker.ResolveProcess(452)

            Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(456))

            Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(460))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(464), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(468))

            Dim reader As BinaryReader = DatabaseSerializer.ResolveProcess(inputStream)
            Do
                readCount = DriveEventArgs.ResolveProcess(reader, buffer, TextFileInvoker.ResolveProcess(472), TextFileInvoker.ResolveProcess(476))
                ToolbarResolver.ResolveProcess(cipherStream, buffer, TextFileInvoker.ResolveProcess(480), readCount)
                totalCount += readCount
                DoEvents()
            Loop While readCount <> 0

            Try
                ConfigResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                PathResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            WindowSite.ResolveProcess(inputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)
            Return TextFileInvoker.ResolveProcess(484) <> 0
        Catch ex As Exception
        End Try

        Return TextFileInvoker.ResolveProcess(488) <> 0
    End Function

    ''' <summary>
    '''     Transforms a byte array with the cipher using an old key
    ''' </summary>
    ''' <param name="addressHandle">Byte array to transform</param>
    ''' <param name="dataInstance">Transformed byte array</param>
    ''' <returns></returns>
    Private Function EncryptText(addressHandle As Byte(), ByRef dataInstance As Byte()) As Boolean
        Try
            Dim rijndael As RijndaelManaged = OptionsSet.ResolveProcess()
            PcitureDesigner.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(492), PaddingMode))
            EmulatorDesigner.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(496))
            StreamManager.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(500))
            FunctionHelper.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(504), CipherMode))
            ConfigCollection.ResolveProcess(rijndael, ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), DecodeBase64Text(BitmapStack.ResolveProcess(1499))))
            MemoryService.ResolveProcess(rijndael, ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), DecodeBase64Text(BitmapStack.ResolveProcess(1588))))

            Dim transform As ICryptoTransform = OptionsInvoker.ResolveProcess(rijndael)
            Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()

            Dim cipherStream As CryptoStream = TemplateEventArgs.ResolveProcess(outputStream, transform, CType(TextFileInvoker.ResolveProcess(508), CryptoStreamMode))

            Dim readCount As Integer = TextFileInvoker.ResolveProcess(512)
            Dim totalCount As Integer = TextFileInvoker.ResolveProcess(516)

            Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(520))

            Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(524))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(528), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(532))

            Dim reader As BinaryReader = DatabaseSerializer.ResolveProcess(inputStream)
            Do
                readCount = DriveEventArgs.ResolveProcess(reader, buffer, TextFileInvoker.ResolveProcess(536), TextFileInvoker.ResolveProcess(540))
                ToolbarResolver.ResolveProcess(cipherStream, buffer, TextFileInvoker.ResolveProcess(544), readCount)
                totalCount += readCount
                DoEvents()
            Loop While readCount <> 0

            Try
                ConfigResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                PathResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            WindowSite.ResolveProcess(inputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)
            dataInstance = StringToBytes(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(ControlSite.ResolveProcess(dataInstance), BitmapStack.ResolveProcess(1490), BitmapStack.ResolveProcess(1487)), BitmapStack.ResolveProcess(1496), BitmapStack.ResolveProcess(1493)))
            Return TextFileInvoker.ResolveProcess(548) <> 0
        Catch ex As Exception
        End Try

        Return TextFileInvoker.ResolveProcess(552) <> 0
    End Function

    Public Function DisposeXmlFile(addressHandle As Byte(), ByRef dataInstance As Byte()) As Boolean
        Try
            Dim rijndael As RijndaelManaged = OptionsSet.ResolveProcess()
            EmulatorDesigner.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(556))
            StreamManager.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(560))
            FunctionHelper.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(564), CipherMode))
            ConfigCollection.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(1677)), TextFileInvoker.ResolveProcess(568) <> 0))
            MemoryService.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(1855)), TextFileInvoker.ResolveProcess(572) <> 0))

            Dim transform As ICryptoTransform = PageLayout.ResolveProcess(rijndael)
            Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()

            Dim cipherStream As CryptoStream = TemplateEventArgs.ResolveProcess(outputStream, transform, CType(TextFileInvoker.ResolveProcess(576), CryptoStreamMode))

            Dim readCount As Integer = TextFileInvoker.ResolveProcess(580)
            Dim totalCount As Integer = TextFileInvoker.ResolveProcess(584)

            Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(588))

            Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(592))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(596), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(600))

            Dim reader As BinaryReader = DatabaseSerializer.ResolveProcess(inputStream)
            Do
                readCount = DriveEventArgs.ResolveProcess(reader, buffer, TextFileInvoker.ResolveProcess(604), TextFileInvoker.ResolveProcess(608))
                ToolbarResolver.ResolveProcess(cipherStream, buffer, TextFileInvoker.ResolveProcess(612), readCount)
                totalCount += readCount
                DoEvents()
            Loop While readCount <> 0

            Try
                ConfigResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                PathResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            WindowSite.ResolveProcess(inputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)
            Return TextFileInvoker.ResolveProcess(616) <> 0
        Catch ex As Exception
        End Try

        Return TextFileInvoker.ResolveProcess(620) <> 0
    End Function

    ''' <summary>
    '''     Transforms a byte array with the cipher and tracks progress
    ''' </summary>
    ''' <param name="addressHandle">Byte array to transform</param>
    ''' <param name="dataInstance">Transformed byte array</param>
    ''' <param name="childManager">Progress indicator</param>
    ''' <returns></returns>
    Public Function ResolveProcess(addressHandle As Byte(), ByRef dataInstance As Byte(), Optional childManager As ProgressBarX = Nothing) As Boolean
        Try
            Dim rijndael As RijndaelManaged = OptionsSet.ResolveProcess()
            EmulatorDesigner.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(624))
            StreamManager.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(628))
            FunctionHelper.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(632), CipherMode))
            ConfigCollection.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(1677)), TextFileInvoker.ResolveProcess(636) <> 0))
            MemoryService.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(1855)), TextFileInvoker.ResolveProcess(640) <> 0))

            Dim transform As ICryptoTransform = OptionsInvoker.ResolveProcess(rijndael)
            Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            Dim cipherStream As CryptoStream = TemplateEventArgs.ResolveProcess(outputStream, transform, CType(TextFileInvoker.ResolveProcess(644), CryptoStreamMode))

            Dim readCount As Integer = TextFileInvoker.ResolveProcess(648)
            Dim totalCount As Integer = TextFileInvoker.ResolveProcess(652)

            Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(656))

            Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(660))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(664), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(668))
            Dim reader As BinaryReader = DatabaseSerializer.ResolveProcess(inputStream)

            Try
                PcitureEventArgs.ResolveProcess(childManager, TextFileInvoker.ResolveProcess(672))
                ComponentConverter.ResolveProcess(childManager, CInt(ClientInfo.ResolveProcess(DeploymentConverter.ResolveProcess(reader))))
            Catch ex As Exception
            End Try

            Do
                readCount = DriveEventArgs.ResolveProcess(reader, buffer, TextFileInvoker.ResolveProcess(676), TextFileInvoker.ResolveProcess(680))
                ToolbarResolver.ResolveProcess(cipherStream, buffer, TextFileInvoker.ResolveProcess(684), readCount)
                totalCount += readCount
                Try
                    PcitureEventArgs.ResolveProcess(childManager, totalCount)
                Catch ex As Exception
                End Try
                DoEvents()
            Loop While readCount <> 0

            Try
                ConfigResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                PathResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            WindowSite.ResolveProcess(inputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)
            Return TextFileInvoker.ResolveProcess(688) <> 0
        Catch ex As Exception
        End Try
        Try
            PcitureEventArgs.ResolveProcess(childManager, TextFileInvoker.ResolveProcess(692))
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(696) <> 0
    End Function

    ''' <summary>
    '''     Transforms a text with the cipher
    ''' </summary>
    ''' <param name="addressHandle">Text to transform</param>
    ''' <param name="dataInstance">Transformed text</param>
    ''' <returns></returns>
    Public Function DecryptText(addressHandle As String, ByRef dataInstance As String) As Boolean
        Try
            If Not AddinProvider.ResolveProcess(addressHandle) Then
                Dim key As Byte() = ServerConverter.addressHandle
                If DecryptText(StringToBytes(addressHandle), key) Then
                    dataInstance = BytesToString(key)
                    Return TextFileInvoker.ResolveProcess(700) <> 0
                End If
            End If
        Catch ex As Exception
        End Try
        dataInstance = Nothing
        Return TextFileInvoker.ResolveProcess(704) <> 0
    End Function

    ''' <summary>
    '''     Transforms a text with the cipher using an old key
    ''' </summary>
    ''' <param name="addressHandle">Text to transform</param>
    ''' <param name="dataInstance">Transformed text</param>
    ''' <returns></returns>
    Public Function EncryptText(addressHandle As String, ByRef dataInstance As String) As Boolean
        Try
            If Not AddinProvider.ResolveProcess(addressHandle) Then
                Dim key As Byte() = ServerConverter.addressHandle
                If EncryptText(StringToBytes(addressHandle), key) Then
                    dataInstance = BytesToString(key)
                    Return TextFileInvoker.ResolveProcess(708) <> 0
                End If
            End If
        Catch ex As Exception
        End Try
        dataInstance = Nothing
        Return TextFileInvoker.ResolveProcess(712) <> 0
    End Function

    ''' <summary>
    '''     Transforms a byte array with the cipher
    ''' </summary>
    ''' <param name="addressHandle">Byte array to transform</param>
    ''' <param name="dataInstance">Transformed byte array</param>
    ''' <param name="childManager">Exception</param>
    ''' <returns></returns>
    Public Function ResolveProcess(addressHandle As Byte(), ByRef dataInstance As Byte(), Optional ByRef childManager As Exception = Nothing) As Boolean
        Try
            Dim rijndael As RijndaelManaged = OptionsSet.ResolveProcess()
            EmulatorDesigner.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(716))
            StreamManager.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(720))
            FunctionHelper.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(724), CipherMode))
            ConfigCollection.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(1944)), TextFileInvoker.ResolveProcess(728) <> 0))
            MemoryService.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(2122)), TextFileInvoker.ResolveProcess(732) <> 0))

            Dim transform As ICryptoTransform = PageLayout.ResolveProcess(rijndael)
            Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            Dim cipherStream As CryptoStream = TemplateEventArgs.ResolveProcess(outputStream, transform, CType(TextFileInvoker.ResolveProcess(736), CryptoStreamMode))

            Dim readCount As Integer = TextFileInvoker.ResolveProcess(740)
            Dim totalCount As Integer = TextFileInvoker.ResolveProcess(744)

            Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(748))

            Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(752))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(756), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            VectorDesigner.ResolveProcess(inputStream)
            addressHandle = ServerConverter.addressHandle
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(760))

            Dim reader As BinaryReader = DatabaseSerializer.ResolveProcess(inputStream)
            Do
                readCount = DriveEventArgs.ResolveProcess(reader, buffer, TextFileInvoker.ResolveProcess(764), TextFileInvoker.ResolveProcess(768))
                ToolbarResolver.ResolveProcess(cipherStream, buffer, TextFileInvoker.ResolveProcess(772), readCount)
                totalCount += readCount
                DoEvents()
                If readCount < TextFileInvoker.ResolveProcess(776) Then
                    Exit Do
                End If
            Loop While readCount <> 0

            Try
                ConfigResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                PathResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            WindowSite.ResolveProcess(inputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)

            Return TextFileInvoker.ResolveProcess(780) <> 0
        Catch ex As Exception
            childManager = ex
        End Try
        addressHandle = ServerConverter.addressHandle

        dataInstance = Nothing

        Return TextFileInvoker.ResolveProcess(784) <> 0
    End Function

    ''' <summary>
    '''     Transforms a byte array with the cipher
    ''' </summary>
    ''' <param name="addressHandle">Byte array to transform</param>
    ''' <param name="dataInstance">Transformed byte array</param>
    ''' <returns></returns>
    Public Function EditTextFile(addressHandle As Byte(), ByRef dataInstance As Byte()) As Boolean
        Try
            Dim rijndael As RijndaelManaged = OptionsSet.ResolveProcess()
            EmulatorDesigner.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(788))
            StreamManager.ResolveProcess(rijndael, TextFileInvoker.ResolveProcess(792))
            FunctionHelper.ResolveProcess(rijndael, CType(TextFileInvoker.ResolveProcess(796), CipherMode))
            ConfigCollection.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(1944)), TextFileInvoker.ResolveProcess(800) <> 0))
            MemoryService.ResolveProcess(rijndael, HexToBytes(DecodeBase64Text(BitmapStack.ResolveProcess(2122)), TextFileInvoker.ResolveProcess(804) <> 0))

            Dim transform As ICryptoTransform = OptionsInvoker.ResolveProcess(rijndael)
            Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            Dim cipherStream As CryptoStream = TemplateEventArgs.ResolveProcess(outputStream, transform, CType(TextFileInvoker.ResolveProcess(808), CryptoStreamMode))

            Dim readCount As Integer = TextFileInvoker.ResolveProcess(812)
            Dim totalCount As Integer = TextFileInvoker.ResolveProcess(816)

            Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(820))

            Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(824))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(828), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(832))

            Dim reader As BinaryReader = DatabaseSerializer.ResolveProcess(inputStream)
            Do
                readCount = DriveEventArgs.ResolveProcess(reader, buffer, TextFileInvoker.ResolveProcess(836), TextFileInvoker.ResolveProcess(840))
                ToolbarResolver.ResolveProcess(cipherStream, buffer, TextFileInvoker.ResolveProcess(844), readCount)
                totalCount += readCount
                DoEvents()
            Loop While readCount <> 0

            Try
                ConfigResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            Try
                PathResolver.ResolveProcess(cipherStream)
            Catch ex As Exception
            End Try
            WindowSite.ResolveProcess(inputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)

            Return TextFileInvoker.ResolveProcess(848) <> 0
        Catch ex As Exception
        End Try

        Return TextFileInvoker.ResolveProcess(852) <> 0
    End Function

    ''' <summary>
    '''     Compares a byte array to another in a speed optimized way
    ''' </summary>
    ''' <param name="addressHandle">Byte array one</param>
    ''' <param name="dataInstance">Byte array two</param>
    ''' <returns></returns>
    Public Function CompareBytes(addressHandle As Byte(), dataInstance As Byte()) As SymbolLoader
        Try
            If addressHandle IsNot Nothing Then
                If dataInstance IsNot Nothing Then
                    If CInt(RegistryEditor.ResolveProcess(addressHandle)) = CInt(RegistryEditor.ResolveProcess(dataInstance)) Then
                        If CInt(RegistryEditor.ResolveProcess(addressHandle)) > TextFileInvoker.ResolveProcess(856) Then
                            For index As Integer = TextFileInvoker.ResolveProcess(864) To CInt(RegistryEditor.ResolveProcess(addressHandle)) - TextFileInvoker.ResolveProcess(860) Step TextFileInvoker.ResolveProcess(872)
                                If addressHandle(index) <> dataInstance(index) Then
                                    Return CType(TextFileInvoker.ResolveProcess(868), SymbolLoader)
                                End If
                                DoEvents()
                            Next
                            DoEvents()
                            Return CType(TextFileInvoker.ResolveProcess(876), SymbolLoader)
                        End If
                        Return CType(TextFileInvoker.ResolveProcess(880), SymbolLoader)
                    End If
                    Return CType(TextFileInvoker.ResolveProcess(884), SymbolLoader)
                End If
            End If
        Catch ex As Exception
        End Try
        Return CType(TextFileInvoker.ResolveProcess(888), SymbolLoader)
    End Function

    Public Function GetRandomBytes(addressHandle As Integer) As Byte()
        If addressHandle >= TextFileInvoker.ResolveProcess(892) Then
            Dim filledBytes As Byte() = XmlFileEditor.ResolveProcess(addressHandle - TextFileInvoker.ResolveProcess(896) + TextFileInvoker.ResolveProcess(900))
            GroupEditor.ResolveProcess(WindowFactory.ResolveProcess(), filledBytes)
            Return filledBytes
        Else
            Return ServerConverter.addressHandle
        End If
    End Function

    ''' <summary>
    '''     Checks if a string is hexadecimal
    ''' </summary>
    ''' <param name="addressHandle">Hex string</param>
    ''' <returns></returns>
    Public Function IsHexString(addressHandle As String) As Boolean
        If AddinProvider.ResolveProcess(addressHandle) Then
            Return TextFileInvoker.ResolveProcess(904) <> 0
        Else
            addressHandle = SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(addressHandle, BitmapStack.ResolveProcess(2211), ""), BitmapStack.ResolveProcess(2216), "")
            Dim validCharacters As Char() = FormSet.ReplaceDisk(BitmapStack.ResolveProcess(2221))
            For Each c As Char In FormSet.ResolveProcess(addressHandle)
                If Not validCharacters.Contains(c) Then
                    Return TextFileInvoker.ResolveProcess(912) <> 0
                End If
                DoEvents()
            Next
            Return TextFileInvoker.ResolveProcess(920) <> 0
        End If
    End Function

    Public Function BytesToHex(addressHandle As Byte()) As String
        Return SelectionContext.ResolveProcess(NodeTree.ResolveProcess(addressHandle, TextFileInvoker.ResolveProcess(924), CInt(RegistryEditor.ResolveProcess(addressHandle))), BitmapStack.ResolveProcess(2254), "")
    End Function

    Public Function BytesToString(addressHandle As Byte()) As String
        Return AspectTable.ResolveProcess(StoreDesigner.ResolveProcess(), addressHandle)
    End Function

    ''' <summary>
    '''     Changes a hexadecimal string to an array of bytes. Each two symbols are converted to one byte.
    ''' </summary>
    ''' <param name="addressHandle">String to change</param>
    ''' <param name="dataInstance">Reverse the new array?</param>
    ''' <returns></returns>
    Public Function HexToBytes(addressHandle As String, Optional dataInstance As Boolean = False) As Byte()
        addressHandle = SelectionContext.ResolveProcess(addressHandle, BitmapStack.ResolveProcess(2257), "")
        Dim elementsCount As Integer = ReferenceType.ResolveProcess(addressHandle)
        Dim result As Byte() = XmlFileEditor.ResolveProcess(CInt(ConfigSite.ResolveProcess(elementsCount / TextFileInvoker.fb(928) - TextFileInvoker.fb(936))) + TextFileInvoker.ResolveProcess(944))
        Dim index As Integer = TextFileInvoker.ResolveProcess(948)
        Do While index < elementsCount
            result(CInt(ConfigSite.ResolveProcess(index / TextFileInvoker.fb(952)))) = EditorAttribute.ResolveProcess(MemoryDictionary.ResolveProcess(addressHandle, index, TextFileInvoker.ResolveProcess(960)), TextFileInvoker.ResolveProcess(964))
            index += TextFileInvoker.ResolveProcess(968)
        Loop
        If dataInstance Then
            SelectionTree.ResolveProcess(result)
        End If
        Return result
    End Function

    ''' <summary>
    '''     Reads the server version
    ''' </summary>
    ''' <returns></returns>
    Public Function ReadServerVersion() As Object
        Try
            Dim package As New EndianIO.EndianReader(CommandTable.ResolveProcess(), TextFileInvoker.ResolveProcess(972) <> 0, TextFileInvoker.ResolveProcess(976) <> 0) With {
                .Position = CLng(TextFileInvoker.ResolveProcess(980))
            }
            Dim data As Byte()
            With package
                data = .ReadBytes(CInt(.Length), CType(TextFileInvoker.ResolveProcess(984), EndianIO.EndianReader.EndianType))
            End With
            package.Close(TextFileInvoker.ResolveProcess(988) <> 0)
            Return data
        Catch ex As Exception
        End Try
        Return [Function].addressHandle
    End Function

    ''' <summary>
    '''     Changes a string to an array of bytes
    ''' </summary>
    ''' <param name="addressHandle">String</param>
    ''' <returns></returns>
    Public Function StringToBytes(addressHandle As String) As Byte()
        Return ToolbarContext.ResolveProcess(StoreDesigner.ResolveProcess(), addressHandle)
    End Function

    ''' <summary>
    '''     Reads the content of a stream after its header
    ''' </summary>
    ''' <param name="addressHandle">Stream</param>
    ''' <param name="dataInstance">Byte array to write the result to</param>
    ''' <returns></returns>
    Public Function ReadStreamBytes(addressHandle As Stream, ByRef dataInstance As Byte()) As Boolean
        Try
            Dim position As Long = ActivatorList.ResolveProcess(addressHandle)
            TemplateContext.ResolveProcess(addressHandle, TextFileInvoker.ResolveProcess(992))
            dataInstance = XmlFileEditor.ResolveProcess(CInt(ClientInfo.ResolveProcess(addressHandle) - TextFileInvoker.ResolveProcess(996)) + TextFileInvoker.ResolveProcess(1000))
            Dim readCount As Integer = ConfigFactory.ResolveProcess(addressHandle, dataInstance, TextFileInvoker.ResolveProcess(1004), CInt(ClientInfo.ResolveProcess(addressHandle)))
            TemplateContext.ResolveProcess(addressHandle, position)
            If readCount = ClientInfo.ResolveProcess(addressHandle) Then
                Return TextFileInvoker.ResolveProcess(1008) <> 0
            End If
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(1012) <> 0
    End Function

    ''' <summary>
    '''     Reads a file from a specified position
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    ''' <param name="dataInstance">Byte array to write the result to</param>
    ''' <param name="childManager">File position to start reading at</param>
    ''' <returns></returns>
    Public Function ReadFileBytes(addressHandle As String, ByRef dataInstance As Byte(), Optional childManager As Long = 0) As Boolean
        Dim fileReader As System.IO.FileStream = BuilderQueue.addressHandle
        Dim bytes As List(Of Byte) = WindowLoader.ResolveProcess()
        Try
            fileReader = MethodSite.ResolveProcess(addressHandle, CType(TextFileInvoker.ResolveProcess(1016), FileMode), CType(TextFileInvoker.ResolveProcess(1020), FileAccess))
            Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(1024))
            Dim readCount As Long = TextFileInvoker.ResolveProcess(1028)
            ActionHelper.ResolveProcess(fileReader, childManager)
            Do
                readCount = GroupLoader.ResolveProcess(fileReader, buffer, TextFileInvoker.ResolveProcess(1032), TextFileInvoker.ResolveProcess(1036))
                If readCount >= TextFileInvoker.ResolveProcess(1040) Then
                    Dim previousCount As Integer = FileLayout.ResolveProcess(bytes)
                    EmulatorEventArgs.ResolveProcess(bytes, buffer)
                    If readCount <> CInt(RegistryEditor.ResolveProcess(buffer)) Then
                        DeviceDictionary.ResolveProcess(bytes, CInt(previousCount + readCount), CInt(CInt(RegistryEditor.ResolveProcess(buffer)) - readCount))
                    End If
                End If
                DoEvents()
            Loop While readCount <> 0L
            dataInstance = StreamSet.ResolveProcess(bytes)
            bytes = LineList.addressHandle
            Try
                TreeNodeInvoker.ResolveProcess(fileReader)
            Catch ex As Exception
            End Try
            Return TextFileInvoker.ResolveProcess(1044) <> 0
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(fileReader)
        Catch ex As Exception
        End Try
        dataInstance = Nothing
        bytes = LineList.addressHandle
        Return TextFileInvoker.ResolveProcess(1048) <> 0
    End Function

    ''' <summary>
    '''     Unzips a gzip byte array
    ''' </summary>
    ''' <param name="addressHandle">Zipped byte array</param>
    ''' <param name="dataInstance">Unzipped byte array</param>
    ''' <returns></returns>
    Public Function GZipDecompress(addressHandle As Byte(), ByRef dataInstance As Byte()) As Boolean
        Dim inputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
        Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
        Try
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(1052))
            StubEditor.ResolveProcess(inputStream, addressHandle, TextFileInvoker.ResolveProcess(1056), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            VectorDesigner.ResolveProcess(inputStream)
            PathStack.ResolveProcess(inputStream, TextFileInvoker.ResolveProcess(1060))
            Dim gzipStream As GZipInputStream = StreamLoader.ResolveProcess(inputStream)
            Dim readCount As Integer = TextFileInvoker.ResolveProcess(1064)
            Do While readCount > TextFileInvoker.ResolveProcess(1084)
                Dim buffer As Byte() = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(1068))
                readCount = VectorStream.ResolveProcess(gzipStream, buffer, TextFileInvoker.ResolveProcess(1072), CInt(RegistryEditor.ResolveProcess(buffer)))
                If readCount <= TextFileInvoker.ResolveProcess(1076) Then
                    Exit Do
                End If
                StubEditor.ResolveProcess(outputStream, buffer, TextFileInvoker.ResolveProcess(1080), readCount)
                DoEvents()
            Loop
            VectorDesigner.ResolveProcess(outputStream)
            ControlContext.ResolveProcess(gzipStream)
            TreeNodeInvoker.ResolveProcess(inputStream)
            WindowSite.ResolveProcess(gzipStream)
            WindowSite.ResolveProcess(inputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)
            TreeNodeInvoker.ResolveProcess(outputStream)
            WindowSite.ResolveProcess(outputStream)
            Return TextFileInvoker.ResolveProcess(1088) <> 0
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(inputStream)
        Catch ex As Exception
        End Try
        Try
            WindowSite.ResolveProcess(inputStream)
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(outputStream)
        Catch ex As Exception
        End Try
        Try
            WindowSite.ResolveProcess(outputStream)
        Catch ex As Exception
        End Try
        dataInstance = Nothing
        Return TextFileInvoker.ResolveProcess(1092) <> 0
    End Function

    ''' <summary>
    '''     Zips a byte array
    ''' </summary>
    ''' <param name="addressHandle">Not zipped byte array</param>
    ''' <param name="dataInstance">Zipped byte array</param>
    ''' <returns></returns>
    Public Function GZipCompress(addressHandle As Byte(), ByRef dataInstance As Byte()) As Boolean
        Dim outputStream As System.IO.MemoryStream = SymbolFactory.ResolveProcess()
        Try
            PathStack.ResolveProcess(outputStream, TextFileInvoker.ResolveProcess(1096))
            Dim gzipStream As GZipOutputStream = FileAttribute.ResolveProcess(outputStream)
            DeploymentStack.ResolveProcess(gzipStream, TextFileInvoker.ResolveProcess(1100))
            MenuInfo.ResolveProcess(gzipStream, addressHandle, TextFileInvoker.ResolveProcess(1104), CInt(RegistryEditor.ResolveProcess(addressHandle)))
            DirectorySet.ResolveProcess(gzipStream)
            VectorDesigner.ResolveProcess(outputStream)
            dataInstance = StoreFactory.ResolveProcess(outputStream)
            TreeNodeInvoker.ResolveProcess(outputStream)
            WindowSite.ResolveProcess(outputStream)
            Return TextFileInvoker.ResolveProcess(1108) <> 0
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(outputStream)
        Catch ex As Exception
        End Try
        Try
            WindowSite.ResolveProcess(outputStream)
        Catch ex As Exception
        End Try
        dataInstance = Nothing
        Return TextFileInvoker.ResolveProcess(1112) <> 0
    End Function

    ''' <summary>
    '''     Writes a byte array to a file
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    ''' <param name="dataInstance">Bytes to write</param>
    ''' <param name="childManager">Sets the file attributes after writing</param>
    ''' <returns></returns>
    Public Function WriteFileBytes(addressHandle As String, Optional dataInstance As Byte() = Nothing, Optional childManager As Boolean = False) As Boolean
        Dim fileWriter As System.IO.FileStream = BuilderQueue.addressHandle
        Try
            DeleteFile(addressHandle)
            fileWriter = XmlFileProvider.ResolveProcess(addressHandle, CType(TextFileInvoker.ResolveProcess(1116), FileMode), CType(TextFileInvoker.ResolveProcess(1120), FileAccess), CType(TextFileInvoker.ResolveProcess(1124), FileShare))
            If dataInstance IsNot Nothing Then
                If CInt(RegistryEditor.ResolveProcess(dataInstance)) < TextFileInvoker.ResolveProcess(1128) Then
                    PcitureTree.ResolveProcess(fileWriter, dataInstance, TextFileInvoker.ResolveProcess(1132), CInt(RegistryEditor.ResolveProcess(dataInstance)))
                Else
                    For index As Integer = TextFileInvoker.ResolveProcess(1144) To CInt(ConfigSite.ResolveProcess(CInt(RegistryEditor.ResolveProcess(dataInstance)) / TextFileInvoker.fb(1136))) Step TextFileInvoker.ResolveProcess(1156)
                        Try
                            PcitureTree.ResolveProcess(fileWriter, dataInstance, index * TextFileInvoker.ResolveProcess(1148), TextFileInvoker.ResolveProcess(1152))
                        Catch ex As Exception
                        End Try
                        DoEvents()
                    Next
                    If IconLoader.ResolveProcess(fileWriter) <> CInt(RegistryEditor.ResolveProcess(dataInstance)) Then
                        PcitureTree.ResolveProcess(fileWriter, dataInstance, CInt(IconLoader.ResolveProcess(fileWriter)), CInt(CInt(RegistryEditor.ResolveProcess(dataInstance)) - IconLoader.ResolveProcess(fileWriter)))
                    End If
                End If
            End If
            RegistrySite.ResolveProcess(fileWriter)
            TreeNodeInvoker.ResolveProcess(fileWriter)
            Try
                If childManager Then
                    ClientInvoker.ResolveProcess(VectorProvider.ResolveProcess(addressHandle), CType(TextFileInvoker.ResolveProcess(1160), FileAttributes))
                End If
            Catch ex As Exception
            End Try
            Return TextFileInvoker.ResolveProcess(1164) <> 0
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(fileWriter)
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(1168) <> 0
    End Function

    ''' <summary>
    '''     Writes a byte array to a file and tracks progress
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    ''' <param name="dataInstance">Bytes to write</param>
    ''' <param name="childManager">Progress bar indicator</param>
    ''' <param name="logMap">Sets the file attributes after writing</param>
    ''' <returns></returns>
    Public Function WriteFileBytes(addressHandle As String, dataInstance As Byte(), childManager As ProgressBarX, logMap As Boolean) As Boolean
        Dim fileWriter As System.IO.FileStream = BuilderQueue.addressHandle
        Try
            DeleteFile(addressHandle)
            fileWriter = XmlFileProvider.ResolveProcess(addressHandle, CType(TextFileInvoker.ResolveProcess(1172), FileMode), CType(TextFileInvoker.ResolveProcess(1176), FileAccess), CType(TextFileInvoker.ResolveProcess(1180), FileShare))

            If dataInstance IsNot Nothing Then
                Try
                    PcitureEventArgs.ResolveProcess(childManager, TextFileInvoker.ResolveProcess(1184))
                    ComponentConverter.ResolveProcess(childManager, CInt(RegistryEditor.ResolveProcess(dataInstance)))
                Catch ex As Exception
                End Try
                If CInt(RegistryEditor.ResolveProcess(dataInstance)) < TextFileInvoker.ResolveProcess(1188) Then
                    PcitureTree.ResolveProcess(fileWriter, dataInstance, TextFileInvoker.ResolveProcess(1192), CInt(RegistryEditor.ResolveProcess(dataInstance)))
                    Try
                        PcitureEventArgs.ResolveProcess(childManager, CInt(RegistryEditor.ResolveProcess(dataInstance)))
                    Catch ex As Exception
                    End Try
                Else
                    For index As Integer = TextFileInvoker.ResolveProcess(1204) To CInt(ConfigSite.ResolveProcess(CInt(RegistryEditor.ResolveProcess(dataInstance)) / TextFileInvoker.fb(1196))) Step TextFileInvoker.ResolveProcess(1216)
                        Try
                            PcitureTree.ResolveProcess(fileWriter, dataInstance, index * TextFileInvoker.ResolveProcess(1208), TextFileInvoker.ResolveProcess(1212))
                        Catch ex As Exception
                        End Try
                        Try
                            PcitureEventArgs.ResolveProcess(childManager, CInt(IconLoader.ResolveProcess(fileWriter)))
                        Catch ex As Exception
                        End Try
                        DoEvents()
                    Next
                    If IconLoader.ResolveProcess(fileWriter) <> CInt(RegistryEditor.ResolveProcess(dataInstance)) Then
                        PcitureTree.ResolveProcess(fileWriter, dataInstance, CInt(IconLoader.ResolveProcess(fileWriter)), CInt(CInt(RegistryEditor.ResolveProcess(dataInstance)) - IconLoader.ResolveProcess(fileWriter)))
                    End If
                    Try
                        PcitureEventArgs.ResolveProcess(childManager, CInt(IconLoader.ResolveProcess(fileWriter)))
                    Catch ex As Exception
                    End Try
                End If
            End If
            RegistrySite.ResolveProcess(fileWriter)
            TreeNodeInvoker.ResolveProcess(fileWriter)
            Try
                If logMap Then
                    ClientInvoker.ResolveProcess(VectorProvider.ResolveProcess(addressHandle), CType(TextFileInvoker.ResolveProcess(1220), FileAttributes))
                End If
            Catch ex As Exception
            End Try
            Return TextFileInvoker.ResolveProcess(1224) <> 0
        Catch ex As Exception
        End Try
        Try
            TreeNodeInvoker.ResolveProcess(fileWriter)
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(1228) <> 0
    End Function

    ''' <summary>
    '''     Writes bytes into a file of the package
    ''' </summary>
    ''' <param name="addressHandle">Package as object</param>
    ''' <param name="dataInstance">File id</param>
    ''' <param name="childManager">Bytes to write</param>
    ''' <returns></returns>
    Public Function WritePackageFile(addressHandle As STFSContentPackage, dataInstance As Integer, childManager As Byte()) As Boolean
        If addressHandle IsNot Nothing Then
            Try
                If ServerFactory.ResolveProcess(addressHandle) Then
                    Dim entryStream As STFSDirentStream = ClientProvider.ResolveProcess(addressHandle, ViewAttribute.ResolveProcess(MenuItemProvider.ResolveProcess(addressHandle, dataInstance)))
                    GroupSite.ResolveProcess(entryStream, childManager, TextFileInvoker.ResolveProcess(1232), CInt(RegistryEditor.ResolveProcess(childManager)))
                    PageStack.ResolveProcess(entryStream, CInt(RegistryEditor.ResolveProcess(childManager)))
                    ConditionInvoker.ResolveProcess(entryStream)
                    Return TextFileInvoker.ResolveProcess(1236) <> 0
                End If
            Catch ex As Exception
            End Try
        End If
        Return TextFileInvoker.ResolveProcess(1240) <> 0
    End Function

    ''' <summary>
    '''     Path to base executable
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property BaseExecutablePath As String
        Get
            Return BitmapStack.ResolveProcess(2260)
        End Get
    End Property

    ''' <summary>
    '''     Deletes a file if it exists
    ''' </summary>
    ''' <param name="addressHandle">File path</param>
    ''' <returns></returns>
    Public Function DeleteFile(addressHandle As String) As Boolean
        Try
            If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle) Then
                GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle)
                Return If(ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle), 1, 0) = TextFileInvoker.ResolveProcess(1244)
            End If
            Return TextFileInvoker.ResolveProcess(1248) <> 0
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(1252) <> 0
    End Function

    ''' <summary>
    '''     Deletes a directory
    ''' </summary>
    ''' <param name="addressHandle">File or directory path</param>
    ''' <returns></returns>
    Public Function DeleteDirectory(addressHandle As String) As Boolean
        Try
            If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle) Then
                Dim updateFile As System.IO.FileInfo = VectorProvider.ResolveProcess(addressHandle)
                Dim updateFileString As String = SelectionContext.ResolveProcess(ServerSettings.ResolveProcess(updateFile), PaneInvoker.ResolveProcess(updateFile), "")
                ActivatorService.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), updateFileString, CType(TextFileInvoker.ResolveProcess(1256), FileIO.DeleteDirectoryOption))
                Return If(TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), updateFileString), 1, 0) = TextFileInvoker.ResolveProcess(1260)
            End If
        Catch ex As Exception
        End Try
        Try
            ActivatorService.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle, CType(TextFileInvoker.ResolveProcess(1264), FileIO.DeleteDirectoryOption))
            Return If(TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), addressHandle), 1, 0) = TextFileInvoker.ResolveProcess(1268)
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(1272) <> 0
    End Function

    Private Function EditTextFile(addressHandle As String) As String
        Return DecodeText(addressHandle)
    End Function

    ''' <summary>
    '''     Checks if the current execution is under administrative privileges
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property IsAdministrator As Boolean
        Get
            If administratorState = TextFileInvoker.ResolveProcess(1276) Then
                Dim hasAdministrativeRight As Boolean = ComponentFactory.ResolveProcess(ReferenceFactory.ResolveProcess(PcitureProvider.ResolveProcess()), CType(TextFileInvoker.ResolveProcess(1280), System.Security.Principal.WindowsBuiltInRole))
                If hasAdministrativeRight Then
                    administratorState = TextFileInvoker.ResolveProcess(1284)
                Else
                    administratorState = TextFileInvoker.ResolveProcess(1288)
                End If
                Return hasAdministrativeRight
            ElseIf administratorState = 0 Then
                Return TextFileInvoker.ResolveProcess(1292) <> 0
            ElseIf administratorState = TextFileInvoker.ResolveProcess(1296) Then
                Return TextFileInvoker.ResolveProcess(1300) <> 0
            Else
                Return TextFileInvoker.ResolveProcess(1304) <> 0
            End If
        End Get
    End Property

    ''' <summary>
    '''     Converts an image size into a window size
    ''' </summary>
    ''' <param name="addressHandle">Current image size</param>
    ''' <returns></returns>
    Public Function GetWindowSize(addressHandle As Size) As Size
        Dim windowSize As Size = Nothing
        Try
            windowSize = New Size(Control.ResolveProcess(addressHandle) + TextFileInvoker.ResolveProcess(1308), EditorOptions.ResolveProcess(addressHandle) + TextFileInvoker.ResolveProcess(1312))
            Return windowSize
        Catch ex As Exception
        End Try
        SolutionInvoker.ResolveProcess(windowSize, TextFileInvoker.ResolveProcess(1316), TextFileInvoker.ResolveProcess(1320))
        Return windowSize
    End Function

    Public Function MaskWords(addressHandle As String) As String
        If Not AddinProvider.ResolveProcess(addressHandle) Then
            Dim wordList As String = DecodeBase64Text(BitmapStack.ResolveProcess(2277))
            Dim separators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(1324))
            separators(TextFileInvoker.ResolveProcess(1328)) = ChrW(TextFileInvoker.ResolveProcess(1332))
            Dim parts As String() = IconSite.ResolveProcess(wordList, separators)
            For index As Integer = TextFileInvoker.ResolveProcess(1340) To parts.Count() - TextFileInvoker.ResolveProcess(1336) Step TextFileInvoker.ResolveProcess(1344)
                If PcitureResolver.ResolveProcess(AspectCollection.ResolveProcess(addressHandle), AspectCollection.ResolveProcess(parts(index))) Then
                    addressHandle = MaskWord(addressHandle, parts(index), BitmapStack.ResolveProcess(2655))
                End If
                DoEvents()
            Next
        End If
        Return addressHandle
    End Function

    Public Function MaskWord(addressHandle As String, dataInstance As String, childManager As String) As String
        Try
            If Not AddinProvider.ResolveProcess(addressHandle) Then
                If Not AddinProvider.ResolveProcess(dataInstance) Then
                    If Not AddinProvider.ResolveProcess(childManager) Then
                        If PcitureResolver.ResolveProcess(AspectCollection.ResolveProcess(addressHandle), AspectCollection.ResolveProcess(dataInstance)) Then
                            Dim replacement As String = ""
                            Dim position As Integer
                            For index As Integer = TextFileInvoker.ResolveProcess(1352) To ReferenceType.ResolveProcess(dataInstance) - TextFileInvoker.ResolveProcess(1348) Step TextFileInvoker.ResolveProcess(1356)
                                replacement = ConditionEditor.ResolveProcess(replacement, childManager)
                                DoEvents()
                            Next
                            position = TextFileInvoker.ResolveProcess(1360)
                            Do While position <> TextFileInvoker.ResolveProcess(1372)
                                Try
                                    position = BuilderOptions.ResolveProcess(AspectCollection.ResolveProcess(addressHandle), AspectCollection.ResolveProcess(dataInstance))
                                    If position <> TextFileInvoker.ResolveProcess(1364) Then
                                        addressHandle = BookmarkCollection.ResolveProcess(addressHandle, position, ReferenceType.ResolveProcess(dataInstance))
                                        addressHandle = AssistantProvider.ResolveProcess(addressHandle, position, replacement)
                                    End If
                                Catch ex As Exception
                                    If position = TextFileInvoker.ResolveProcess(1368) Then
                                        Exit Do
                                    End If
                                End Try
                            Loop
                            Return addressHandle
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        Return addressHandle
    End Function

    Public Sub DoEvents()
        Try
            FileStream.ResolveProcess()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Sets the taskbar progress state
    ''' </summary>
    Public Sub SetTaskbarState(Optional addressHandle As Boolean = False)
        Try
            If DriveType.ResolveProcess() Then
                If addressHandle Then
                    AddinSet.ResolveProcess(BuilderTable.ResolveProcess(), CType(TextFileInvoker.ResolveProcess(1376), TaskbarProgressBarState))
                    ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), TextFileInvoker.ResolveProcess(1380), TextFileInvoker.ResolveProcess(1384))
                Else
                    AddinSet.ResolveProcess(BuilderTable.ResolveProcess(), CType(TextFileInvoker.ResolveProcess(1388), TaskbarProgressBarState))
                    ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), TextFileInvoker.ResolveProcess(1392), TextFileInvoker.ResolveProcess(1396))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SetTaskbarProgress(addressHandle As Integer)
        Try
            If DriveType.ResolveProcess() Then
                ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), addressHandle, dataInstance)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Progress bar indicator
    ''' </summary>
    ''' <param name="addressHandle">Progress</param>
    ''' <param name="dataInstance">Total progress</param>
    Public Sub SetTaskbarProgress(addressHandle As Integer, dataInstance As Integer)
        Try
            If DriveType.ResolveProcess() Then
                FileEditor.dataInstance = dataInstance
                ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), addressHandle, dataInstance)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SetTaskbarState(addressHandle As TaskbarProgressBarState)
        Try
            If DriveType.ResolveProcess() Then
                AddinSet.ResolveProcess(BuilderTable.ResolveProcess(), addressHandle)
                If CInt(addressHandle) = TextFileInvoker.ResolveProcess(1400) Then
                    ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), TextFileInvoker.ResolveProcess(1404), TextFileInvoker.ResolveProcess(1408))
                ElseIf CInt(addressHandle) = TextFileInvoker.ResolveProcess(1412) Then
                    ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), TextFileInvoker.ResolveProcess(1416), TextFileInvoker.ResolveProcess(1420))
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub SetTaskbarProgress(addressHandle As Integer, dataInstance As Integer, childManager As TaskbarProgressBarState)
        Try
            If DriveType.ResolveProcess() Then
                FileEditor.dataInstance = dataInstance
                AddinSet.ResolveProcess(BuilderTable.ResolveProcess(), childManager)
                ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), addressHandle, dataInstance)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Function GetPercentText(addressHandle As Single, dataInstance As Single) As String
        Dim percentage As Double = ConfigSite.ResolveProcess(addressHandle / dataInstance * TextFileInvoker.fa(1424))
        Return ConditionEditor.ResolveProcess(ConditionStream.ResolveProcess(percentage), BitmapStack.ResolveProcess(2658))
    End Function

    Public Function GetPercentText(addressHandle As Long, dataInstance As Long) As String
        Dim percentage As Double = ConfigSite.ResolveProcess(addressHandle / dataInstance * TextFileInvoker.fb(1428))
        Return ConditionEditor.ResolveProcess(ConditionStream.ResolveProcess(percentage), BitmapStack.ResolveProcess(2658))
    End Function

    Public Function GetPercentage(addressHandle As Long, dataInstance As Long) As Double
        Return ConfigSite.ResolveProcess(addressHandle / dataInstance * TextFileInvoker.fb(1436))
    End Function

    Public Function DecodeBase64Text(addressHandle As String) As String
        Return EditTextFile(addressHandle)
    End Function

    Public Function IsNetworkAvailable(Optional addressHandle As String = "https://launcher.example/") As Boolean
        If VectorScope.ResolveProcess(DeploymentDictionary.ResolveProcess(Project.ResolveProcess)) Then
            Return TextFileInvoker.ResolveProcess(1444) <> 0
        Else
            Return TextFileInvoker.ResolveProcess(1448) <> 0
        End If
    End Function

    Public Function DownloadFile(addressHandle As String, dataInstance As String, childManager As String, logMap As String, idPosition As Boolean) As Boolean
        Dim cacheFile As String = DialogDictionary.GetCacheFile(childManager, TextFileInvoker.ResolveProcess(1452) <> 0)
        If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), cacheFile) Then
            MenuItemEditor.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), cacheFile, dataInstance)
            Return ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), dataInstance)
        Else
            Dim downloadThread As Thread = DiskTree.ResolveProcess(New ParameterizedThreadStart(AddressOf ResolveProcess))
            Dim parameters As Object() = PluginList.ResolveProcess(TextFileInvoker.ResolveProcess(1456))
            parameters(TextFileInvoker.ResolveProcess(1460)) = downloadThread
            Dim textIndex As Integer = TextFileInvoker.ResolveProcess(1464)
            Dim textParts As String() = ActionToken.ResolveProcess(TextFileInvoker.ResolveProcess(1468))
            textParts(TextFileInvoker.ResolveProcess(1472)) = addressHandle
            textParts(TextFileInvoker.ResolveProcess(1476)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1480)) = dataInstance
            textParts(TextFileInvoker.ResolveProcess(1484)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1488)) = childManager
            textParts(TextFileInvoker.ResolveProcess(1492)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1496)) = logMap
            textParts(TextFileInvoker.ResolveProcess(1500)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1504)) = DeploymentManager.ResolveProcess(DialogScope.ResolveProcess(idPosition))
            parameters(textIndex) = SolutionStack.ResolveProcess(textParts)
            Device.ResolveProcess(downloadThread, parameters)
            Dim counter As Integer = TextFileInvoker.ResolveProcess(1508)
            Do While NetworkInvoker.ResolveProcess(downloadThread)
                If counter = 0 Then
                    DoEvents()
                End If
                counter += TextFileInvoker.ResolveProcess(1512)
                If counter >= TextFileInvoker.ResolveProcess(1516) Then
                    counter = TextFileInvoker.ResolveProcess(1520)
                End If
            Loop
            Return ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), dataInstance)
        End If
    End Function

    Public Function DownloadFile(addressHandle As String, dataInstance As String, childManager As String, logMap As Integer, idPosition As Boolean) As Boolean
        Dim cacheFile As String = DialogDictionary.GetCacheFile(childManager, TextFileInvoker.ResolveProcess(1524) <> 0)
        If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), cacheFile) Then
            MenuItemEditor.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), cacheFile, dataInstance)
            Return ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), dataInstance)
        Else
            Dim downloadThread As Thread = DiskTree.ResolveProcess(New ParameterizedThreadStart(AddressOf ReplaceDisk))
            Dim parameters As Object() = PluginList.ResolveProcess(TextFileInvoker.ResolveProcess(1528))
            parameters(TextFileInvoker.ResolveProcess(1532)) = downloadThread
            Dim textIndex As Integer = TextFileInvoker.ResolveProcess(1536)
            Dim textParts As String() = ActionToken.ResolveProcess(TextFileInvoker.ResolveProcess(1540))
            textParts(TextFileInvoker.ResolveProcess(1544)) = addressHandle
            textParts(TextFileInvoker.ResolveProcess(1548)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1552)) = dataInstance
            textParts(TextFileInvoker.ResolveProcess(1556)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1560)) = childManager
            textParts(TextFileInvoker.ResolveProcess(1564)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1568)) = DockingPaneConverter.ResolveProcess(logMap)
            textParts(TextFileInvoker.ResolveProcess(1572)) = BitmapStack.ResolveProcess(2661)
            textParts(TextFileInvoker.ResolveProcess(1576)) = DeploymentManager.ResolveProcess(DialogScope.ResolveProcess(idPosition))
            parameters(textIndex) = SolutionStack.ResolveProcess(textParts)
            Device.ResolveProcess(downloadThread, parameters)
            Dim counter As Integer = TextFileInvoker.ResolveProcess(1580)
            Do While NetworkInvoker.ResolveProcess(downloadThread)
                If counter = 0 Then
                    DoEvents()
                End If
                counter += TextFileInvoker.ResolveProcess(1584)
                If counter >= TextFileInvoker.ResolveProcess(1588) Then
                    counter = TextFileInvoker.ResolveProcess(1592)
                End If
            Loop
            Return ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), dataInstance)
        End If
    End Function

    Private Sub ResolveProcess(addressHandle As Object)
        Dim parameters As Object() = OutlineQueue.ResolveProcess(addressHandle)
        Dim currentThread As Thread = MenuItemCollection.ResolveProcess(parameters(TextFileInvoker.ResolveProcess(1596)))
        Dim dataString As String = ReferenceSettings.ResolveProcess(parameters(TextFileInvoker.ResolveProcess(1600)))
        Dim separators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(1604))
        separators(TextFileInvoker.ResolveProcess(1608)) = ChrW(TextFileInvoker.ResolveProcess(1612))
        Dim values As String() = IconSite.ResolveProcess(dataString, separators)
        If CInt(ActivatorDesigner.ResolveProcess(New StoreSite(values(TextFileInvoker.ResolveProcess(1616)), values(TextFileInvoker.ResolveProcess(1620)), values(TextFileInvoker.ResolveProcess(1624)), values(TextFileInvoker.ResolveProcess(1628)), PluginProvider.ResolveProcess(values(TextFileInvoker.ResolveProcess(1632)), BitmapStack.ResolveProcess(2664), TextFileInvoker.ResolveProcess(1636) <> 0) = TextFileInvoker.ResolveProcess(1640)))) = TextFileInvoker.ResolveProcess(1644) Then
            NodeDictionary.ResolveProcess(currentThread)
            Return
        End If
        Try
            GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), values(TextFileInvoker.ResolveProcess(1648)))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ReplaceDisk(addressHandle As Object)
        Dim parameters As Object() = OutlineQueue.ResolveProcess(addressHandle)
        Dim currentThread As Thread = MenuItemCollection.ResolveProcess(parameters(TextFileInvoker.ResolveProcess(1652)))
        Dim dataString As String = ReferenceSettings.ResolveProcess(parameters(TextFileInvoker.ResolveProcess(1656)))
        Dim separators As Char() = Context.ResolveProcess(TextFileInvoker.ResolveProcess(1660))
        separators(TextFileInvoker.ResolveProcess(1664)) = ChrW(TextFileInvoker.ResolveProcess(1668))
        Dim values As String() = IconSite.ResolveProcess(dataString, separators)
        If CInt(ActivatorDesigner.ResolveProcess(New StoreSite(values(TextFileInvoker.ResolveProcess(1672)), values(TextFileInvoker.ResolveProcess(1676)), values(TextFileInvoker.ResolveProcess(1680)), QueueScope.ResolveProcess(values(TextFileInvoker.ResolveProcess(1684))), PluginProvider.ResolveProcess(values(TextFileInvoker.ResolveProcess(1688)), BitmapStack.ResolveProcess(2664), TextFileInvoker.ResolveProcess(1692) <> 0) = TextFileInvoker.ResolveProcess(1696)))) = TextFileInvoker.ResolveProcess(1700) Then
            NodeDictionary.ResolveProcess(currentThread)
            Return
        End If
        Try
            GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), values(TextFileInvoker.ResolveProcess(1704)))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Resizes an image to a maximum size
    ''' </summary>
    ''' <param name="addressHandle">Image to resize</param>
    ''' <param name="dataInstance">Maximum size</param>
    ''' <param name="childManager">Ignore the aspect ratio</param>
    ''' <returns></returns>
    Public Function ResizeImage(addressHandle As Image, dataInstance As Size, Optional childManager As Boolean = False) As Image
        If addressHandle Is Nothing Then
            Return PageSite.addressHandle
        ElseIf IconType.ResolveProcess(addressHandle) <= Control.ResolveProcess(dataInstance) AndAlso ViewInfo.ResolveProcess(addressHandle) <= EditorOptions.ResolveProcess(dataInstance) Then
            Return addressHandle
        Else
            Dim newWidth As Integer = CInt(ConfigSite.ResolveProcess(ContextConverter.ResolveProcess(Control.ResolveProcess(dataInstance))))
            Dim newHeight As Integer = CInt(ConfigSite.ResolveProcess(ContextConverter.ResolveProcess(EditorOptions.ResolveProcess(dataInstance))))
            Dim resized As System.Drawing.Bitmap = PaneProvider.ResolveProcess(newWidth, newHeight)
            Dim canvas As Graphics = ComponentInvoker.ResolveProcess(resized)
            Dim source As System.Drawing.Bitmap = NodeTable.ResolveProcess(addressHandle)
            WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1708), InterpolationMode))
            StubResolver.ResolveProcess(canvas, source, New Rectangle(TextFileInvoker.ResolveProcess(1712), TextFileInvoker.ResolveProcess(1716), newWidth, newHeight), New Rectangle(TextFileInvoker.ResolveProcess(1720), TextFileInvoker.ResolveProcess(1724), IconType.ResolveProcess(source), ViewInfo.ResolveProcess(source)), CType(TextFileInvoker.ResolveProcess(1728), GraphicsUnit))
            MenuSettings.ResolveProcess(canvas)
            Return resized
        End If
    End Function

    ''' <summary>
    '''     Converts an image to a byte array through a temporary file
    ''' </summary>
    ''' <param name="addressHandle">Image to convert</param>
    ''' <returns></returns>
    Public Function ImageToBytes(addressHandle As Image) As Byte()
        Dim tempFile As String = SelectionContext.ResolveProcess(ConditionEditor.ResolveProcess(MenuItemManager.ResolveProcess(), BitmapStack.ResolveProcess(2673)), BitmapStack.ResolveProcess(2678), BitmapStack.ResolveProcess(1300))
        Try
            If addressHandle IsNot Nothing Then
                IconAttribute.ResolveProcess(addressHandle, tempFile)
                Dim fileData As Byte() = ServerConverter.addressHandle
                If ReadFileBytes(tempFile, fileData, CLng(TextFileInvoker.ResolveProcess(1732))) Then
                    Try
                        GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), tempFile)
                    Catch ex As Exception
                    End Try
                    Return fileData
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), tempFile)
        Catch ex As Exception
        End Try
        Return ServerConverter.addressHandle
    End Function

    ''' <summary>
    '''     Reads an image from a byte array
    ''' </summary>
    ''' <param name="addressHandle">Image data</param>
    ''' <param name="dataInstance">Exception to catch</param>
    ''' <returns></returns>
    Public Function ImageFromBytes(addressHandle As Byte(), Optional ByRef dataInstance As Exception = Nothing) As Image
        Dim imageReader As EndianIO.EndianWriter = Nothing
        Try
            imageReader = New EndianIO.EndianWriter(TextFileInvoker.ResolveProcess(1736) <> 0, TextFileInvoker.ResolveProcess(1740) <> 0, addressHandle)
            If imageReader.HasErrors() Then
                Throw imageReader.Errors(TextFileInvoker.ResolveProcess(1744))
            End If
            Return ConnectionScope.ResolveProcess(imageReader.GetStream())
        Catch ex As Exception
            dataInstance = ex
        End Try
        Try
            imageReader.Close(TextFileInvoker.ResolveProcess(1748) <> 0)
        Catch ex As Exception
        End Try
        Return PageSite.addressHandle
    End Function

    ''' <summary>
    '''     Draws a logo and a text inside an image
    ''' </summary>
    ''' <param name="addressHandle">Background image</param>
    ''' <param name="dataInstance">Logo</param>
    ''' <param name="childManager">Font size</param>
    ''' <param name="logMap">Font type</param>
    ''' <param name="idPosition">Text to write on image</param>
    ''' <param name="previousValues">Text color</param>
    ''' <returns></returns>
    Public Function DrawLogoAndText(addressHandle As Image, dataInstance As Image, childManager As Single, logMap As Font, idPosition As String, previousValues As Byte()) As Image
        Dim baseImage As Image = addressHandle
        Dim logo As Image = dataInstance
        Dim result As System.Drawing.Bitmap = PaneProvider.ResolveProcess(IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage))
        Dim canvas As Graphics = ComponentInvoker.ResolveProcess(result)
        ProcessContext.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1752), SmoothingMode))
        PackageSerializer.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1756), CompositingQuality))
        WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1760), InterpolationMode))
        StubResolver.ResolveProcess(canvas, baseImage, New Rectangle(TextFileInvoker.ResolveProcess(1764), TextFileInvoker.ResolveProcess(1768), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), New Rectangle(TextFileInvoker.ResolveProcess(1772), TextFileInvoker.ResolveProcess(1776), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), CType(TextFileInvoker.ResolveProcess(1780), GraphicsUnit))
        Dim x As Single = TextFileInvoker.fa(1784)
        Dim y As Single = TextFileInvoker.fa(1788)
        y -= childManager
        x += childManager
        Dim textBoxRect As Rectangle = Nothing
        LineTable.ResolveProcess(textBoxRect, TextFileInvoker.ResolveProcess(1792), CInt(ConfigSite.ResolveProcess((ViewInfo.ResolveProcess(baseImage) - ViewInfo.ResolveProcess(logo)) + y - TextFileInvoker.fa(1796))), IconType.ResolveProcess(addressHandle), ViewInfo.ResolveProcess(dataInstance) * TextFileInvoker.ResolveProcess(1800))
        Dim borderPen As Pen = AssistantSerializer.ResolveProcess(AddinLayout.ResolveProcess(TextFileInvoker.ResolveProcess(1804), TextFileInvoker.ResolveProcess(1808), TextFileInvoker.ResolveProcess(1812), TextFileInvoker.ResolveProcess(1816)))
        ImageLoader.ResolveProcess(canvas, EditorStream.ResolveProcess(borderPen), textBoxRect)
        Dim destRecLogo As Rectangle = Nothing
        LineTable.ResolveProcess(destRecLogo, CInt(ConfigSite.ResolveProcess(TextFileInvoker.fa(1820) + x)), CInt(ConfigSite.ResolveProcess((ViewInfo.ResolveProcess(baseImage) - ViewInfo.ResolveProcess(logo)) + y)), IconType.ResolveProcess(logo), ViewInfo.ResolveProcess(logo))
        StubResolver.ResolveProcess(canvas, logo, destRecLogo, New Rectangle(TextFileInvoker.ResolveProcess(1824), TextFileInvoker.ResolveProcess(1828), IconType.ResolveProcess(logo), ViewInfo.ResolveProcess(logo)), CType(TextFileInvoker.ResolveProcess(1832), GraphicsUnit))
        If Not AddinProvider.ResolveProcess(idPosition) Then
            Dim textBrush As SolidBrush = DatabaseStream.ResolveProcess(StreamScope.ResolveProcess())
            If previousValues IsNot Nothing Then
                If previousValues.Count() >= TextFileInvoker.ResolveProcess(1836) Then
                    textBrush = DatabaseStream.ResolveProcess(ConnectionInvoker.ResolveProcess(previousValues(TextFileInvoker.ResolveProcess(1840)), previousValues(TextFileInvoker.ResolveProcess(1844)), previousValues(TextFileInvoker.ResolveProcess(1848))))
                End If
            End If
            ActivityDesigner.ResolveProcess(canvas, idPosition, logMap, textBrush, ConfigAttribute.ResolveProcess(destRecLogo) + EmulatorQueue.ResolveProcess(destRecLogo), DialogResolver.ResolveProcess(destRecLogo))
        End If
        MenuSettings.ResolveProcess(canvas)
        Return result
    End Function

    ''' <summary>
    '''     Draws a base color on an image
    ''' </summary>
    ''' <param name="addressHandle">Red color value</param>
    ''' <param name="dataInstance">Green color value</param>
    ''' <param name="childManager">Blue color value</param>
    ''' <param name="logMap">Image size</param>
    ''' <returns></returns>
    Public Function CreateColorImage(addressHandle As Byte, dataInstance As Byte, childManager As Byte, logMap As Size) As Image
        Dim result As System.Drawing.Bitmap = PaneProvider.ResolveProcess(Control.ResolveProcess(logMap), EditorOptions.ResolveProcess(logMap))
        Dim canvas As Graphics = ComponentInvoker.ResolveProcess(result)
        ProcessContext.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1852), SmoothingMode))
        PackageSerializer.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1856), CompositingQuality))
        WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1860), InterpolationMode))
        Dim fillBrush As SolidBrush = DatabaseStream.ResolveProcess(ConnectionInvoker.ResolveProcess(addressHandle, dataInstance, childManager))
        ConfigSerializer.ResolveProcess(canvas, fillBrush, TextFileInvoker.ResolveProcess(1864), TextFileInvoker.ResolveProcess(1868), Control.ResolveProcess(logMap), EditorOptions.ResolveProcess(logMap))
        MenuSettings.ResolveProcess(canvas)
        Return result
    End Function

    ''' <summary>
    '''     Draws a base color on an image
    ''' </summary>
    ''' <param name="addressHandle">Color</param>
    ''' <param name="dataInstance">Image size</param>
    ''' <returns></returns>
    Public Function CreateColorImage(addressHandle As Color, dataInstance As Size) As Image
        Dim result As System.Drawing.Bitmap = PaneProvider.ResolveProcess(Control.ResolveProcess(dataInstance), EditorOptions.ResolveProcess(dataInstance))
        Dim canvas As Graphics = ComponentInvoker.ResolveProcess(result)
        ProcessContext.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1872), SmoothingMode))
        PackageSerializer.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1876), CompositingQuality))
        WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1880), InterpolationMode))
        Dim fillBrush As SolidBrush = DatabaseStream.ResolveProcess(addressHandle)
        ConfigSerializer.ResolveProcess(canvas, fillBrush, TextFileInvoker.ResolveProcess(1884), TextFileInvoker.ResolveProcess(1888), Control.ResolveProcess(dataInstance), EditorOptions.ResolveProcess(dataInstance))
        MenuSettings.ResolveProcess(canvas)
        Return result
    End Function

    ''' <summary>
    '''     Draws a text inside an image
    ''' </summary>
    ''' <param name="addressHandle">Background image</param>
    ''' <param name="dataInstance">Font type</param>
    ''' <param name="childManager">Text color</param>
    ''' <param name="logMap">Left position of the text</param>
    ''' <param name="idPosition">Top position of the text</param>
    ''' <param name="previousValues">Text to write on image</param>
    ''' <returns></returns>
    Public Function DrawText(addressHandle As Image, dataInstance As Font, childManager As Byte(), logMap As Single, idPosition As Single, previousValues As String) As Image
        Dim baseImage As Image = addressHandle
        Dim result As System.Drawing.Bitmap = PaneProvider.ResolveProcess(IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage))
        Dim canvas As Graphics = ComponentInvoker.ResolveProcess(result)
        ProcessContext.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1892), SmoothingMode))
        PackageSerializer.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1896), CompositingQuality))
        WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1900), InterpolationMode))
        StubResolver.ResolveProcess(canvas, baseImage, New Rectangle(TextFileInvoker.ResolveProcess(1904), TextFileInvoker.ResolveProcess(1908), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), New Rectangle(TextFileInvoker.ResolveProcess(1912), TextFileInvoker.ResolveProcess(1916), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), CType(TextFileInvoker.ResolveProcess(1920), GraphicsUnit))

        If Not AddinProvider.ResolveProcess(previousValues) Then
            Dim textBrush As SolidBrush = DatabaseStream.ResolveProcess(StreamScope.ResolveProcess())
            If childManager IsNot Nothing Then
                If childManager.Count() >= TextFileInvoker.ResolveProcess(1924) Then
                    textBrush = DatabaseStream.ResolveProcess(ConnectionInvoker.ResolveProcess(childManager(TextFileInvoker.ResolveProcess(1928)), childManager(TextFileInvoker.ResolveProcess(1932)), childManager(TextFileInvoker.ResolveProcess(1936))))
                End If
            End If
            ActivityDesigner.ResolveProcess(canvas, previousValues, dataInstance, textBrush, logMap, idPosition)
        End If
        MenuSettings.ResolveProcess(canvas)
        Return result
    End Function

    ''' <summary>
    '''     Draws an icon inside an image
    ''' </summary>
    ''' <param name="addressHandle">Background image</param>
    ''' <param name="dataInstance">Icon</param>
    ''' <param name="childManager">Padding from left side</param>
    ''' <param name="logMap">Padding from top side</param>
    ''' <returns></returns>
    Public Function DrawIcon(addressHandle As Image, dataInstance As Image, childManager As Single, logMap As Single) As Image
        Dim baseImage As Image = addressHandle
        Dim result As System.Drawing.Bitmap = PaneProvider.ResolveProcess(IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage))
        Dim canvas As Graphics = ComponentInvoker.ResolveProcess(result)
        WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1940), InterpolationMode))
        StubResolver.ResolveProcess(canvas, baseImage, New Rectangle(TextFileInvoker.ResolveProcess(1944), TextFileInvoker.ResolveProcess(1948), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), New Rectangle(TextFileInvoker.ResolveProcess(1952), TextFileInvoker.ResolveProcess(1956), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), CType(TextFileInvoker.ResolveProcess(1960), GraphicsUnit))
        ProjectProvider.ResolveProcess(canvas, dataInstance, childManager, logMap)
        MenuSettings.ResolveProcess(canvas)
        Return result
    End Function

    ''' <summary>
    '''     Draws an icon array inside an image
    ''' </summary>
    ''' <param name="addressHandle">Background image</param>
    ''' <param name="dataInstance">Array of icons</param>
    ''' <param name="childManager">Draw the background below the icons</param>
    ''' <returns></returns>
    Public Function DrawIcons(addressHandle As Image, dataInstance As Image(), Optional childManager As Boolean = True) As Image
        Try
            Dim baseImage As Image = addressHandle
            Dim result As System.Drawing.Bitmap = PaneProvider.ResolveProcess(IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage))
            Dim canvas As Graphics = ComponentInvoker.ResolveProcess(result)
            WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(1964), InterpolationMode))
            If childManager Then
                StubResolver.ResolveProcess(canvas, baseImage, New Rectangle(TextFileInvoker.ResolveProcess(1968), TextFileInvoker.ResolveProcess(1972), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), New Rectangle(TextFileInvoker.ResolveProcess(1976), TextFileInvoker.ResolveProcess(1980), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), CType(TextFileInvoker.ResolveProcess(1984), GraphicsUnit))
            End If
            For index As Integer = TextFileInvoker.ResolveProcess(1992) To dataInstance.Count() - TextFileInvoker.ResolveProcess(1988) Step TextFileInvoker.ResolveProcess(2016)
                If dataInstance(index) IsNot Nothing Then
                    StubResolver.ResolveProcess(canvas, dataInstance(index), New Rectangle(TextFileInvoker.ResolveProcess(1996), TextFileInvoker.ResolveProcess(2000), IconType.ResolveProcess(dataInstance(index)), ViewInfo.ResolveProcess(dataInstance(index))), New Rectangle(TextFileInvoker.ResolveProcess(2004), TextFileInvoker.ResolveProcess(2008), IconType.ResolveProcess(dataInstance(index)), ViewInfo.ResolveProcess(dataInstance(index))), CType(TextFileInvoker.ResolveProcess(2012), GraphicsUnit))
                End If
                DoEvents()
            Next
            If Not childManager Then
                StubResolver.ResolveProcess(canvas, baseImage, New Rectangle(TextFileInvoker.ResolveProcess(2020), TextFileInvoker.ResolveProcess(2024), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), New Rectangle(TextFileInvoker.ResolveProcess(2028), TextFileInvoker.ResolveProcess(2032), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), CType(TextFileInvoker.ResolveProcess(2036), GraphicsUnit))
            End If
            MenuSettings.ResolveProcess(canvas)
            Return result
        Catch ex As Exception
        End Try
        Return PageSite.addressHandle
    End Function

    ''' <summary>
    '''     Draws an icon at multiple locations on an image
    ''' </summary>
    ''' <param name="addressHandle">Background image</param>
    ''' <param name="dataInstance">Icon</param>
    ''' <param name="childManager">Locations of the icons</param>
    ''' <returns></returns>
    Public Function DrawIcon(addressHandle As Image, dataInstance As Image, childManager As Point()) As Image
        Dim baseImage As Image = addressHandle
        Dim result As System.Drawing.Bitmap = PaneProvider.ResolveProcess(IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage))
        Dim canvas As Graphics = ComponentInvoker.ResolveProcess(result)
        WindowManager.ResolveProcess(canvas, CType(TextFileInvoker.ResolveProcess(2040), InterpolationMode))
        DoEvents()
        StubResolver.ResolveProcess(canvas, baseImage, New Rectangle(TextFileInvoker.ResolveProcess(2044), TextFileInvoker.ResolveProcess(2048), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), New Rectangle(TextFileInvoker.ResolveProcess(2052), TextFileInvoker.ResolveProcess(2056), IconType.ResolveProcess(baseImage), ViewInfo.ResolveProcess(baseImage)), CType(TextFileInvoker.ResolveProcess(2060), GraphicsUnit))
        DoEvents()
        For Each location As Point In childManager
            PartitionType.ResolveProcess(canvas, dataInstance, OutlineContext.ResolveProcess(location), DriveManager.ResolveProcess(location), IconType.ResolveProcess(dataInstance), ViewInfo.ResolveProcess(dataInstance))
            DoEvents()
        Next
        MenuSettings.ResolveProcess(canvas)
        Return result
    End Function

    ''' <summary>
    '''     Crops an image
    ''' </summary>
    ''' <param name="addressHandle">Image to crop</param>
    ''' <param name="dataInstance">Left side of crop</param>
    ''' <param name="childManager">Top side of crop</param>
    ''' <param name="logMap">New image width</param>
    ''' <param name="idPosition">New image height</param>
    ''' <returns></returns>
    Public Function CropImage(addressHandle As Image, dataInstance As Integer, childManager As Integer, logMap As Integer, idPosition As Integer) As Image
        Try
            If addressHandle IsNot Nothing Then
                Dim source As System.Drawing.Bitmap = ProjectEditor.ResolveProcess(addressHandle)
                Dim cropArea As New Rectangle(dataInstance, childManager, logMap, idPosition)
                Return TreeNodeService.ResolveProcess(source, cropArea, DeploymentStream.ResolveProcess(source))
            End If
        Catch ex As Exception
        End Try
        Return PageSite.addressHandle
    End Function

    ''' <summary>
    '''     Crops an image into multiple images based on a size and points
    ''' </summary>
    ''' <param name="addressHandle">Image to crop</param>
    ''' <param name="dataInstance">Crop points</param>
    ''' <param name="childManager">New images width</param>
    ''' <param name="logMap">New images height</param>
    ''' <param name="idPosition">Progress bar</param>
    ''' <returns></returns>
    Public Function CropImages(addressHandle As System.Drawing.Bitmap, dataInstance As Point(), childManager As Integer, logMap As Integer, Optional idPosition As ProgressBarX = Nothing) As Image()
        Try
            If addressHandle IsNot Nothing Then
                Dim resultImages As List(Of Image) = EditorTree.ResolveProcess()
                For Each cropPoint As Point In dataInstance
                    StubConverter.ResolveProcess(resultImages, TreeNodeService.ResolveProcess(addressHandle, New Rectangle(OutlineContext.ResolveProcess(cropPoint), DriveManager.ResolveProcess(cropPoint), childManager, logMap), DeploymentStream.ResolveProcess(addressHandle)))
                    Try
                        PcitureEventArgs.ResolveProcess(idPosition, StreamOptions.ResolveProcess(idPosition) + TextFileInvoker.ResolveProcess(2076))
                    Catch ex As Exception
                    End Try
                    DoEvents()
                Next
                Return BitmapEventArgs.ResolveProcess(resultImages)
            End If
        Catch ex As Exception
        End Try
        Return MenuDictionary.addressHandle
    End Function

    ''' <summary>
    '''     Changes a number of bytes to a string in KB, MB, GB...
    ''' </summary>
    ''' <param name="addressHandle">Bytes to convert</param>
    ''' <returns></returns>
    Public Function FormatBytes(addressHandle As Long) As String
        Try
            Dim units As Integer = TextFileInvoker.ResolveProcess(2084)
            Dim units2 As Integer = units * units
            If addressHandle < units Then
                Return ConditionEditor.ResolveProcess(PartitionHelper.ResolveProcess(addressHandle, DecodeBase64Text(BitmapStack.ResolveProcess(2683))), DecodeBase64Text(BitmapStack.ResolveProcess(2692)))
            End If
            Dim amount As Double
            If addressHandle / units < TextFileInvoker.fb(2088) Then
                amount = addressHandle / units
                Return ConditionEditor.ResolveProcess(VectorTree.ResolveProcess(amount, DecodeBase64Text(BitmapStack.ResolveProcess(2709))), DecodeBase64Text(BitmapStack.ResolveProcess(2718)))
            End If
            If addressHandle / units < TextFileInvoker.fb(2096) Then
                amount = addressHandle / units2
                Return ConditionEditor.ResolveProcess(VectorTree.ResolveProcess(amount, DecodeBase64Text(BitmapStack.ResolveProcess(2709))), DecodeBase64Text(BitmapStack.ResolveProcess(2727)))
            End If
            If addressHandle / units < TextFileInvoker.fb(2104) Then
                amount = addressHandle / units2 / units
                Return ConditionEditor.ResolveProcess(VectorTree.ResolveProcess(amount, DecodeBase64Text(BitmapStack.ResolveProcess(2709))), DecodeBase64Text(BitmapStack.ResolveProcess(2736)))
            End If
        Catch ex As Exception
            Return ResourceInvoker.ResolveProcess(addressHandle)
        End Try
        Return TextFileAttribute.addressHandle
    End Function

    ''' <summary>
    '''     Validates the input, removes invalid characters from a textbox
    ''' </summary>
    ''' <param name="addressHandle">Textbox object</param>
    Public Sub ResolveProcess(addressHandle As TextBoxX)
        Dim validCharacters As String = BitmapStack.ResolveProcess(2745)
        Try
            Dim output As String = ""
            For Each c As Char In FormSet.ResolveProcess(ImageContext.ResolveProcess(addressHandle))
                If PcitureResolver.ResolveProcess(validCharacters, BitmapOptions.ResolveProcess(c)) Then
                    output = ConditionEditor.ResolveProcess(output, BitmapOptions.ResolveProcess(c))
                End If
                DoEvents()
            Next
            If PluginProvider.ResolveProcess(ImageContext.ResolveProcess(addressHandle), output, TextFileInvoker.ResolveProcess(2120) <> 0) <> 0 Then
                StoreHelper.ResolveProcess(addressHandle, output)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Validates an input, removes invalid characters from a textbox
    ''' </summary>
    ''' <param name="addressHandle">Textbox object</param>
    Public Sub ReplaceDisk(addressHandle As TextBoxX)
        Dim validCharacters As String = BitmapStack.ResolveProcess(2766)
        Try
            Dim output As String = ""
            For Each c As Char In FormSet.ResolveProcess(ImageContext.ResolveProcess(addressHandle))
                If PcitureResolver.ResolveProcess(validCharacters, BitmapOptions.ResolveProcess(c)) Then
                    output = ConditionEditor.ResolveProcess(output, BitmapOptions.ResolveProcess(c))
                End If
                DoEvents()
            Next
            If PluginProvider.ResolveProcess(ImageContext.ResolveProcess(addressHandle), output, TextFileInvoker.ResolveProcess(2132) <> 0) <> 0 Then
                StoreHelper.ResolveProcess(addressHandle, output)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Gets the version number from a string
    ''' </summary>
    ''' <param name="addressHandle">Version string</param>
    ''' <param name="dataInstance">Version number</param>
    ''' <returns></returns>
    Public Function ParseVersion(addressHandle As String, ByRef dataInstance As UInteger) As Boolean
        Try
            Dim versionBytes As Byte() = HexToBytes(MemoryDictionary.ResolveProcess(DirectoryAttribute.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(addressHandle, BitmapStack.ResolveProcess(2211), ""), BitmapStack.ResolveProcess(2795), ""), BitmapStack.ResolveProcess(2216), ""), BitmapStack.ResolveProcess(2800), ""), TextFileInvoker.ResolveProcess(2136), ChrW(TextFileInvoker.ResolveProcess(2140))), TextFileInvoker.ResolveProcess(2144), TextFileInvoker.ResolveProcess(2148)), TextFileInvoker.ResolveProcess(2152) <> 0)
            SelectionTree.ResolveProcess(versionBytes)
            dataInstance = ComponentStream.ResolveProcess(versionBytes, TextFileInvoker.ResolveProcess(2156))
            Return TextFileInvoker.ResolveProcess(2160) <> 0
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(2164) <> 0
    End Function

    ''' <summary>
    '''     Gets the major part of a version number
    ''' </summary>
    ''' <param name="addressHandle">Version string</param>
    ''' <param name="dataInstance">Version number</param>
    ''' <returns></returns>
    Public Function ParseVersion(addressHandle As String, ByRef dataInstance As Integer) As Boolean
        Try
            Dim versionBytes As Byte() = HexToBytes(MemoryDictionary.ResolveProcess(DirectoryAttribute.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(SelectionContext.ResolveProcess(addressHandle, BitmapStack.ResolveProcess(2211), ""), BitmapStack.ResolveProcess(2795), ""), BitmapStack.ResolveProcess(2216), ""), BitmapStack.ResolveProcess(2800), ""), TextFileInvoker.ResolveProcess(2168), ChrW(TextFileInvoker.ResolveProcess(2172))), TextFileInvoker.ResolveProcess(2176), TextFileInvoker.ResolveProcess(2180)), TextFileInvoker.ResolveProcess(2184) <> 0)
            SelectionTree.ResolveProcess(versionBytes)
            dataInstance = RegistryResolver.ResolveProcess(versionBytes, TextFileInvoker.ResolveProcess(2188))
            Return TextFileInvoker.ResolveProcess(2192) <> 0
        Catch ex As Exception
        End Try
        Return TextFileInvoker.ResolveProcess(2196) <> 0
    End Function

    ''' <summary>
    '''     Frees the rows of a grid from memory
    ''' </summary>
    ''' <param name="addressHandle">Rows to free</param>
    Public Sub DisposeItems(addressHandle As System.Windows.Forms.DataGridViewRowCollection)
        If addressHandle IsNot Nothing Then
            If WindowScope.ResolveProcess(addressHandle) > TextFileInvoker.ResolveProcess(2200) Then
                For rowIndex As Integer = TextFileInvoker.ResolveProcess(2208) To WindowScope.ResolveProcess(addressHandle) - TextFileInvoker.ResolveProcess(2204) Step TextFileInvoker.ResolveProcess(2224)
                    Try
                        For cellIndex As Integer = TextFileInvoker.ResolveProcess(2216) To StreamDesigner.ResolveProcess(PackageEditor.ResolveProcess(BookmarkSite.ResolveProcess(addressHandle, rowIndex))) - TextFileInvoker.ResolveProcess(2212) Step TextFileInvoker.ResolveProcess(2220)
                            Try
                                ClientSerializer.ResolveProcess(PackageTree.ResolveProcess(PackageEditor.ResolveProcess(BookmarkSite.ResolveProcess(addressHandle, rowIndex)), cellIndex))
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try
                    Try
                        Bookmark.ResolveProcess(BookmarkSite.ResolveProcess(addressHandle, rowIndex))
                    Catch ex As Exception
                    End Try
                Next
                PackageSet.ResolveProcess(addressHandle)
            End If
            addressHandle = QueueDictionary.addressHandle
        End If
    End Sub

    ''' <summary>
    '''     Frees a list of rows from memory
    ''' </summary>
    ''' <param name="addressHandle">Rows to free</param>
    Public Sub DisposeItems(addressHandle As List(Of System.Windows.Forms.DataGridViewRow))
        If addressHandle IsNot Nothing Then
            If Disk.ResolveProcess(addressHandle) > TextFileInvoker.ResolveProcess(2228) Then
                For rowIndex As Integer = TextFileInvoker.ResolveProcess(2236) To Disk.ResolveProcess(addressHandle) - TextFileInvoker.ResolveProcess(2232) Step TextFileInvoker.ResolveProcess(2252)
                    Try
                        For cellIndex As Integer = TextFileInvoker.ResolveProcess(2244) To StreamDesigner.ResolveProcess(PackageEditor.ResolveProcess(CommandService.ResolveProcess(addressHandle, rowIndex))) - TextFileInvoker.ResolveProcess(2240) Step TextFileInvoker.ResolveProcess(2248)
                            Try
                                ClientSerializer.ResolveProcess(PackageTree.ResolveProcess(PackageEditor.ResolveProcess(CommandService.ResolveProcess(addressHandle, rowIndex)), cellIndex))
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try
                    Try
                        Bookmark.ResolveProcess(CommandService.ResolveProcess(addressHandle, rowIndex))
                    Catch ex As Exception
                    End Try
                Next
                DeviceOptions.ResolveProcess(addressHandle)
            End If
            addressHandle = DomainStack.addressHandle
        End If
    End Sub

    ''' <summary>
    '''     Frees a list of combo box items from memory
    ''' </summary>
    ''' <param name="addressHandle">Items to free</param>
    Public Sub DisposeItems(addressHandle As List(Of ComboBoxItem))
        If addressHandle IsNot Nothing Then
            For index As Integer = TextFileInvoker.ResolveProcess(2260) To DatabaseEventArgs.ResolveProcess(addressHandle) - TextFileInvoker.ResolveProcess(2256) Step TextFileInvoker.ResolveProcess(2264)
                Try
                    ActivatorManager.ResolveProcess(ProcessType.ResolveProcess(addressHandle, index))
                Catch ex As Exception
                End Try
                ComponentEditor.ResolveProcess(addressHandle, index, SelectionCollection.addressHandle)
            Next
            ViewSettings.ResolveProcess(addressHandle)
        End If
        addressHandle = ProjectFactory.addressHandle
    End Sub

    ''' <summary>
    '''     Frees a list of combo items from memory
    ''' </summary>
    ''' <param name="addressHandle">Items to free</param>
    Public Sub DisposeItems(addressHandle As List(Of DevComponents.Editors.ComboItem))
        If addressHandle IsNot Nothing Then
            For index As Integer = TextFileInvoker.ResolveProcess(2272) To ToolboxInvoker.ResolveProcess(addressHandle) - TextFileInvoker.ResolveProcess(2268) Step TextFileInvoker.ResolveProcess(2276)
                Try
                    ActivatorManager.ResolveProcess(CommandToken.ResolveProcess(addressHandle, index))
                Catch ex As Exception
                End Try
                Plugin.ResolveProcess(addressHandle, index, StoreSet.addressHandle)
            Next
            DeviceSite.ResolveProcess(addressHandle)
            addressHandle = StreamSettings.addressHandle
        End If
    End Sub

    ''' <summary>
    '''     Frees a list of controls from memory
    ''' </summary>
    ''' <param name="addressHandle">List to empty</param>
    Public Sub DisposeItems(addressHandle As List(Of System.Windows.Forms.Control))
        If addressHandle IsNot Nothing Then
            For index As Integer = TextFileInvoker.ResolveProcess(2284) To PcitureSerializer.ResolveProcess(addressHandle) - TextFileInvoker.ResolveProcess(2280) Step TextFileInvoker.ResolveProcess(2288)
                Try
                    ActivatorManager.ResolveProcess(ActionService.ResolveProcess(addressHandle, index))
                Catch ex As Exception
                End Try
                AssemblyCollection.ResolveProcess(addressHandle, index, ComponentList.addressHandle)
            Next
            GroupQueue.ResolveProcess(addressHandle)
            addressHandle = ProcessStack.addressHandle
        End If
    End Sub

    ''' <summary>
    '''     Frees an imageList with images from memory
    ''' </summary>
    ''' <param name="addressHandle">ImageList to empty</param>
    Public Sub DisposeItems(addressHandle As System.Windows.Forms.ImageList)
        If addressHandle IsNot Nothing Then
            If MethodFactory.ResolveProcess(addressHandle) IsNot Nothing Then
                For index As Integer = TextFileInvoker.ResolveProcess(2296) To LineTree.ResolveProcess(MethodFactory.ResolveProcess(addressHandle)) - TextFileInvoker.ResolveProcess(2292) Step TextFileInvoker.ResolveProcess(2300)
                    Try
                        BuilderInvoker.ResolveProcess(PluginStream.ResolveProcess(MethodFactory.ResolveProcess(addressHandle), index))
                        IconDictionary.ResolveProcess(MethodFactory.ResolveProcess(addressHandle), index, PageSite.addressHandle)
                    Catch ex As Exception
                    End Try
                Next
                BookmarkService.ResolveProcess(MethodFactory.ResolveProcess(addressHandle))
                addressHandle = MemoryResolver.addressHandle
            End If
        End If
    End Sub

    ''' <summary>
    '''     Changes a byte at a position of a number
    ''' </summary>
    ''' <param name="addressHandle">Number to change</param>
    ''' <param name="dataInstance">Position of byte to change</param>
    ''' <param name="childManager">New byte value</param>
    ''' <returns></returns>
    Public Function SetByte(addressHandle As Integer, dataInstance As Integer, childManager As Byte) As Integer
        Dim addressValues As Byte() = ToReversedBytes(addressHandle)
        addressValues(dataInstance) = childManager
        Return ReversedBytesToInt32(addressValues)
    End Function

    ''' <summary>
    '''     Changes a byte array to a signed integer
    ''' </summary>
    ''' <param name="addressHandle">Byte array</param>
    ''' <returns></returns>
    Public Function ReversedBytesToInt32(addressHandle As Byte()) As Integer
        SelectionTree.ResolveProcess(addressHandle)
        Return RegistryResolver.ResolveProcess(addressHandle, TextFileInvoker.ResolveProcess(2304))
    End Function

    ''' <summary>
    '''     Changes an integer into a reversed byte array
    ''' </summary>
    ''' <param name="addressHandle">Integer</param>
    ''' <returns></returns>
    Public Function ToReversedBytes(addressHandle As Integer) As Byte()
        Dim resultBytes As Byte() = ActionContext.ResolveProcess(addressHandle)
        SelectionTree.ResolveProcess(resultBytes)
        Return resultBytes
    End Function

    ''' <summary>
    '''     Changes a byte array to an integer
    ''' </summary>
    ''' <param name="addressHandle">Byte array</param>
    ''' <returns></returns>
    Public Function ReversedBytesToInt64(addressHandle As Byte()) As Integer
        SelectionTree.ResolveProcess(addressHandle)
        Return CInt(ConnectionEventArgs.ResolveProcess(addressHandle, TextFileInvoker.ResolveProcess(2308)))
    End Function

    ''' <summary>
    '''     Changes a long into a reversed byte array
    ''' </summary>
    ''' <param name="addressHandle">Long value</param>
    ''' <returns></returns>
    Public Function ToReversedBytes(addressHandle As Long) As Byte()
        Dim resultBytes As Byte() = ActivityToken.ResolveProcess(addressHandle)
        SelectionTree.ResolveProcess(resultBytes)
        Return resultBytes
    End Function

    ''' <summary>
    '''     Disposes all the objects from a combobox
    ''' </summary>
    ''' <param name="addressHandle">Combobox to clear</param>
    Public Sub DisposeItems(addressHandle As ComboBoxEx)
        Dim itemList As List(Of Object)
        Try
            If addressHandle IsNot Nothing Then
                If TreeNodeDesigner.ResolveProcess(ComponentInfo.ResolveProcess(addressHandle)) > TextFileInvoker.ResolveProcess(2312) Then
                    itemList = BookmarkDesigner.ResolveProcess()
                    For Each item As Object In ComponentInfo.ResolveProcess(addressHandle)
                        PartitionInvoker.ResolveProcess(itemList, item)
                        DoEvents()
                    Next
                    OutlineScope.ResolveProcess(ComponentInfo.ResolveProcess(addressHandle))
                    For Each listItem As Object In itemList
                        If BuilderCollection.ResolveProcess(listItem) IsNot Nothing Then
                            Try
                                ActivatorManager.ResolveProcess(ConnectionOptions.ResolveProcess(listItem))
                            Catch ex As Exception
                            End Try
                        End If
                        DoEvents()
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    '''     Disposes all the objects in an item array
    ''' </summary>
    ''' <param name="addressHandle">Items to dispose</param>
    Public Sub DisposeItems(addressHandle As ComboBoxItem())
        Try
            If addressHandle IsNot Nothing Then
                For index As Integer = TextFileInvoker.ResolveProcess(2320) To addressHandle.Count() - TextFileInvoker.ResolveProcess(2316) Step TextFileInvoker.ResolveProcess(2324)
                    Try
                        ActivatorManager.ResolveProcess(addressHandle(index))
                    Catch ex As Exception
                    End Try
                    DoEvents()
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Nested Types"

    ''' <summary>
    '''     Calculates a checksum of a byte array
    ''' </summary>
    Public NotInheritable Class PaneAttribute
        Public Function ComputeChecksum(addressHandle As Byte()) As Byte()
            Dim checksum As UInteger = CUInt(TextFileInvoker.ResolveProcess(7988))
            For Each value As Byte In addressHandle
                checksum = CUInt((checksum + value) And TextFileInvoker.ResolveProcess(7996))
            Next
            addressHandle = WindowEventArgs.ResolveProcess(checksum)
            SelectionTree.ResolveProcess(addressHandle)
            Return addressHandle
        End Function

        Public Function ComputeChecksum(addressHandle As Byte(), dataInstance As Long, childManager As Integer) As Byte()
            Dim dataStream As System.IO.MemoryStream = DatabaseContext.ResolveProcess(addressHandle)
            Dim reader As BinaryReader = DatabaseSerializer.ResolveProcess(dataStream)
            TemplateContext.ResolveProcess(DeploymentConverter.ResolveProcess(reader), dataInstance)
            Dim data As Byte() = EmulatorService.ResolveProcess(reader, childManager)
            TextFileOptions.ResolveProcess(reader)
            TreeNodeInvoker.ResolveProcess(dataStream)
            ControlCollection.ResolveProcess(reader)
            WindowSite.ResolveProcess(dataStream)
            Return ComputeChecksum(data)
        End Function
    End Class

    Public NotInheritable Class VectorFactory
        Private checkTimer As System.Windows.Forms.Timer = ActivatorSettings.addressHandle
        Private isShown As Boolean = TextFileInvoker.ResolveProcess(8024) <> 0
        Private securityRightsFile As String = TextFileAttribute.addressHandle

        Public Delegate Sub QueueProvider()

        Public Event FileMissing As QueueProvider

        Public Sub New(addressHandle As String)
            ResolveProcess(addressHandle)
        End Sub

        Public Sub ResolveProcess(addressHandle As String)
            Try
                securityRightsFile = SelectionContext.ResolveProcess(addressHandle, DockingPaneSerializer.ResolveProcess(addressHandle), "")
            Catch ex As Exception
            End Try
        End Sub

        Public Sub ResolveProcess()
            checkTimer = DeviceLoader.ResolveProcess()
            ContextLayout.ResolveProcess(checkTimer, TextFileInvoker.ResolveProcess(8004))
            StreamQueue.ResolveProcess(checkTimer, New EventHandler(AddressOf ResolveProcess))
            If Not AddinProvider.ResolveProcess(securityRightsFile) Then
                StreamStack.ResolveProcess(checkTimer)
            End If
        End Sub

        Public Sub ReplaceDisk()
            If checkTimer IsNot Nothing Then
                TextFileConverter.ResolveProcess(checkTimer)
                isShown = TextFileInvoker.ResolveProcess(8008) <> 0
            End If
        End Sub

        Private Sub ResolveProcess(addressHandle As Object, dataInstance As EventArgs)
            Try
                If Not TreeNodeList.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), securityRightsFile) Then
                    If Not isShown Then
                        isShown = TextFileInvoker.ResolveProcess(8012) <> 0
                        ActivityQueue.ResolveProcess(BitmapStack.ResolveProcess(15221), BitmapStack.ResolveProcess(11518), CType(TextFileInvoker.ResolveProcess(8016), MessageBoxButtons), CType(TextFileInvoker.ResolveProcess(8020), MessageBoxIcon))
                        RaiseEvent FileMissing()
                        ReplaceDisk()
                    End If
                End If
            Catch ex As Exception
                ReplaceDisk()
            End Try
        End Sub
    End Class

    ''' <summary>
    '''     A SHA1 hash encoder
    ''' </summary>
    Public NotInheritable Class ActivityStack
        Private hashAlgorithm As New SHA1CryptoServiceProvider()

        Public Function ComputeHash(addressHandle As Byte(), Optional dataInstance As Byte = 0) As Byte()
            If dataInstance = 0 Then
                Return EditorQueue.ResolveProcess(hashAlgorithm, addressHandle)
            Else
                For index As Byte = CByte(TextFileInvoker.ResolveProcess(8028)) To dataInstance Step CByte(TextFileInvoker.ResolveProcess(8032))
                    addressHandle = EditorQueue.ResolveProcess(hashAlgorithm, addressHandle)
                    DoEvents()
                Next
                Return addressHandle
            End If
        End Function
    End Class

    Public NotInheritable Class DriveStack
        Private addressHandle As String = TextFileAttribute.addressHandle
        Private isBusy As Boolean = TextFileInvoker.ResolveProcess(8108) <> 0
        Private downloadResult As String = TextFileAttribute.addressHandle
        Private downloadError As Exception = ImageCollection.addressHandle

        Public Sub New(addressHandle As String)
            Me.addressHandle = addressHandle
        End Sub

        Public Function DownloadText() As String
            Dim cacheFile As String = DialogDictionary.GetCacheFile(addressHandle, TextFileInvoker.ResolveProcess(8036) <> 0)
            Dim content As String
            If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), cacheFile) Then
                Dim lastWrite As Date = ToolboxSerializer.ResolveProcess(VectorProvider.ResolveProcess(cacheFile))
                If BuilderInfo.ResolveProcess(EmulatorSet.ResolveProcess(lastWrite, TextFileInvoker.fb(8040)), PathHelper.ResolveProcess()) > TextFileInvoker.ResolveProcess(8048) Then
                    Dim data As Byte() = ServerConverter.addressHandle
                    If FileEditor.ReadFileBytes(cacheFile, data, CLng(TextFileInvoker.ResolveProcess(8052))) Then
                        Return AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), data)
                    End If
                End If
            End If
            content = TextFileAttribute.addressHandle
            Try
                Using client As WebClient = BookmarkInfo.ResolveProcess()
                    content = PluginManager.ResolveProcess(client, addressHandle)
                    Try
                        If Not AddinProvider.ResolveProcess(content) Then
                            FileEditor.WriteFileBytes(cacheFile, ToolbarContext.ResolveProcess(SolutionStream.ResolveProcess(), content), TextFileInvoker.ResolveProcess(8056) <> 0)
                        End If
                    Catch ex As Exception
                    End Try
                End Using
            Catch ex As Exception
            End Try
            Return content
        End Function

        Public ReadOnly Property LastError As Exception
            Get
                Return downloadError
            End Get
        End Property

        Public Function DownloadTextInBackground() As String
            Dim cacheFile As String = DialogDictionary.GetCacheFile(addressHandle, TextFileInvoker.ResolveProcess(8060) <> 0)
            Dim worker As BackgroundWorker
            Dim counter As Integer
            If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), cacheFile) Then
                Dim lastWrite As Date = ToolboxSerializer.ResolveProcess(VectorProvider.ResolveProcess(cacheFile))
                If BuilderInfo.ResolveProcess(EmulatorSet.ResolveProcess(lastWrite, TextFileInvoker.fb(8064)), PathHelper.ResolveProcess()) > TextFileInvoker.ResolveProcess(8072) Then
                    Dim data As Byte() = ServerConverter.addressHandle
                    If FileEditor.ReadFileBytes(cacheFile, data, CLng(TextFileInvoker.ResolveProcess(8076))) Then
                        Return AspectTable.ResolveProcess(SolutionStream.ResolveProcess(), data)
                    End If
                End If
            End If
            worker = EmulatorType.ResolveProcess()
            ServerContext.ResolveProcess(worker, New DoWorkEventHandler(AddressOf ResolveProcess))
            QueueSettings.ResolveProcess(worker, New RunWorkerCompletedEventHandler(AddressOf ResolveProcess))
            isBusy = TextFileInvoker.ResolveProcess(8080) <> 0
            PageHelper.ResolveProcess(worker, addressHandle)
            counter = TextFileInvoker.ResolveProcess(8084)
            Do While isBusy
                If counter >= TextFileInvoker.ResolveProcess(8088) Then
                    counter = TextFileInvoker.ResolveProcess(8092)
                    DoEvents()
                End If
                counter += TextFileInvoker.ResolveProcess(8096)
            Loop
            ActivatorManager.ResolveProcess(worker)
            worker = PaneStack.addressHandle
            Return downloadResult
        End Function

        Private Sub ResolveProcess(addressHandle As Object, dataInstance As DoWorkEventArgs)
            Try
                Using client As WebClient = BookmarkInfo.ResolveProcess()
                    FunctionProvider.ResolveProcess(dataInstance, PluginManager.ResolveProcess(client, ReferenceSettings.ResolveProcess(ResourceLayout.ResolveProcess(dataInstance))))
                End Using
            Catch ex As Exception
                FunctionProvider.ResolveProcess(dataInstance, ex)
            End Try
        End Sub

        Private Sub ResolveProcess(addressHandle As Object, dataInstance As RunWorkerCompletedEventArgs)
            Dim workError As Exception = ResourceOptions.ResolveProcess(ResourceFactory.ResolveProcess(dataInstance))
            If workError IsNot Nothing Then
                downloadResult = TextFileAttribute.addressHandle
                downloadError = workError
                isBusy = TextFileInvoker.ResolveProcess(8100) <> 0
                Return
            End If
            Dim content As String = PathDesigner.ResolveProcess(ResourceFactory.ResolveProcess(dataInstance))
            If content IsNot Nothing Then
                downloadResult = content
                isBusy = TextFileInvoker.ResolveProcess(8104) <> 0
            End If
        End Sub
    End Class

    Public Enum DirectoryManager
        addressHandle = 0
        dataInstance = 1
        childManager = 2
        logMap = 3
        idPosition = 4
        previousValues = 5
    End Enum

    Public Enum DomainToken
        addressHandle = 0
        dataInstance = 1
        childManager = 2
        logMap = 3
    End Enum

    Public Enum QueueAttribute
        addressHandle = 0
        dataInstance = 1
        childManager = 2
    End Enum

    Public Enum ServerTree
        addressHandle = 0
        dataInstance = 1
        childManager = 2
    End Enum

    Public Enum SymbolLoader
        addressHandle = 0
        dataInstance = 1
        childManager = 2
        logMap = 3
    End Enum

#End Region

End Module
