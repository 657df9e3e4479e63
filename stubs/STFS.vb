' Stand-in for X360Lib.FileSystems.STFS (Xbox 360 content packages), which cannot be had here:
' only the members that FileEditor calls.
Namespace X360Lib.FileSystems.STFS

    Public Class STFSHeader
        Public Property TitleID As String
        Public Property TitleNames As String() = New String(11) {}
    End Class

    Public Class STFSContentPackage
        Public ReadOnly Property Header As New STFSHeader
        Public Property ParseSuccess As Boolean
    End Class

    ''' <summary>A stream over one file of a package.</summary>
    Public Class STFSDirentStream
        Inherits System.IO.MemoryStream

        Public Sub New(package As STFSContentPackage, fileName As String)
        End Sub
    End Class

End Namespace
