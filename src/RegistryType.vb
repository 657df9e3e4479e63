''' <summary>
''' One entry of an opened package, as OPEN_PACKAGE fills it: the package's Reader, the entry's
''' EntryName, its Folder, its Length and its Offset in the package.
''' </summary>
Public NotInheritable Class RegistryType
    Public Reader As EndianIO.EndianReader
    Public EntryName As String
    Public Folder As String
    Public Length As Integer
    Public Offset As Long

    ''' <summary>
    ''' The entry's bytes, read from Reader at Offset.
    ''' </summary>
    Public Function GetBytes() As Byte()
        Reader.Position = Offset
        Return Reader.ReadBytes(Length)
    End Function

    ''' <summary>
    ''' Writes the entry's bytes to path, showing the write on progress.
    ''' </summary>
    Public Function WriteTo(ByVal path As String, ByVal progress As PaneQueue, ByVal flag As Boolean) As Boolean
        Return FileEditor.WriteFileBytes(path, GetBytes(), progress, flag)
    End Function
End Class
