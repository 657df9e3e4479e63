' Stand-in for DevComponents AdvTree and DevComponents.Editors, which cannot be had here:
' AdvTree is a TreeView and Node a TreeNode.
Namespace DevComponents.AdvTree

    Public Class AdvTree
        Inherits TreeView
    End Class

    Public Class Node
        Inherits TreeNode
    End Class

    Public Class NodeConnector
        Inherits System.ComponentModel.Component
    End Class

End Namespace

Namespace DevComponents.Editors

    Public Class ComboItem
        Inherits System.ComponentModel.Component
    End Class

End Namespace
