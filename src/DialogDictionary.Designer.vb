<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DialogDictionary
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    'Windows Form Designer tarafından gerekli olan bildirim
    Private components As System.ComponentModel.IContainer
    Friend WithEvents StyleManager As DevComponents.DotNetBar.StyleManager
    Friend WithEvents Panel_Main As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Footer As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Header As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Body As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Close As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_Open As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_Status As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_Version As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox_Status As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonItem_Rem_CallingCard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem_CallingCard As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem_Rem_Emblem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem_Emblem As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem_Rem_Charm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem_Charm As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem_Rem_Camo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem_Camo As DevComponents.DotNetBar.LabelItem
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents SuperTabControl_Main As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents AdvTree_Editors As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ProgressBar1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents BackgroundWorker_Uninstall As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel_Install As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_Install As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents Button_InstallExternalDownload As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel_Status_Image As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_X3TInfinity As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItem_Donate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TextBox_Search As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Timer_Search As System.Windows.Forms.Timer
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX

    Private mode As Byte
    Private options As DomainOptions
    Private queue As PaneQueue
    Private entries As Dictionary(Of String, String)
    Private loaded As Boolean
    Private icons As List(Of IconFactory)
    Private nodes As Dictionary(Of String, DevComponents.AdvTree.Node)
    Private searching As Boolean
    Private counter As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                FileStack.ResolveProcess(components)
            End If
        Finally
            SelectionList.ResolveProcess(Me, disposing)
        End Try
    End Sub
End Class
