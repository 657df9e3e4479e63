Imports DevComponents.DotNetBar.Controls

''' <summary>
''' The progress that the forms hand around: its Value and its Maximum,
''' both shown on the ProgressBarX it was made on. It converts to that bar wherever one is taken.
''' </summary>
Public NotInheritable Class PaneQueue
    Private ReadOnly bar As ProgressBarX

    Public Sub New(ByVal bar As ProgressBarX)
        Me.bar = bar
    End Sub

    ''' <summary>
    ''' The value is kept between the bar's minimum and maximum.
    ''' </summary>
    Public Property Value As Integer
        Get
            Return bar.Value
        End Get
        Set(ByVal value As Integer)
            bar.Value = Math.Max(bar.Minimum, Math.Min(value, bar.Maximum))
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return bar.Maximum
        End Get
        Set(ByVal value As Integer)
            bar.Maximum = Math.Max(bar.Minimum, value)
        End Set
    End Property

    Public Shared Widening Operator CType(ByVal progress As PaneQueue) As ProgressBarX
        Return If(progress Is Nothing, Nothing, progress.bar)
    End Operator
End Class
