Imports ObteZa

''' <summary>
''' DomainOptions: the program's log file. It starts with a header in the folder it is given,
''' WriteLog appends a line and raises LogWritten, DeleteLog removes the file.
''' </summary>
Public Class DomainOptionsTests
    Implements IDisposable

    Private ReadOnly folder As String

    Public Sub New()
        folder = Path.Combine(Path.GetTempPath(), "obteza-log-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    Private Function NewLog(Optional resetLog As Boolean = True) As DomainOptions
        Return New DomainOptions("obteza-log", resetLog, folder & Path.DirectorySeparatorChar)
    End Function

    <Fact>
    Public Sub LogStartsWithHeaderInItsFolder_WriteLogAppendsAndRaises_DeleteLogRemoves()
        Dim log As DomainOptions = NewLog()
        Assert.Equal(New String() {log.LogFilePath}, Directory.GetFiles(folder))
        Dim header As String = System.IO.File.ReadAllText(log.LogFilePath)
        Assert.Contains(System.Diagnostics.Process.GetCurrentProcess().Id.ToString(), header)

        Dim raised As New List(Of String)
        AddHandler log.LogWritten, Sub(status) raised.Add(status)
        Assert.True(log.WriteLog("editor list loaded"))
        Assert.Equal(New String() {"editor list loaded"}, raised.ToArray())
        Dim text As String = System.IO.File.ReadAllText(log.LogFilePath)
        Assert.StartsWith(header, text)
        Assert.EndsWith("editor list loaded", text)
        Assert.True(text.Length > header.Length + "editor list loaded".Length)

        log.DeleteLog()
        Assert.False(System.IO.File.Exists(log.LogFilePath))
    End Sub

    <Fact>
    Public Sub WriteLogOnceTheFileIsGoneReturnsFalseButStillRaises()
        Dim log As DomainOptions = NewLog()
        Dim raised As New List(Of String)
        AddHandler log.LogWritten, Sub(status) raised.Add(status)
        log.DeleteLog()

        Assert.False(log.WriteLog("after delete"))
        Assert.Equal(New String() {"after delete"}, raised.ToArray())
        Assert.False(System.IO.File.Exists(log.LogFilePath))
        ' Deleting a log that is already gone is harmless.
        log.DeleteLog()
    End Sub

    <Fact>
    Public Sub ResetLogIsHonouredOnlyWhenTheFileExists()
        Dim first As DomainOptions = NewLog()
        Assert.True(first.WriteLog("old line"))

        ' resetLog False keeps what is there.
        Dim kept As DomainOptions = NewLog(False)
        Assert.Equal(first.LogFilePath, kept.LogFilePath)
        Assert.EndsWith("old line", System.IO.File.ReadAllText(kept.LogFilePath))

        ' resetLog True starts the file over with only the header.
        Dim reset As DomainOptions = NewLog(True)
        Dim header As String = System.IO.File.ReadAllText(reset.LogFilePath)
        Assert.DoesNotContain("old line", header)

        ' With no file, resetLog False is overridden: the header is written all the same.
        reset.DeleteLog()
        Dim started As DomainOptions = NewLog(False)
        Assert.True(System.IO.File.Exists(started.LogFilePath))
        Assert.Equal(header.Length, System.IO.File.ReadAllText(started.LogFilePath).Length)
    End Sub
End Class
