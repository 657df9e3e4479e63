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

    Friend WithEvents FlowLayoutPanel_Editors As System.Windows.Forms.FlowLayoutPanel

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StyleManager = New DevComponents.DotNetBar.StyleManager()
        Me.Panel_Main = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Header = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Status_Image = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox_Status = New System.Windows.Forms.PictureBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Label_Version = New DevComponents.DotNetBar.LabelX()
        Me.Label_X3TInfinity = New DevComponents.DotNetBar.LabelX()
        Me.Label_CydeZo = New DevComponents.DotNetBar.LabelX()
        Me.TextBox_Search = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Panel_Body = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Open = New DevComponents.DotNetBar.PanelEx()
        Me.AdvTree_Editors = New DevComponents.AdvTree.AdvTree()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.Panel_Close = New DevComponents.DotNetBar.PanelEx()
        Me.SuperTabControl_Main = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.FlowLayoutPanel_Editors = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel_Install = New DevComponents.DotNetBar.PanelEx()
        Me.Label_Install = New DevComponents.DotNetBar.LabelX()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.Panel_Footer = New DevComponents.DotNetBar.PanelEx()
        Me.Label_Status = New DevComponents.DotNetBar.LabelX()
        Me.ProgressBar1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.Button_InstallExternalDownload = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem_Donate = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem_CallingCard = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem_Rem_CallingCard = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem_Emblem = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem_Rem_Emblem = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem_Charm = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem_Rem_Charm = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelItem_Camo = New DevComponents.DotNetBar.LabelItem()
        Me.ButtonItem_Rem_Camo = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.BackgroundWorker_Uninstall = New System.ComponentModel.BackgroundWorker()
        Me.Timer_Search = New System.Windows.Forms.Timer(Me.components)
        Dim Bar_Items As New System.Windows.Forms.ToolStrip()
        Dim Bar_Footer As New System.Windows.Forms.ToolStrip()
        Me.Panel_Main.SuspendLayout()
        Me.Panel_Header.SuspendLayout()
        Me.Panel_Body.SuspendLayout()
        Me.Panel_Footer.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Main
        '
        Me.Panel_Main.Controls.Add(Me.Panel_Body)
        Me.Panel_Main.Controls.Add(Me.Panel_Footer)
        Me.Panel_Main.Controls.Add(Me.Panel_Header)
        Me.Panel_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Main.Name = "Panel_Main"
        '
        'Panel_Header
        '
        Me.Panel_Header.Controls.Add(Me.Panel_Status_Image)
        Me.Panel_Header.Controls.Add(Me.LabelX1)
        Me.Panel_Header.Controls.Add(Me.Label_Version)
        Me.Panel_Header.Controls.Add(Me.Label_X3TInfinity)
        Me.Panel_Header.Controls.Add(Me.Label_CydeZo)
        Me.Panel_Header.Controls.Add(Me.TextBox_Search)
        Me.Panel_Header.Controls.Add(Bar_Items)
        Me.Panel_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Header.Name = "Panel_Header"
        Me.Panel_Header.Size = New System.Drawing.Size(1000, 90)
        '
        'Panel_Status_Image
        '
        Me.Panel_Status_Image.Controls.Add(Me.PictureBox_Status)
        Me.Panel_Status_Image.Location = New System.Drawing.Point(8, 8)
        Me.Panel_Status_Image.Name = "Panel_Status_Image"
        Me.Panel_Status_Image.Size = New System.Drawing.Size(48, 48)
        '
        'PictureBox_Status
        '
        Me.PictureBox_Status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_Status.Image = My.Resources.update
        Me.PictureBox_Status.Name = "PictureBox_Status"
        Me.PictureBox_Status.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'LabelX1
        '
        Me.LabelX1.Font = New System.Drawing.Font("Segoe UI", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.Location = New System.Drawing.Point(64, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(300, 32)
        Me.LabelX1.Text = "ObteZa"
        '
        'Label_Version
        '
        Me.Label_Version.Location = New System.Drawing.Point(66, 38)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(200, 20)
        '
        'Label_X3TInfinity
        '
        Me.Label_X3TInfinity.Location = New System.Drawing.Point(370, 12)
        Me.Label_X3TInfinity.Name = "Label_X3TInfinity"
        Me.Label_X3TInfinity.Size = New System.Drawing.Size(200, 20)
        '
        'Label_CydeZo
        '
        Me.Label_CydeZo.Location = New System.Drawing.Point(370, 36)
        Me.Label_CydeZo.Name = "Label_CydeZo"
        Me.Label_CydeZo.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox_Search
        '
        Me.TextBox_Search.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Search.Location = New System.Drawing.Point(772, 12)
        Me.TextBox_Search.Name = "TextBox_Search"
        Me.TextBox_Search.Size = New System.Drawing.Size(216, 22)
        Me.TextBox_Search.WatermarkText = "Search"
        '
        'Bar_Items
        '
        Bar_Items.Dock = System.Windows.Forms.DockStyle.Bottom
        Bar_Items.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelItem_CallingCard, Me.ButtonItem_Rem_CallingCard, Me.LabelItem_Emblem, Me.ButtonItem_Rem_Emblem, Me.LabelItem_Charm, Me.ButtonItem_Rem_Charm, Me.LabelItem_Camo, Me.ButtonItem_Rem_Camo})
        Me.LabelItem_CallingCard.Text = "Calling Card"
        Me.ButtonItem_Rem_CallingCard.Text = "Remove"
        Me.LabelItem_Emblem.Text = "Emblem"
        Me.ButtonItem_Rem_Emblem.Text = "Remove"
        Me.LabelItem_Charm.Text = "Charm"
        Me.ButtonItem_Rem_Charm.Text = "Remove"
        Me.LabelItem_Camo.Text = "Camo"
        Me.ButtonItem_Rem_Camo.Text = "Remove"
        '
        'Panel_Body
        '
        Me.Panel_Body.Controls.Add(Me.Panel_Install)
        Me.Panel_Body.Controls.Add(Me.Panel_Close)
        Me.Panel_Body.Controls.Add(Me.Panel_Open)
        Me.Panel_Body.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Body.Name = "Panel_Body"
        '
        'Panel_Open
        '
        Me.Panel_Open.Controls.Add(Me.AdvTree_Editors)
        Me.Panel_Open.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_Open.Name = "Panel_Open"
        Me.Panel_Open.Size = New System.Drawing.Size(220, 500)
        '
        'AdvTree_Editors
        '
        Me.AdvTree_Editors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdvTree_Editors.HideSelection = False
        Me.AdvTree_Editors.Name = "AdvTree_Editors"
        '
        'Panel_Close
        '
        Me.Panel_Close.Controls.Add(Me.SuperTabControl_Main)
        Me.Panel_Close.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Close.Name = "Panel_Close"
        '
        'SuperTabControl_Main
        '
        Me.SuperTabControl_Main.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl_Main.Name = "SuperTabControl_Main"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.FlowLayoutPanel_Editors)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.Text = "Editors"
        '
        'FlowLayoutPanel_Editors
        '
        Me.FlowLayoutPanel_Editors.AutoScroll = True
        Me.FlowLayoutPanel_Editors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel_Editors.Name = "FlowLayoutPanel_Editors"
        '
        'Panel_Install
        '
        Me.Panel_Install.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_Install.Controls.Add(Me.Label_Install)
        Me.Panel_Install.Controls.Add(Me.ProgressBarX1)
        Me.Panel_Install.Location = New System.Drawing.Point(380, 200)
        Me.Panel_Install.Name = "Panel_Install"
        Me.Panel_Install.Size = New System.Drawing.Size(400, 80)
        Me.Panel_Install.Visible = False
        '
        'Label_Install
        '
        Me.Label_Install.Location = New System.Drawing.Point(10, 10)
        Me.Label_Install.Name = "Label_Install"
        Me.Label_Install.Size = New System.Drawing.Size(380, 24)
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Location = New System.Drawing.Point(10, 42)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(380, 24)
        '
        'Panel_Footer
        '
        Me.Panel_Footer.Controls.Add(Me.Label_Status)
        Me.Panel_Footer.Controls.Add(Me.ProgressBar1)
        Me.Panel_Footer.Controls.Add(Bar_Footer)
        Me.Panel_Footer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Footer.Name = "Panel_Footer"
        Me.Panel_Footer.Size = New System.Drawing.Size(1000, 30)
        '
        'Label_Status
        '
        Me.Label_Status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Status.Name = "Label_Status"
        Me.Label_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 30)
        '
        'Bar_Footer
        '
        Bar_Footer.AutoSize = False
        Bar_Footer.Dock = System.Windows.Forms.DockStyle.Right
        Bar_Footer.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Bar_Footer.Size = New System.Drawing.Size(160, 30)
        Bar_Footer.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Bar_Footer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button_InstallExternalDownload, Me.ButtonItem_Donate})
        Me.Button_InstallExternalDownload.Image = My.Resources.update
        Me.Button_InstallExternalDownload.Text = "Update"
        Me.ButtonItem_Donate.Text = "Donate"
        '
        'Timer_Search
        '
        Me.Timer_Search.Interval = 200
        '
        'DialogDictionary
        '
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.Panel_Main)
        Me.Icon = My.Resources.Icon_Black
        Me.Name = "DialogDictionary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ObteZa"
        Me.Panel_Main.ResumeLayout(False)
        Me.Panel_Header.ResumeLayout(False)
        Me.Panel_Body.ResumeLayout(False)
        Me.Panel_Footer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private mode As Byte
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
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
