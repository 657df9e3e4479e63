' Shows a form that downloads one file from a URL to a local path and reports progress while it
' runs. The constructors only store the title, URL, path, size and attribute flag, one of them
' fetching the size as text from a second URL; the Load handler then runs the whole download. Data
' flows from the web stream into a reused buffer and from there into the file stream.
' UpdateProgress is called after each read to update a control's value and two texts. Both streams
' are closed on the success path and again in Finally, and each path ends with a ConfigService
' call on the form.
Imports System.Net

Public NotInheritable Class StoreSite

#Region "Private Variables"
    Private downloadTitle As String = TextFileAttribute.addressHandle
    Private localPath As String = TextFileAttribute.addressHandle
    Private remoteUrl As String = TextFileAttribute.addressHandle
    ''' <summary>
    ''' Load downloads only when this is above the threshold it checks; otherwise the download step
    ''' is skipped.
    ''' </summary>
    Private totalSize As Integer = TextFileInvoker.ResolveProcess(2692)
    Private applyAttributes As Boolean = TextFileInvoker.ResolveProcess(2696)
#End Region

#Region "Constructors"
    ''' <summary>
    ''' The size is taken as given, so a value that is not above the threshold in Load makes the
    ''' download step do nothing.
    ''' </summary>
    Public Sub New(title As String, savePath As String, url As String, size As Integer, setAttributes As Boolean)

        Me.InitializeComponent()
        ToolboxEventArgs.ResolveProcess(Me, QueueConverter.ResolveProcess())

        downloadTitle = title
        remoteUrl = url
        localPath = savePath
        totalSize = size
        applyAttributes = setAttributes
    End Sub
    Public Sub New(title As String, savePath As String, url As String, sizeUrl As String, setAttributes As Boolean)

        Me.InitializeComponent()
        ToolboxEventArgs.ResolveProcess(Me, QueueConverter.ResolveProcess())

        downloadTitle = title
        remoteUrl = url
        localPath = savePath
        ' Set before the fetch, so it stays in place when the response is not a whole number or is
        ' not above the threshold.
        totalSize = TextFileInvoker.ResolveProcess(2708)
        applyAttributes = setAttributes
        Try
            Using _WebClient As New WebClient
                Dim parsedSize As Integer = TextFileInvoker.ResolveProcess(2712)
                ' The response must parse as an Integer; anything else, such as a decimal or a
                ' number beyond Integer range, leaves the earlier size.
                If Integer.TryParse(_WebClient.DownloadString(sizeUrl), parsedSize) = True Then
                    If parsedSize > TextFileInvoker.ResolveProcess(2716) Then
                        totalSize = parsedSize
                    End If
                End If
            End Using
        Catch ex As System.Exception
            ' Any network or parse error lands here and sets a fixed size instead.
            totalSize = TextFileInvoker.ResolveProcess(2720)
        End Try

    End Sub
#End Region

#Region "Subs"
    Private Sub StoreSite_Load(
                       ByVal sender As Object,
                       ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ToolbarStack.ResolveProcess(Me)
        Catch ex As System.Exception
        End Try

        Me.Visible() = TextFileInvoker.ResolveProcess(2612)
        Dim downloadStream As System.IO.Stream = Nothing
        Dim fs As System.IO.FileStream = Nothing

        ' The closing steps below run when the download throws, too, so neither stream is
        ' left open.
        Try
            ' All four guards must pass: title, URL and path must each fail the AddinProvider
            ' check, and totalSize must be above the threshold. Otherwise nothing is downloaded,
            ' and only the Finally and the steps after End Try run.
            If AddinProvider.ResolveProcess(downloadTitle) = False Then
                If AddinProvider.ResolveProcess(remoteUrl) = False Then
                    If AddinProvider.ResolveProcess(localPath) = False Then
                        If totalSize > TextFileInvoker.ResolveProcess(2616) Then

                            Try
                                ' Errors here are swallowed, so the download goes ahead even if
                                ' this step on localPath fails.
                                GroupHelper.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), localPath)
                            Catch ex As System.Exception
                            End Try

                            Using wClient As WebClient = BookmarkInfo.ResolveProcess()
                                '##START DOWNLOADING FILE
                                AspectQueue.ResolveProcess(BitmapEditor.ResolveProcess(Me), ConditionEditor.ResolveProcess(BitmapStack.ResolveProcess(3610), downloadTitle))
                                ' The same buffer is reused for every read, and each read asks for
                                ' up to its full length through RegistryEditor.
                                Dim buffer() As Byte = XmlFileEditor.ResolveProcess(TextFileInvoker.ResolveProcess(2620))
                                ' The loop test uses length before any read happens, so this
                                ' starting value decides whether the first read takes place.
                                Dim length As Integer = TextFileInvoker.ResolveProcess(2624)
                                Dim fullLength As Integer = TextFileInvoker.ResolveProcess(2628)
                                downloadStream = AssemblyToken.ResolveProcess(wClient, remoteUrl)
                                fs = MethodSite.ResolveProcess(localPath, TextFileInvoker.ResolveProcess(2632), TextFileInvoker.ResolveProcess(2636))
                                ActionHelper.ResolveProcess(fs, TextFileInvoker.ResolveProcess(2640))
                                UpdateProgress(TextFileInvoker.ResolveProcess(2644), totalSize)

                                Do While length > TextFileInvoker.ResolveProcess(2664)
                                    length = ConfigFactory.ResolveProcess(downloadStream, buffer, TextFileInvoker.ResolveProcess(2648), RegistryEditor.ResolveProcess(buffer))

                                    ' Only the count returned by the read is written, so a short
                                    ' final read does not copy stale bytes left from the previous
                                    ' pass.
                                    If length > TextFileInvoker.ResolveProcess(2652) Then
                                        PcitureTree.ResolveProcess(fs, buffer, TextFileInvoker.ResolveProcess(2656), length)
                                    End If

                                    ' Every read count is added, including the one that ends the
                                    ' loop; reads of 8192, 8192 and 1500 bytes raise fullLength by
                                    ' 17884.
                                    fullLength += length
                                    UpdateProgress(fullLength, TextFileInvoker.ResolveProcess(2660))
                                Loop
                                ' Sets the display to totalSize after the loop, so it ends at that
                                ' size even when the bytes received differ from it.
                                UpdateProgress(totalSize, TextFileInvoker.ResolveProcess(2668))

                                'close the download stream
                                Try
                                    ' Each close step has its own Try, so one that fails does not
                                    ' skip the ones after it.
                                    TreeNodeInvoker.ResolveProcess(downloadStream)
                                Catch ex As System.Exception
                                End Try

                                Try
                                    WindowSite.ResolveProcess(downloadStream)
                                Catch ex As System.Exception
                                End Try

                                'close the file stream
                                Try
                                    TreeNodeInvoker.ResolveProcess(fs)
                                Catch ex As System.Exception
                                End Try

                                Try
                                    WindowSite.ResolveProcess(fs)
                                Catch ex As System.Exception
                                End Try

                                ' Runs only after both streams are closed, and only when the check
                                ' on localPath is True.
                                If applyAttributes = True Then
                                    Try
                                        If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), localPath) = True Then
                                            ClientInvoker.ResolveProcess(VectorProvider.ResolveProcess(localPath), TextFileInvoker.ResolveProcess(2672))
                                        End If
                                    Catch ex As System.Exception
                                    End Try
                                End If

                                ConfigService.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2676))
                            End Using

                            ' Returns here because both streams were already closed above. The
                            ' Finally only closes them again; the attribute step and result below
                            ' do not run a second time.
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Finally
            'close the download stream
            Try
                ' On the guard-failed path both streams are still Nothing; any error from these
                ' calls is swallowed.
                TreeNodeInvoker.ResolveProcess(downloadStream)
            Catch ex As System.Exception
            End Try

            Try
                WindowSite.ResolveProcess(downloadStream)
            Catch ex As System.Exception
            End Try

            'close the file stream
            Try
                TreeNodeInvoker.ResolveProcess(fs)
            Catch ex As System.Exception
            End Try

            Try
                WindowSite.ResolveProcess(fs)
            Catch ex As System.Exception
            End Try
        End Try

        ' Reached only when a guard failed: the success path exits early, and an exception from
        ' the download leaves the handler after the Finally because there is no Catch.
        If applyAttributes = True Then
            Try
                If ImageConverter.ResolveProcess(Database.ResolveProcess(Project.ResolveProcess), localPath) = True Then
                    ClientInvoker.ResolveProcess(VectorProvider.ResolveProcess(localPath), TextFileInvoker.ResolveProcess(2680))
                End If
            Catch ex As System.Exception
            End Try
        End If

        ' Closing call for the guard-failed path; it passes a different argument from the one used
        ' at the end of the success path.
        ConfigService.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2684))
    End Sub

    Private Sub RefreshForm()

        Try
            ' Any exception is swallowed, so UpdateProgress never fails because of this step.
            FileStream.ResolveProcess()

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' maximum is applied only when it exceeds the threshold from TextFileInvoker, while value is
    ''' applied on every call; callers passing only a value rely on the default -1 for this.
    ''' </summary>
    Private Sub UpdateProgress(value As Integer, Optional maximum As Integer = -1)
        If maximum > TextFileInvoker.ResolveProcess(2688) Then
            ComponentConverter.ResolveProcess(File.ResolveProcess(Me), maximum)
        End If
        PcitureEventArgs.ResolveProcess(File.ResolveProcess(Me), value)
        ' Both texts are read from the control after the two updates above, so they already
        ' reflect the new value and maximum.
        AspectQueue.ResolveProcess(PluginEventArgs.ResolveProcess(Me), FileEditor.GetPercentText(StreamOptions.ResolveProcess(File.ResolveProcess(Me)), SelectionFactory.ResolveProcess(File.ResolveProcess(Me))))
        ' This text formats the SelectionFactory reading minus the StreamOptions reading of the
        ' same control as a byte count.
        AspectQueue.ResolveProcess(SymbolService.ResolveProcess(Me), ConditionEditor.ResolveProcess(FileEditor.FormatBytes(SelectionFactory.ResolveProcess(File.ResolveProcess(Me)) - StreamOptions.ResolveProcess(File.ResolveProcess(Me))), BitmapStack.ResolveProcess(3635)))
        Try
            ' Runs only when the DriveType check is True, and its errors are swallowed so the
            ' progress update carries on.
            If DriveType.ResolveProcess() Then ViewTable.ResolveProcess(BuilderTable.ResolveProcess(), StreamOptions.ResolveProcess(File.ResolveProcess(Me)), SelectionFactory.ResolveProcess(File.ResolveProcess(Me)))
        Catch ex As System.Exception
        End Try

        ' RefreshForm runs last, after every change above, and swallows its own errors.
        RefreshForm()
    End Sub

#End Region

End Class
