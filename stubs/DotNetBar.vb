' Stand-in for DevComponents DotNetBar (DevComponents.DotNetBar, .Metro, .Controls), which cannot be had here.
' Each type is a thin subclass of the Windows Forms type it imitates and does the work of its base;
' designer-only style members just store their value.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelText
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eButtonColor
        BlueOrb
        BlueWithBackground
    End Enum

    Public Enum eTooltipColor
        Gray
    End Enum

    Public Class ColorSchemeColor
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorSchemeColor
        Public ReadOnly Property BackColor2 As New ColorSchemeColor
        Public ReadOnly Property BorderColor As New ColorSchemeColor
        Public ReadOnly Property ForeColor As New ColorSchemeColor
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
    End Class

    Public Class ElementStyle
        Inherits Component
        Public Property CornerType As eCornerType
    End Class

    Public Class StyleManager
        Inherits Component
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ItemStyle
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property TextAlignment As StringAlignment
        Public Property WordWrap As Boolean
        Public Property DragDropSupport As Boolean
    End Class

    ''' <summary>
    ''' An item (menu entry) with Text, Image, Tooltip, sub-items and Click: a ToolStripMenuItem, so a
    ''' ToolStrip or a ButtonX's drop-down shows it.
    ''' </summary>
    Public Class BaseItem
        Inherits ToolStripMenuItem
        Public Property GlobalItem As Boolean
        Public Property Cursor As Cursor
        Public Property ColorTable As eButtonColor

        Public Property Tooltip As String
            Get
                Return ToolTipText
            End Get
            Set(value As String)
                ToolTipText = value
            End Set
        End Property

        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return DropDownItems
            End Get
        End Property
    End Class

    Public Class ButtonItem
        Inherits BaseItem
    End Class

    Public Class LabelItem
        Inherits BaseItem
    End Class

    ''' <summary>
    ''' A button whose sub-items drop down from the arrow area at its right edge.
    ''' </summary>
    Public Class ButtonX
        Inherits Button
        Private ReadOnly menu As New ContextMenuStrip()
        Private lastClick As Point
        Public Property ColorTable As eButtonColor
        Public Property HoverImage As Image
        Public Property ImageFixedSize As Size
        Public Property Style As eDotNetBarStyle
        Public Property SubItemsExpandWidth As Integer = 14

        Public ReadOnly Property SubItems As ToolStripItemCollection
            Get
                Return menu.Items
            End Get
        End Property

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            lastClick = e.Location
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If SubItems.Count > 0 AndAlso lastClick.X >= Width - SubItemsExpandWidth Then
                menu.Show(Me, 0, Height)
            Else
                MyBase.OnClick(e)
            End If
        End Sub
    End Class

    Public Class SuperTooltipInfo
        Public Sub New()
        End Sub
        Public Sub New(headerText As String, footerText As String, bodyText As String, bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Me.HeaderText = headerText
            Me.FooterText = footerText
            Me.BodyText = bodyText
            Me.BodyImage = bodyImage
            Me.FooterImage = footerImage
            Me.Color = color
        End Sub
        Public Property HeaderText As String
        Public Property FooterText As String
        Public Property BodyText As String
        Public Property BodyImage As Image
        Public Property FooterImage As Image
        Public Property Color As eTooltipColor
    End Class

    ''' <summary>Keeps one SuperTooltipInfo per control and shows its text as a plain ToolTip.</summary>
    Public Class SuperTooltip
        Inherits Component
        Private ReadOnly infos As New Dictionary(Of Object, SuperTooltipInfo)
        Public Property CheckTooltipPosition As Boolean
        Public Property DefaultTooltipSettings As SuperTooltipInfo
        Public Property MinimumTooltipSize As Size
        Public Property ShowTooltipImmediately As Boolean

        Public Sub SetSuperTooltip(target As Object, info As SuperTooltipInfo)
            infos(target) = info
        End Sub

        Public Function GetSuperTooltip(target As Object) As SuperTooltipInfo
            Dim info As SuperTooltipInfo = Nothing
            If Not infos.TryGetValue(target, info) Then
                info = New SuperTooltipInfo()
                infos(target) = info
            End If
            Return info
        End Function
    End Class

    Public Class SuperTabControl
        Inherits TabControl
    End Class

    ''' <summary>A tab's page.</summary>
    Public Class SuperTabControlPanel
        Inherits TabPage
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>A tab's header: its text is shown on the page it is attached to.</summary>
    Public Class SuperTabItem
        Inherits Component
        Public Property AttachedControl As Control

        Public Property Text As String
            Get
                Return AttachedControl.Text
            End Get
            Set(value As String)
                AttachedControl.Text = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro

    Public Class MetroForm
        Inherits Form
    End Class

    Public Class MetroAppForm
        Inherits Form
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class ProgressBarX
        Inherits ProgressBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property TextVisible As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
    End Class

    Public Class TextBoxX
        Inherits TextBox
        Public Property WatermarkText As String
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
    End Class

End Namespace

Namespace DevComponents.DotNetBar

    Public Class ComboBoxItem
        Inherits BaseItem
    End Class

End Namespace
