''' <summary>
''' The program's hidden strings. They are not decoded here: each offset gives the placeholder "[offset]",
''' never empty and distinct per offset.
''' </summary>
Friend NotInheritable Class BitmapStack

    Friend Shared Function ResolveProcess(ByVal offset As Integer) As String
        Return "[" & offset & "]"
    End Function
End Class
