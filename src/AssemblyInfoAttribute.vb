Imports System

''' <summary>
''' Without AttributeUsage, this applies to any target, once each.
''' </summary>
Class AssemblyInfoAttribute
    Inherits Attribute
    ''' <summary>
    ''' The string argument is accepted but not stored.
    ''' </summary>
    Public Sub New(str As String)
    End Sub
End Class
