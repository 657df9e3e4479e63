<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class StoreSite
    Inherits DevComponents.DotNetBar.Metro.MetroAppForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        ServerToken.ResolveProcess(Me, VectorService.ResolveProcess())
        EditorSerializer.ResolveProcess(Me, VectorService.ResolveProcess())
        ComponentEventArgs.ResolveProcess(Me, VectorService.ResolveProcess())
        Domain.ResolveProcess(Me, ContextEventArgs.ResolveProcess())
        ComponentSerializer.ResolveProcess(Me)

        EditorContext.ResolveProcess(BitmapEditor.ResolveProcess(Me), ControlService.ResolveProcess())
        MemoryLoader.ResolveProcess(DriveSerializer.ResolveProcess(BitmapEditor.ResolveProcess(Me)), TextFileInvoker.ResolveProcess(2416))
        QueueEditor.ResolveProcess(BitmapEditor.ResolveProcess(Me), AddinConverter.ResolveProcess(BitmapStack.ResolveProcess(3405), TextFileInvoker.fa(2420)))
        Solution.ResolveProcess(BitmapEditor.ResolveProcess(Me), StreamScope.ResolveProcess())
        BookmarkEventArgs.ResolveProcess(BitmapEditor.ResolveProcess(Me), New System.Drawing.Point(TextFileInvoker.ResolveProcess(2424), TextFileInvoker.ResolveProcess(2428)))
        DeploymentContext.ReplaceDisk(BitmapEditor.ResolveProcess(Me), BitmapStack.ResolveProcess(3446))
        ProjectOptions.ResolveProcess(BitmapEditor.ResolveProcess(Me), New System.Drawing.Size(TextFileInvoker.ResolveProcess(2432), TextFileInvoker.ResolveProcess(2436)))
        WindowHelper.ResolveProcess(BitmapEditor.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2440))
        NodeEventArgs.ResolveProcess(BitmapEditor.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2444))
        NetworkSerializer.ResolveProcess(BitmapEditor.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2448))

        EditorContext.ResolveProcess(SymbolService.ResolveProcess(Me), ControlService.ResolveProcess())
        MemoryLoader.ResolveProcess(DriveSerializer.ResolveProcess(SymbolService.ResolveProcess(Me)), TextFileInvoker.ResolveProcess(2452))
        QueueEditor.ResolveProcess(SymbolService.ResolveProcess(Me), AddinConverter.ResolveProcess(BitmapStack.ResolveProcess(3405), TextFileInvoker.fa(2456)))
        Solution.ResolveProcess(SymbolService.ResolveProcess(Me), StreamScope.ResolveProcess())
        BookmarkEventArgs.ResolveProcess(SymbolService.ResolveProcess(Me), New System.Drawing.Point(TextFileInvoker.ResolveProcess(2460), TextFileInvoker.ResolveProcess(2464)))
        DeploymentContext.ReplaceDisk(SymbolService.ResolveProcess(Me), BitmapStack.ResolveProcess(3467))
        ProjectOptions.ResolveProcess(SymbolService.ResolveProcess(Me), New System.Drawing.Size(TextFileInvoker.ResolveProcess(2468), TextFileInvoker.ResolveProcess(2472)))
        WindowHelper.ResolveProcess(SymbolService.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2476))
        NodeEventArgs.ResolveProcess(SymbolService.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2480))
        NetworkSerializer.ResolveProcess(SymbolService.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2484))

        EditorContext.ResolveProcess(PluginEventArgs.ResolveProcess(Me), ControlService.ResolveProcess())
        MemoryLoader.ResolveProcess(DriveSerializer.ResolveProcess(PluginEventArgs.ResolveProcess(Me)), TextFileInvoker.ResolveProcess(2488))
        QueueEditor.ResolveProcess(PluginEventArgs.ResolveProcess(Me), AddinConverter.ResolveProcess(BitmapStack.ResolveProcess(3405), TextFileInvoker.fa(2492)))
        Solution.ResolveProcess(PluginEventArgs.ResolveProcess(Me), StreamScope.ResolveProcess())
        BookmarkEventArgs.ResolveProcess(PluginEventArgs.ResolveProcess(Me), New System.Drawing.Point(TextFileInvoker.ResolveProcess(2496), TextFileInvoker.ResolveProcess(2500)))
        DeploymentContext.ReplaceDisk(PluginEventArgs.ResolveProcess(Me), BitmapStack.ResolveProcess(3496))
        ProjectOptions.ResolveProcess(PluginEventArgs.ResolveProcess(Me), New System.Drawing.Size(TextFileInvoker.ResolveProcess(2504), TextFileInvoker.ResolveProcess(2508)))
        WindowHelper.ResolveProcess(PluginEventArgs.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2512))
        NodeEventArgs.ResolveProcess(PluginEventArgs.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2516))

        EditorContext.ResolveProcess(File.ResolveProcess(Me), ControlService.ResolveProcess())
        MemoryLoader.ResolveProcess(DriveSerializer.ResolveProcess(File.ResolveProcess(Me)), TextFileInvoker.ResolveProcess(2520))
        Solution.ResolveProcess(File.ResolveProcess(Me), StreamScope.ResolveProcess())
        BookmarkEventArgs.ResolveProcess(File.ResolveProcess(Me), New System.Drawing.Point(TextFileInvoker.ResolveProcess(2524), TextFileInvoker.ResolveProcess(2528)))
        DeploymentContext.ReplaceDisk(File.ResolveProcess(Me), BitmapStack.ResolveProcess(3521))
        ProjectOptions.ResolveProcess(File.ResolveProcess(Me), New System.Drawing.Size(TextFileInvoker.ResolveProcess(2532), TextFileInvoker.ResolveProcess(2536)))
        WindowHelper.ResolveProcess(File.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2540))
        NodeEventArgs.ResolveProcess(File.ResolveProcess(Me), TextFileInvoker.ResolveProcess(2544))

        TemplateResolver.ResolveProcess(Me, New System.Drawing.SizeF(TextFileInvoker.fa(2548), TextFileInvoker.fa(2552)))
        DomainSite.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2556))
        Bitmap.ResolveProcess(Me, New System.Drawing.Size(TextFileInvoker.ResolveProcess(2560), TextFileInvoker.ResolveProcess(2564)))
        DockingPaneFactory.ResolveProcess(SelectionDictionary.ResolveProcess(Me), BitmapEditor.ResolveProcess(Me))
        DockingPaneFactory.ResolveProcess(SelectionDictionary.ResolveProcess(Me), SymbolService.ResolveProcess(Me))
        DockingPaneFactory.ResolveProcess(SelectionDictionary.ResolveProcess(Me), PluginEventArgs.ResolveProcess(Me))
        DockingPaneFactory.ResolveProcess(SelectionDictionary.ResolveProcess(Me), File.ResolveProcess(Me))
        ViewSerializer.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2568))
        ImageSettings.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2572))
        StreamType.ResolveProcess(Me, New System.Drawing.Size(TextFileInvoker.ResolveProcess(2576), TextFileInvoker.ResolveProcess(2580)))
        ContextDictionary.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2584))
        PathProvider.ResolveProcess(Me, New System.Drawing.Size(TextFileInvoker.ResolveProcess(2588), TextFileInvoker.ResolveProcess(2592)))
        DeploymentContext.ResolveProcess(Me, BitmapStack.ResolveProcess(3544))
        AddinTable.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2596))
        IconDesigner.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2600))
        TemplateSerializer.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2604))
        NetworkDictionary.ResolveProcess(Me, BitmapStack.ResolveProcess(3589))
        DeploymentInvoker.ResolveProcess(Me, TextFileInvoker.ResolveProcess(2608))

    End Sub
    Friend WithEvents TitleLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents RemainingLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents PercentLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
End Class
