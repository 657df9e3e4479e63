' Builds a card for one entry described by a server info array. It shows install state, size,
' version and support details read from the machine's uninstall registry key, and offers Run,
' Download, Install, Update, external download and Uninstall actions from one split button. The
' constructor derives two lookup names from the display name and then calls RefreshState.
' RefreshState reads the registry and the file system and rebuilds the button's text, images and
' sub-items, and it runs again after a successful install request or a finished uninstall.
' Launching and uninstalling run in background workers that wait for the started process, guarded
' by the IsRunning and IsUninstalling flags.
Imports System.ComponentModel
Imports System.IO
Imports DevComponents.DotNetBar
Imports Microsoft.Win32

Partial Public NotInheritable Class IconFactory

    ''' <summary>
    ''' Display name with spaces and hyphens removed and any text from the first "(" cut off. It is
    ''' compared against the special-cased name to choose the folder probe and the fixed labels.
    ''' </summary>
    Dim ShortName As String = String.Empty
    ''' <summary>
    ''' Subkey under the HKLM uninstall key that every ReadValue call reads from. It starts as
    ''' ShortName with "+" and "&amp;" spelled out, and the scan in RefreshState may replace it with
    ''' a subkey name.
    ''' </summary>
    Dim UninstallKeyName As String = String.Empty

    ''' <summary>
    ''' Indexes the code reads: 0 is the server version, 1 a byte count for the update tooltip, 4
    ''' the Download link, 5 the external download link, and 9 the text shown with a hyphen in both
    ''' date labels.
    ''' </summary>
    Dim ServerInfo() As String
    ''' <summary>
    ''' Size passed to the constructor. It is shown when the entry is not installed, or when the
    ''' measured install folder size is not positive.
    ''' </summary>
    Dim Metalength As Long

    ''' <summary>
    ''' Holds the designer's normal and hover images for Install, so RefreshState can restore them
    ''' after it has swapped in the play images.
    ''' </summary>
    Private ImageBox(1) As Image
    ''' <summary>
    ''' Set when the uninstaller is started and cleared in its RunWorkerCompleted handler. The wait
    ''' loop in Button_Uninstall_Click runs while it is True.
    ''' </summary>
    Dim IsUninstalling As Boolean
    Dim IsRunning As Boolean

    ''' <summary>
    ''' Handlers receive ServerInfo and set Installed to True on success. The raising code starts it
    ''' at False, so with no handler, or a handler that leaves it unchanged, the card is not
    ''' refreshed.
    ''' </summary>
    Public Delegate Sub InstallEventHandler(ByVal Info As String(), ByRef Installed As Boolean)
    Public Event InstallRequested As InstallEventHandler

    ''' <summary>
    ''' The Install images are captured before RefreshState can replace them. ShortName and
    ''' UninstallKeyName must be set before RefreshState runs, because every registry read depends
    ''' on them.
    ''' </summary>
    Public Sub New(ByVal Image As Image, ByVal name As String, ByVal path As String, ByVal folderStructure As String, ByVal Size As Long, ByVal ServerInfo As String())

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ImageBox(0) = Button_InstallRun.Image
        ImageBox(1) = Button_InstallRun.HoverImage

        ' Each detail label's tooltip footer reuses the background image of its matching picture
        ' box.
        SuperTooltip.GetSuperTooltip(Label_LastUpdatedDate).FooterImage = PictureBox3.BackgroundImage
        SuperTooltip.GetSuperTooltip(Label_InitialReleaseDate).FooterImage = PictureBox2.BackgroundImage
        SuperTooltip.GetSuperTooltip(Label_Size).FooterImage = PictureBox4.BackgroundImage
        SuperTooltip.GetSuperTooltip(Label_Version).FooterImage = PictureBox5.BackgroundImage
        SuperTooltip.GetSuperTooltip(Label_ServerVersion).FooterImage = PictureBox1.BackgroundImage
        SuperTooltip.GetSuperTooltip(Label_SupportLink).FooterImage = PictureBox6.BackgroundImage
        SuperTooltip.GetSuperTooltip(Label_LastAccessTime).FooterImage = PictureBox8.BackgroundImage
        SuperTooltip.GetSuperTooltip(Label_Developer).FooterImage = PictureBox7.BackgroundImage

        ' The update entry starts detached. RefreshState attaches it only when an installed
        ' version differs from the server version.
        Button_InstallRun.SubItems.Remove(Button_Update)

        Label_TitleName.Text = name

        Me.Metalength = Size
        Me.ServerInfo = ServerInfo

        'Get Product name
        name = name.Replace(" ", "")
        ' For example, "Big Game (Demo)" becomes "BigGame(Demo)" after the space removal, and the
        ' split keeps "BigGame".
        If name.Contains("(") Then
            Dim Separator() As Char = {"("c}
            ShortName = name.Split(Separator)(0).Remove(0, 0)
        Else
            ShortName = name
        End If

        'Load Image
        PictureBox_TitleHeader.Image = Image

        '/Details
        Label_LastUpdatedDate.Text = ServerInfo(9).Insert(ServerInfo(9).Length - 2, "-")
        Label_InitialReleaseDate.Text = ServerInfo(9).Insert(ServerInfo(9).Length - 2, "-")

        ' Hyphens are removed only after the "(" split, so ShortName carries neither spaces nor
        ' hyphens into the key name.
        ShortName = ShortName.Replace("-", "")
        ' e.g. "Tool+&X-1" gives ShortName "Tool+&X1" and UninstallKeyName "ToolPlusAndX1".
        UninstallKeyName = ShortName.Replace("+", "Plus").Replace("&", "And")
        RefreshState()
    End Sub

    ''' <summary>
    ''' Rebuilds all display state from scratch, so it can be called repeatedly. It first clears the
    ''' version tooltip and colour and detaches the Uninstall, Update and external download
    ''' sub-items, then re-adds only those that fit the current state.
    ''' </summary>
    Public Sub RefreshState()
        Dim Installed As Boolean
        Dim ExePath As String

        ' ShortName keeps "ExternalTool" for the special-case checks below. Only
        ' UninstallKeyName is replaced by the scan.
        If UninstallKeyName = "ExternalTool" Then
            ' If the uninstall key cannot be opened, the scan is skipped and UninstallKeyName
            ' stays as the constructor built it.
            Dim UninstallKey As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")
            If UninstallKey IsNot Nothing Then
                ' Each subkey is matched first by DisplayName prefix and then by Publisher prefix.
                ' The first subkey that passes both wins.
                For Each SubKey As String In UninstallKey.GetSubKeyNames()
                    Dim DisplayName As String = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\" & SubKey, "DisplayName", ""))
                    If Not String.IsNullOrEmpty(DisplayName) Then
                        If DisplayName.StartsWith("ExternalTool") Then
                            Dim Publisher As String = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\" & SubKey, "Publisher", ""))
                            If Not String.IsNullOrEmpty(Publisher) Then
                                If Publisher.StartsWith("ExternalTool Software") Then
                                    ' From here UninstallKeyName holds the uninstall subkey name
                                    ' instead of the product name. The check above then stops
                                    ' matching, so the scan does not repeat unless the subkey
                                    ' itself is named ExternalTool.
                                    UninstallKeyName = SubKey
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                    ' Called after each subkey that does not match. The matching subkey leaves
                    ' through Exit For before reaching this line.
                    FileEditor.DoEvents()
                Next
                UninstallKey.Close()
            End If
        End If

        SuperTooltip.GetSuperTooltip(Label_Version).BodyText = ""
        Installed = False
        Label_Version.ForeColor = Color.Empty

        If Button_InstallRun.SubItems.Contains(Button_Uninstall) Then
            Button_InstallRun.SubItems.Remove(Button_Uninstall)
        End If
        If Button_InstallRun.SubItems.Contains(Button_Update) Then
            Button_InstallRun.SubItems.Remove(Button_Update)
        End If
        If Button_InstallRun.SubItems.Contains(Button_ExternalDownload) Then
            Button_InstallRun.SubItems.Remove(Button_ExternalDownload)
        End If

        Button_ExternalDownload.Tooltip = ServerInfo(5)
        ' A non-numeric ServerInfo(1) makes CLng throw, which leaves the update tooltip empty.
        Try
            Button_Update.Tooltip = FileEditor.FormatBytes(CLng(ServerInfo(1)))
        Catch ex As Exception
            Button_Update.Tooltip = String.Empty
        End Try

        ' GetExecutablePath reads DisplayIcon for normal entries and probes fixed folders for the
        ' special-cased name. The result decides which branch sets the button.
        ExePath = GetExecutablePath()
        If String.IsNullOrEmpty(ExePath) Then
            ' There are three outcomes: no path means Install, an existing file means Run, and
            ' a path whose file is missing reverts the text and images to Install.
            If Button_InstallRun.Text = "Run" Then
                Button_InstallRun.Text = "Install"
                Button_InstallRun.Image = ImageBox(0)
                Button_InstallRun.HoverImage = ImageBox(1)
            End If
        ElseIf My.Computer.FileSystem.FileExists(ExePath) Then
            ' The special-cased entry never gets the Uninstall sub-item.
            If ShortName <> "ExternalTool" Then
                Button_InstallRun.SubItems.Add(Button_Uninstall)
            End If
            Button_InstallRun.Image = My.Resources.play_g
            Button_InstallRun.HoverImage = My.Resources.play_b
            Button_InstallRun.Text = "Run"
            Installed = True
            Try
                ' The last access time is shown zero-padded as month/day/year. Any failure reading
                ' the file info shows "N/A" instead.
                Dim AccessTime As Date = New IO.FileInfo(ExePath).LastAccessTime
                Label_LastAccessTime.Text = AccessTime.Month.ToString().PadLeft(2, "0"c) & "/" & AccessTime.Day.ToString().PadLeft(2, "0"c) & "/" & AccessTime.Year.ToString().PadLeft(4, "0"c)
            Catch ex As Exception
                Label_LastAccessTime.Text = "N/A"
            End Try
        ElseIf Button_InstallRun.Text = "Run" Then
            Button_InstallRun.Text = "Install"
            Button_InstallRun.Image = ImageBox(0)
            Button_InstallRun.HoverImage = ImageBox(1)
        End If

        ' Any state other than Run offers a way to get the program. The special-cased entry turns
        ' the main button into Download, while other entries keep Install and gain the external
        ' download sub-item pointing at ServerInfo(5).
        If Button_InstallRun.Text <> "Run" Then
            If ShortName = "ExternalTool" Then
                Button_InstallRun.Text = "Download"
            Else
                Button_ExternalDownload.Tag = ServerInfo(5)
                Button_InstallRun.SubItems.Add(Button_ExternalDownload)
            End If
        End If

        Label_SupportLink.Text = GetSupportLink()
        Label_SupportLink.Tag = Label_SupportLink.Text
        If Not String.IsNullOrEmpty(Label_SupportLink.Text) Then
            Label_SupportLink.Text = Label_SupportLink.Text.Replace("http://", "").Replace("https://", "")
            If Label_SupportLink.Text.EndsWith("/") Then
                Label_SupportLink.Text = Label_SupportLink.Text.Remove(Label_SupportLink.Text.Length - 1, 1)
            End If
        Else
            Label_SupportLink.Text = "None"
            Label_SupportLink.Tag = ""
        End If

        ' GetPublisher falls back to "BrineTra" when the value is missing. Entries without a
        ' publisher therefore get the version check and the uninstall option.
        Label_Developer.Text = GetPublisher()
        Label_ServerVersion.Text = ServerInfo(0)

        ' Installed is True only when a non-empty executable path exists on disk.
        If Installed Then
            ' The measured folder size wins when it is positive. An install folder that is unset,
            ' missing or empty yields 0, and the size falls back to Metalength.
            Dim InstalledSize As Integer = CInt(GetInstalledSize())
            If InstalledSize > 0 Then
                Label_Size.Text = FileEditor.FormatBytes(CLng(InstalledSize))
            Else
                Label_Size.Text = FileEditor.FormatBytes(Metalength)
            End If
            Label_Version.Text = GetDisplayVersion()
            ' The publisher comparison ignores case. CompareVersion gets the executable path, the
            ' server version and a message by reference. Any non-zero result replaces the version
            ' text with that message, inserts Update and external download at the top of the
            ' sub-items, and marks the label red.
            If Label_Developer.Text.ToLower() = "brinetra" Then
                Dim Message As String = ""
                If FileEditor.CompareVersion(ExePath, ServerInfo(0), Message) <> 0 Then
                    Label_Version.Text = Message
                    Button_InstallRun.SubItems.Insert(0, Button_Update)
                    Button_InstallRun.SubItems.Insert(1, Button_ExternalDownload)
                    Button_ExternalDownload.Tag = ServerInfo(5)
                    Label_Version.ForeColor = Color.Red
                    SuperTooltip.GetSuperTooltip(Label_Version).BodyText = "A newer version is available."
                End If
            End If
        Else
            Label_Size.Text = FileEditor.FormatBytes(Metalength)
            Label_Version.Text = "N/A"
            Label_LastAccessTime.Text = "N/A"
        End If

        ' Runs last, so these fixed values replace whatever the registry supplied for the
        ' special-cased entry.
        If ShortName = "ExternalTool" Then
            Label_SupportLink.Text = "support.example"
            Label_SupportLink.Tag = "http://support.example/"
            Label_Developer.Text = "ExternalTool Software"
        End If
    End Sub

    ''' <summary>
    ''' Reads one value of this editor's uninstall entry, or the default.
    ''' </summary>
    Private Function ReadValue(ByVal valueName As String, ByVal defaultValue As String) As String
        ' Depends on UninstallKeyName, so every value follows whichever subkey name RefreshState's
        ' scan left in place.
        Return ReadRegistryValue(UninstallKeyName, valueName, defaultValue)
    End Function

    ''' <summary>
    ''' The size of the install location, or 0 when there is none.
    ''' </summary>
    Private Function GetInstalledSize() As Long
        Dim Location As String = GetInstallLocation()
        If String.IsNullOrEmpty(Location) OrElse Not Directory.Exists(Location) Then
            Return 0
        End If
        Return GetDirectorySize(New DirectoryInfo(Location))
    End Function

    Private Function GetInstallLocation() As String
        Return ReadValue("InstallLocation", "")
    End Function

    Private Function GetDisplayName() As String
        Return ReadValue("DisplayName", "")
    End Function

    Private Function GetDisplayVersion() As String
        Return ReadValue("DisplayVersion", "")
    End Function

    ''' <summary>
    ''' Sums the file lengths in the folder, then recurses into each subfolder, so the total covers
    ''' the whole tree. Exceptions from GetFiles or GetDirectories are not caught here and reach the
    ''' caller.
    ''' </summary>
    Public Shared Function GetDirectorySize(ByVal Directory As DirectoryInfo) As Long
        Dim Total As Long = 0
        Dim Item As IO.FileInfo
        For Each Item In Directory.GetFiles()
            Total += Item.Length
            FileEditor.DoEvents()
        Next
        For Each SubDirectory As DirectoryInfo In Directory.GetDirectories()
            Total += GetDirectorySize(SubDirectory)
            FileEditor.DoEvents()
        Next
        Return Total
    End Function

    Private Function GetInstallDate() As String
        Return ReadValue("InstallDate", "")
    End Function

    ''' <summary>
    ''' Returns an empty string when nothing is found. Callers treat empty as not installed and
    ''' still check that a non-empty path exists.
    ''' </summary>
    Private Function GetExecutablePath() As String
        Dim Result As String
        If ShortName = "ExternalTool" Then
            Result = FindSpecialInstall()
        Else
            Result = ReadValue("DisplayIcon", "")
        End If
        Return Result
    End Function

    Private Function GetMajorVersion() As Integer
        ' A missing value reads as "0" and converts to 0.
        Return CInt(ReadValue("VersionMajor", "0"))
    End Function

    Private Function GetMinorVersion() As Integer
        Return CInt(ReadValue("VersionMinor", "0"))
    End Function

    Private Function GetPublisher() As String
        Return ReadValue("Publisher", "BrineTra")
    End Function

    Private Function GetUninstallString() As String
        Return ReadValue("UninstallString", "")
    End Function

    Private Function GetSupportLink() As String
        Return ReadValue("URLInfoAbout", "")
    End Function

    ''' <summary>
    ''' Tries the same relative path under Program Files, Program Files (x86), local application
    ''' data, roaming application data, the desktop and the documents folder, in that order. It
    ''' returns the first path that exists, or an empty string.
    ''' </summary>
    Private Shared Function FindSpecialInstall() As String
        Dim Result As String
        Dim RelativePath As String = "\ExternalTool\ExternalTool.exe"
        Dim FullPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & RelativePath
        If My.Computer.FileSystem.FileExists(FullPath) Then
            Result = FullPath
        Else
            FullPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & RelativePath
            If My.Computer.FileSystem.FileExists(FullPath) Then
                Result = FullPath
            Else
                FullPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & RelativePath
                If My.Computer.FileSystem.FileExists(FullPath) Then
                    Result = FullPath
                Else
                    FullPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & RelativePath
                    If My.Computer.FileSystem.FileExists(FullPath) Then
                        Result = FullPath
                    Else
                        FullPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & RelativePath
                        If My.Computer.FileSystem.FileExists(FullPath) Then
                            Result = FullPath
                        Else
                            FullPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & RelativePath
                            If My.Computer.FileSystem.FileExists(FullPath) Then
                                Result = FullPath
                            Else
                                Result = String.Empty
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Normalizes the name by cutting at the first "(" and then removing spaces, hyphens,
    ''' apostrophes, slashes and dots, so "Big Game (Demo)" becomes "BigGame". The result is used
    ''' directly as the uninstall subkey name.
    ''' </summary>
    Public Shared Function IsInstalled(ByVal name As String) As Boolean
        If name.Contains("(") Then
            Dim Separator() As Char = {"("c}
            name = name.Split(Separator)(0).Remove(0, 0)
        End If
        name = name.Replace(" ", "").Replace("-", "").Replace("'", "").Replace("/", "").Replace(".", "")
        Dim Result As Boolean
        Dim ExePath As String = ReadRegistryValue(name, "DisplayIcon", "")
        ' For the special-cased name, the DisplayIcon value read above is discarded and the folder
        ' probe decides.
        If name = "ExternalTool" Then
            ExePath = FindSpecialInstall()
            If My.Computer.FileSystem.FileExists(ExePath) Then
                Result = True
            Else
                Result = False
            End If
        Else
            If Not String.IsNullOrEmpty(ExePath) Then
                If My.Computer.FileSystem.FileExists(ExePath) Then
                    Result = True
                    Return Result
                End If
            End If
            Result = False
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Any exception from the registry read, such as a denied key, is swallowed and the default is
    ''' returned.
    ''' </summary>
    Private Shared Function ReadRegistryValue(ByVal key As String, ByVal valueName As String, ByVal defaultValue As Object) As String
        Try
            Return CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\" & key, valueName, defaultValue))
        Catch ex As Exception
        End Try
        Return CStr(defaultValue)
    End Function

    ''' <summary>
    ''' Opens the full link kept in Tag, not the shortened text, after a confirmation. Errors from
    ''' starting it are ignored.
    ''' </summary>
    Private Sub Label_SupportLink_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label_SupportLink.Click
        Try
            Dim Link As String = CStr(Label_SupportLink.Tag)
            If Not String.IsNullOrEmpty(Link) Then
                If MessageBox.Show("Do you want to open the support page?" & vbNewLine & Link, "Support", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Process.Start(Link)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the main button's current text, compared in lower case. RefreshState keeps
    ''' that text in step with the install state.
    ''' </summary>
    Private Sub Button_InstallRun_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_InstallRun.Click
        If Button_InstallRun.Text.ToLower() = "run" Then
            Dim ExePath As String = GetExecutablePath()
            If Not String.IsNullOrEmpty(ExePath) Then
                If My.Computer.FileSystem.FileExists(ExePath) Then
                    Try
                        ' IsRunning is set before the worker starts and cleared only when it
                        ' completes. The worker waits for the game to exit, so further Run
                        ' clicks are ignored until then.
                        If Not IsRunning Then
                            If Not BackgroundWorker_RUN.IsBusy Then
                                Dim Program As New IO.FileInfo(ExePath)
                                Dim StartInfo As New ProcessStartInfo()
                                ' The program starts in its own folder, so relative paths it uses
                                ' resolve there.
                                StartInfo.WorkingDirectory = Program.Directory.FullName
                                StartInfo.FileName = Program.FullName
                                StartInfo.UseShellExecute = True
                                IsRunning = True
                                Label_Uninstalling.Text = "Running Game....."
                                Panel_Unlinstalling.Visible = True
                                FileEditor.DoEvents()
                                ' The StartInfo travels to the worker as its argument, and
                                ' BackgroundWorker_RUN_DoWork waits for the process to exit.
                                BackgroundWorker_RUN.RunWorkerAsync(StartInfo)
                            End If
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
        ElseIf Button_InstallRun.Text.ToLower() = "download" Then
            If MessageBox.Show("Do you want to download " & Label_TitleName.Text & "?", "Download", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    ' The Download text is set only for the special-cased entry, which opens
                    ' ServerInfo(4). Failures to open it are ignored.
                    Process.Start(ServerInfo(4))
                Catch ex As Exception
                End Try
            End If
        ElseIf Button_InstallRun.Text.ToLower() = "install" Then
            If MessageBox.Show("Do you want to install " & Label_TitleName.Text & "?", "Install", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim Installed As Boolean = False
                RaiseEvent InstallRequested(ServerInfo, Installed)
                If Installed Then
                    RefreshState()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every guard must pass: no uninstall in progress, the worker idle, a non-empty
    ''' UninstallString, and the publisher check. UninstallString is treated as a plain file path to
    ''' the uninstaller.
    ''' </summary>
    Private Sub Button_Uninstall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Uninstall.Click
        If Not IsUninstalling Then
            If Not BackgroundWorker_Uninstall.IsBusy Then
                Dim UninstallString As String = GetUninstallString()
                If Not String.IsNullOrEmpty(UninstallString) Then
                    ' Only entries whose publisher is BrineTra, compared case-insensitively,
                    ' are uninstalled from here. Other publishers get no action.
                    If GetPublisher().ToUpper() = "BRINETRA" Then
                        Dim Uninstaller As New IO.FileInfo(UninstallString)
                        Dim StartInfo As New ProcessStartInfo()
                        StartInfo.WorkingDirectory = Uninstaller.Directory.FullName
                        StartInfo.FileName = Uninstaller.FullName
                        StartInfo.UseShellExecute = True
                        IsUninstalling = True
                        Label_Uninstalling.Text = "Uninstalling Game....."
                        Panel_Unlinstalling.Visible = True
                        FileEditor.DoEvents()
                        BackgroundWorker_Uninstall.RunWorkerAsync(StartInfo)
                        Dim Ticks As Integer = 0
                        Dim Counter As Integer = 0
                        Dim Dots As Integer = 0
                        ' IsUninstalling is cleared only by RunWorkerCompleted, which runs on the
                        ' UI thread. This loop blocks that thread, so the completion can only
                        ' arrive through the periodic FileEditor.DoEvents call. Without it the
                        ' loop never ends.
                        While IsUninstalling
                            ' Every 100000 iterations the label gains a dot, cycling from one to
                            ' five dots. After five, Dots resets to 0 and is then incremented to
                            ' 1.
                            If Counter >= 100000 Then
                                Counter = 0
                                If Dots = 5 Then
                                    Dots = 0
                                End If
                                Dots += 1
                                Label_Uninstalling.Text = "Uninstalling Game" & "".PadRight(Dots, "."c)
                            End If
                            If Ticks >= 1000 Then
                                Ticks = 0
                                FileEditor.DoEvents()
                            End If
                            Ticks += 1
                            Counter += 1
                        End While
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BackgroundWorker_Uninstall_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker_Uninstall.DoWork
        ' Failures to start or wait for the uninstaller are swallowed, so RunWorkerCompleted still
        ' clears the flag and refreshes the card.
        Dim StartInfo As ProcessStartInfo = TryCast(e.Argument, ProcessStartInfo)
        If StartInfo IsNot Nothing Then
            Try
                Dim Proc As New Process()
                Proc.StartInfo = StartInfo
                Proc.Start()
                Proc.WaitForExit()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub BackgroundWorker_Uninstall_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker_Uninstall.RunWorkerCompleted
        IsUninstalling = False
        Label_Uninstalling.Text = "Uninstalling Game....."
        Panel_Unlinstalling.Visible = False
        FileEditor.DoEvents()
        ' Once the uninstaller exits, this switches the button back to Install if the executable
        ' is gone.
        RefreshState()
    End Sub

    Private Sub BackgroundWorker_RUN_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker_RUN.DoWork
        Dim StartInfo As ProcessStartInfo = TryCast(e.Argument, ProcessStartInfo)
        If StartInfo IsNot Nothing Then
            Try
                Dim Proc As New Process()
                Proc.StartInfo = StartInfo
                Proc.Start()
                Proc.WaitForExit()
            Catch ex As Exception
                ' The failure is handed on, and RunWorkerCompleted shows it on the UI thread.
                e.Result = ex
            End Try
        End If
    End Sub

    Private Sub BackgroundWorker_RUN_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker_RUN.RunWorkerCompleted
        ' Clearing the flag lets Run clicks work again. The panel is hidden, and a start failure
        ' passed back through e.Result is shown.
        IsRunning = False
        Label_Uninstalling.Text = "Uninstalling Game....."
        Panel_Unlinstalling.Visible = False
        FileEditor.DoEvents()
        If TypeOf e.Result Is Exception Then
            MessageBox.Show(CType(e.Result, Exception).Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Reinstalls through the same InstallRequested event as Install, with the same success check
    ''' before refreshing.
    ''' </summary>
    Private Sub Button_Update_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Update.Click
        If MessageBox.Show("Do you want to reinstall " & Label_TitleName.Text & "?", "Reinstall", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim Installed As Boolean = False
            RaiseEvent InstallRequested(ServerInfo, Installed)
            If Installed Then
                RefreshState()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the link that RefreshState stored in Tag, which is ServerInfo(5). An empty Tag does
    ''' nothing.
    ''' </summary>
    Private Sub Button_ExternalDownload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_ExternalDownload.Click
        Dim Link As String = CStr(Button_ExternalDownload.Tag)
        If Not String.IsNullOrEmpty(Link) Then
            If MessageBox.Show("Do you want to download " & Label_TitleName.Text & " from the external link?", "External Link", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Process.Start(Link)
            End If
        End If
    End Sub

End Class
