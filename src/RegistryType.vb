''' <summary>
''' One entry of an opened package, as OPEN_PACKAGE fills it: cw the package reader, addressHandle the
''' entry's name, dataInstance its folder, cv its size and cu its offset in the package.
''' </summary>
Public NotInheritable Class RegistryType
    Public cw As EndianIO.EndianReader
    Public addressHandle As String
    Public dataInstance As String
    Public cv As Integer
    Public cu As Long

    ''' <summary>
    ''' The entry's bytes, read from cw at cu.
    ''' </summary>
    Public Function ResolveProcess() As Byte()
        cw.Position = cu
        Return cw.ReadBytes(cv)
    End Function

    ''' <summary>
    ''' Writes the entry's bytes to path, showing the write on progress.
    ''' </summary>
    Public Function ResolveProcess(ByVal path As String, ByVal progress As PaneQueue, ByVal flag As Boolean) As Boolean
        Return FileEditor.WriteFileBytes(path, ResolveProcess(), progress, flag)
    End Function
End Class
