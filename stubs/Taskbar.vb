' Stand-in for Microsoft.WindowsAPICodePack.Taskbar: there is no Windows taskbar here, so the
' platform is reported as not supported and the project's code skips every taskbar call.
Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Enum TaskbarProgressBarState
        NoProgress = 0
        Indeterminate = 1
        Normal = 2
        [Error] = 4
        Paused = 8
    End Enum

    Public NotInheritable Class TaskbarManager
        Private Shared ReadOnly current As New TaskbarManager()

        Public Shared ReadOnly Property IsPlatformSupported As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property Instance As TaskbarManager
            Get
                Return current
            End Get
        End Property

        Public Sub SetProgressState(state As TaskbarProgressBarState)
            Throw New PlatformNotSupportedException()
        End Sub

        Public Sub SetProgressValue(currentValue As Integer, maximumValue As Integer)
            Throw New PlatformNotSupportedException()
        End Sub
    End Class

End Namespace
