<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class IconFactory
    Inherits System.Windows.Forms.UserControl

    ' UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IconFactory))
        Me.Panel_Main = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Panel_Unlinstalling = New DevComponents.DotNetBar.PanelEx()
        Me.Label_Uninstalling = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Label_ServerVersion = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label_Developer = New DevComponents.DotNetBar.LabelX()
        Me.Panel_ButtonInstallRun = New DevComponents.DotNetBar.PanelEx()
        Me.Button_InstallRun = New DevComponents.DotNetBar.ButtonX()
        Me.Button_Update = New DevComponents.DotNetBar.ButtonItem()
        Me.Button_ExternalDownload = New DevComponents.DotNetBar.ButtonItem()
        Me.Button_Uninstall = New DevComponents.DotNetBar.ButtonItem()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label_LastAccessTime = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label_SupportLink = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label_Version = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label_Size = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label_InitialReleaseDate = New DevComponents.DotNetBar.LabelX()
        Me.Label_LastUpdatedDate = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label_TitleName = New DevComponents.DotNetBar.LabelX()
        Me.Panel_BoxArt = New DevComponents.DotNetBar.PanelEx()
        Me.PictureBox_TitleHeader = New System.Windows.Forms.PictureBox()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.BackgroundWorker_Uninstall = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker_RUN = New System.ComponentModel.BackgroundWorker()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.Panel_Main.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.Panel_Unlinstalling.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_ButtonInstallRun.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_BoxArt.SuspendLayout()
        CType(Me.PictureBox_TitleHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Main
        '
        Me.Panel_Main.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Main.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Main.Controls.Add(Me.PanelEx1)
        Me.Panel_Main.Controls.Add(Me.Label_TitleName)
        Me.Panel_Main.Controls.Add(Me.Panel_BoxArt)
        Me.Panel_Main.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Main.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Main.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Main.Name = "Panel_Main"
        Me.Panel_Main.Size = New System.Drawing.Size(250, 280)
        Me.Panel_Main.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Main.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_Main.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Main.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Main.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Panel_Main.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Main.Style.GradientAngle = 90
        Me.Panel_Main.TabIndex = 0
        '
        'PanelEx1
        '
        Me.PanelEx1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.Panel_Unlinstalling)
        Me.PanelEx1.Controls.Add(Me.Label_ServerVersion)
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
        Me.PanelEx1.Controls.Add(Me.Label_Developer)
        Me.PanelEx1.Controls.Add(Me.Panel_ButtonInstallRun)
        Me.PanelEx1.Controls.Add(Me.PictureBox7)
        Me.PanelEx1.Controls.Add(Me.Label_LastAccessTime)
        Me.PanelEx1.Controls.Add(Me.PictureBox8)
        Me.PanelEx1.Controls.Add(Me.Label_SupportLink)
        Me.PanelEx1.Controls.Add(Me.PictureBox6)
        Me.PanelEx1.Controls.Add(Me.Label_Version)
        Me.PanelEx1.Controls.Add(Me.PictureBox5)
        Me.PanelEx1.Controls.Add(Me.Label_Size)
        Me.PanelEx1.Controls.Add(Me.PictureBox4)
        Me.PanelEx1.Controls.Add(Me.Label_InitialReleaseDate)
        Me.PanelEx1.Controls.Add(Me.Label_LastUpdatedDate)
        Me.PanelEx1.Controls.Add(Me.PictureBox2)
        Me.PanelEx1.Controls.Add(Me.PictureBox3)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(3, 143)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(244, 134)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 2
        '
        'Panel_Unlinstalling
        '
        Me.Panel_Unlinstalling.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Unlinstalling.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Unlinstalling.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Unlinstalling.Controls.Add(Me.Label_Uninstalling)
        Me.Panel_Unlinstalling.Controls.Add(Me.PictureBox9)
        Me.Panel_Unlinstalling.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Unlinstalling.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Unlinstalling.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Unlinstalling.Name = "Panel_Unlinstalling"
        Me.Panel_Unlinstalling.Size = New System.Drawing.Size(244, 134)
        Me.Panel_Unlinstalling.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Unlinstalling.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_Unlinstalling.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Unlinstalling.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Unlinstalling.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Panel_Unlinstalling.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Unlinstalling.Style.GradientAngle = 90
        Me.Panel_Unlinstalling.TabIndex = 25
        Me.Panel_Unlinstalling.Visible = False
        '
        'Label_Uninstalling
        '
        '
        '
        '
        Me.Label_Uninstalling.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Uninstalling.Location = New System.Drawing.Point(3, 80)
        Me.Label_Uninstalling.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Uninstalling.Name = "Label_Uninstalling"
        Me.Label_Uninstalling.Size = New System.Drawing.Size(238, 20)
        Me.Label_Uninstalling.TabIndex = 19
        Me.Label_Uninstalling.Text = "Uninstalling Game....."
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(97, 20)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox9.TabIndex = 29
        Me.PictureBox9.TabStop = False
        '
        'Label_ServerVersion
        '
        '
        '
        '
        Me.Label_ServerVersion.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_ServerVersion.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_ServerVersion.DragDropSupport = True
        Me.Label_ServerVersion.Location = New System.Drawing.Point(22, 21)
        Me.Label_ServerVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_ServerVersion.Name = "Label_ServerVersion"
        Me.Label_ServerVersion.Size = New System.Drawing.Size(95, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_ServerVersion, New DevComponents.DotNetBar.SuperTooltipInfo("", "Server Version", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_ServerVersion.TabIndex = 37
        Me.Label_ServerVersion.Text = "1.0.0.0"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(3, 21)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'Label_Developer
        '
        Me.Label_Developer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_Developer.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Developer.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_Developer.DragDropSupport = True
        Me.Label_Developer.Location = New System.Drawing.Point(141, 3)
        Me.Label_Developer.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Developer.Name = "Label_Developer"
        Me.Label_Developer.Size = New System.Drawing.Size(100, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_Developer, New DevComponents.DotNetBar.SuperTooltipInfo("", "Developer", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_Developer.TabIndex = 37
        Me.Label_Developer.Text = "BrineTra"
        '
        'Panel_ButtonInstallRun
        '
        Me.Panel_ButtonInstallRun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_ButtonInstallRun.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_ButtonInstallRun.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_ButtonInstallRun.Controls.Add(Me.Button_InstallRun)
        Me.Panel_ButtonInstallRun.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_ButtonInstallRun.Location = New System.Drawing.Point(3, 96)
        Me.Panel_ButtonInstallRun.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_ButtonInstallRun.Name = "Panel_ButtonInstallRun"
        Me.Panel_ButtonInstallRun.Size = New System.Drawing.Size(238, 35)
        Me.Panel_ButtonInstallRun.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_ButtonInstallRun.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_ButtonInstallRun.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_ButtonInstallRun.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_ButtonInstallRun.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Panel_ButtonInstallRun.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_ButtonInstallRun.Style.GradientAngle = 90
        Me.Panel_ButtonInstallRun.TabIndex = 22
        '
        'Button_InstallRun
        '
        Me.Button_InstallRun.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_InstallRun.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Button_InstallRun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_InstallRun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_InstallRun.HoverImage = CType(resources.GetObject("Button_InstallRun.HoverImage"), System.Drawing.Image)
        Me.Button_InstallRun.Image = CType(resources.GetObject("Button_InstallRun.Image"), System.Drawing.Image)
        Me.Button_InstallRun.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.Button_InstallRun.Location = New System.Drawing.Point(0, 0)
        Me.Button_InstallRun.Margin = New System.Windows.Forms.Padding(0)
        Me.Button_InstallRun.Name = "Button_InstallRun"
        Me.Button_InstallRun.Size = New System.Drawing.Size(238, 35)
        Me.Button_InstallRun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Button_InstallRun.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Button_Update, Me.Button_ExternalDownload, Me.Button_Uninstall})
        Me.Button_InstallRun.SubItemsExpandWidth = 14
        Me.Button_InstallRun.TabIndex = 16
        Me.Button_InstallRun.Text = "Install"
        '
        'Button_Update
        '
        Me.Button_Update.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.Button_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Update.GlobalItem = False
        Me.Button_Update.Image = CType(resources.GetObject("Button_Update.Image"), System.Drawing.Image)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Text = "Reinstall"
        '
        'Button_ExternalDownload
        '
        Me.Button_ExternalDownload.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.Button_ExternalDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_ExternalDownload.GlobalItem = False
        Me.Button_ExternalDownload.Image = CType(resources.GetObject("Button_ExternalDownload.Image"), System.Drawing.Image)
        Me.Button_ExternalDownload.Name = "Button_ExternalDownload"
        Me.Button_ExternalDownload.Text = "External Link"
        '
        'Button_Uninstall
        '
        Me.Button_Uninstall.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.Button_Uninstall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Uninstall.GlobalItem = False
        Me.Button_Uninstall.Image = CType(resources.GetObject("Button_Uninstall.Image"), System.Drawing.Image)
        Me.Button_Uninstall.Name = "Button_Uninstall"
        Me.Button_Uninstall.Text = "Uninstall"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.Location = New System.Drawing.Point(122, 3)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.TabIndex = 33
        Me.PictureBox7.TabStop = False
        '
        'Label_LastAccessTime
        '
        Me.Label_LastAccessTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_LastAccessTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_LastAccessTime.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_LastAccessTime.DragDropSupport = True
        Me.Label_LastAccessTime.Location = New System.Drawing.Point(141, 21)
        Me.Label_LastAccessTime.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_LastAccessTime.Name = "Label_LastAccessTime"
        Me.Label_LastAccessTime.Size = New System.Drawing.Size(100, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_LastAccessTime, New DevComponents.DotNetBar.SuperTooltipInfo("", "Last Played", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_LastAccessTime.TabIndex = 37
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox8.Location = New System.Drawing.Point(122, 21)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.TabIndex = 30
        Me.PictureBox8.TabStop = False
        '
        'Label_SupportLink
        '
        Me.Label_SupportLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_SupportLink.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_SupportLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label_SupportLink.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_SupportLink.DragDropSupport = True
        Me.Label_SupportLink.Location = New System.Drawing.Point(141, 39)
        Me.Label_SupportLink.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_SupportLink.Name = "Label_SupportLink"
        Me.Label_SupportLink.Size = New System.Drawing.Size(100, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_SupportLink, New DevComponents.DotNetBar.SuperTooltipInfo("", "Support Link", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_SupportLink.TabIndex = 29
        Me.Label_SupportLink.Text = "http://Link.com"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.Location = New System.Drawing.Point(122, 39)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.TabIndex = 30
        Me.PictureBox6.TabStop = False
        '
        'Label_Version
        '
        '
        '
        '
        Me.Label_Version.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Version.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_Version.DragDropSupport = True
        Me.Label_Version.Location = New System.Drawing.Point(22, 3)
        Me.Label_Version.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(95, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_Version, New DevComponents.DotNetBar.SuperTooltipInfo("", "Installed Version", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_Version.TabIndex = 28
        Me.Label_Version.Text = "1.0.0.0"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.TabIndex = 30
        Me.PictureBox5.TabStop = False
        '
        'Label_Size
        '
        '
        '
        '
        Me.Label_Size.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Size.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_Size.DragDropSupport = True
        Me.Label_Size.Location = New System.Drawing.Point(22, 39)
        Me.Label_Size.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Size.Name = "Label_Size"
        Me.Label_Size.Size = New System.Drawing.Size(95, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_Size, New DevComponents.DotNetBar.SuperTooltipInfo("", "Size", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_Size.TabIndex = 28
        Me.Label_Size.Text = "650Mb"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(3, 39)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.TabIndex = 30
        Me.PictureBox4.TabStop = False
        '
        'Label_InitialReleaseDate
        '
        '
        '
        '
        Me.Label_InitialReleaseDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_InitialReleaseDate.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_InitialReleaseDate.DragDropSupport = True
        Me.Label_InitialReleaseDate.Location = New System.Drawing.Point(22, 57)
        Me.Label_InitialReleaseDate.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_InitialReleaseDate.Name = "Label_InitialReleaseDate"
        Me.Label_InitialReleaseDate.Size = New System.Drawing.Size(95, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_InitialReleaseDate, New DevComponents.DotNetBar.SuperTooltipInfo("", "Release Date", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_InitialReleaseDate.TabIndex = 36
        '
        'Label_LastUpdatedDate
        '
        '
        '
        '
        Me.Label_LastUpdatedDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_LastUpdatedDate.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label_LastUpdatedDate.DragDropSupport = True
        Me.Label_LastUpdatedDate.Location = New System.Drawing.Point(22, 75)
        Me.Label_LastUpdatedDate.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_LastUpdatedDate.Name = "Label_LastUpdatedDate"
        Me.Label_LastUpdatedDate.Size = New System.Drawing.Size(95, 16)
        Me.SuperTooltip.SetSuperTooltip(Me.Label_LastUpdatedDate, New DevComponents.DotNetBar.SuperTooltipInfo("", "Last Updated", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.Label_LastUpdatedDate.TabIndex = 37
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(3, 57)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Location = New System.Drawing.Point(3, 75)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.TabIndex = 35
        Me.PictureBox3.TabStop = False
        '
        'Label_TitleName
        '
        Me.Label_TitleName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Label_TitleName.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_TitleName.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.Label_TitleName.DragDropSupport = True
        Me.Label_TitleName.Location = New System.Drawing.Point(3, 116)
        Me.Label_TitleName.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_TitleName.Name = "Label_TitleName"
        Me.Label_TitleName.Size = New System.Drawing.Size(244, 24)
        Me.Label_TitleName.TabIndex = 17
        Me.Label_TitleName.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel_BoxArt
        '
        Me.Panel_BoxArt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_BoxArt.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_BoxArt.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_BoxArt.Controls.Add(Me.PictureBox_TitleHeader)
        Me.Panel_BoxArt.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_BoxArt.Location = New System.Drawing.Point(3, 3)
        Me.Panel_BoxArt.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_BoxArt.Name = "Panel_BoxArt"
        Me.Panel_BoxArt.Size = New System.Drawing.Size(244, 110)
        Me.Panel_BoxArt.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_BoxArt.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_BoxArt.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_BoxArt.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_BoxArt.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Panel_BoxArt.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_BoxArt.Style.GradientAngle = 90
        Me.Panel_BoxArt.TabIndex = 16
        '
        'PictureBox_TitleHeader
        '
        Me.PictureBox_TitleHeader.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox_TitleHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox_TitleHeader.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_TitleHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox_TitleHeader.Name = "PictureBox_TitleHeader"
        Me.PictureBox_TitleHeader.Size = New System.Drawing.Size(244, 110)
        Me.PictureBox_TitleHeader.TabIndex = 18
        Me.PictureBox_TitleHeader.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.CheckTooltipPosition = True
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.ShowTooltipImmediately = True
        '
        'LabelItem1
        '
        Me.LabelItem1.GlobalItem = False
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Width = 100
        '
        'IconFactory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Controls.Add(Me.Panel_Main)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.MinimumSize = New System.Drawing.Size(250, 280)
        Me.Name = "IconFactory"
        Me.Size = New System.Drawing.Size(250, 280)
        Me.Panel_Main.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel_Unlinstalling.ResumeLayout(False)
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_ButtonInstallRun.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_BoxArt.ResumeLayout(False)
        CType(Me.PictureBox_TitleHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Main As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel_BoxArt As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox_TitleHeader As System.Windows.Forms.PictureBox
    Friend WithEvents Label_TitleName As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel_ButtonInstallRun As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_InstallRun As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Button_Uninstall As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_LastUpdatedDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label_InitialReleaseDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Size As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Version As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Label_SupportLink As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_LastAccessTime As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label_Developer As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorker_Uninstall As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel_Unlinstalling As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label_Uninstalling As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents BackgroundWorker_RUN As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label_ServerVersion As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_Update As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Button_ExternalDownload As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
End Class
