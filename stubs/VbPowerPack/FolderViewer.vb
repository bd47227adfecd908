' Stand-in for the VbPowerPack controls that the forms use: that library can't be had here.

Public Class FolderViewerEventArgs
    Inherits EventArgs
End Class

''' <summary>
''' A tree of folders under a "My Computer" node whose children are the drives; a folder's
''' subfolders are read when its node first expands.
''' </summary>
Public Class FolderViewer
    Inherits TreeView

    Private Const Computer As String = "My Computer"

    ''' <summary>
    ''' Raised when the user clicks a node, after it is selected.
    ''' </summary>
    Public Event NodeClicked(ByVal sender As Object, ByVal e As FolderViewerEventArgs)

    Public Sub New()
        Dim root As TreeNode = Nodes.Add(Computer)
        root.Tag = Computer
        For Each drive As String In Directory.GetLogicalDrives()
            AddFolder(root, drive, drive)
        Next
        root.Expand()
    End Sub

    ''' <summary>
    ''' Full path of the selected node's folder, "My Computer" for that node.
    ''' </summary>
    Public ReadOnly Property CurrentFolder() As String
        Get
            Return CStr(SelectedNode.Tag)
        End Get
    End Property

    ' A folder's node holds one untagged placeholder until it is expanded, so it shows as expandable.
    Private Sub AddFolder(ByVal parent As TreeNode, ByVal text As String, ByVal path As String)
        Dim node As TreeNode = parent.Nodes.Add(text)
        node.Tag = path
        node.Nodes.Add("")
    End Sub

    Protected Overrides Sub OnBeforeExpand(ByVal e As TreeViewCancelEventArgs)
        Dim node As TreeNode = e.Node
        If node.Nodes.Count = 1 AndAlso node.Nodes(0).Tag Is Nothing Then
            node.Nodes.Clear()
            Try
                Dim folders As DirectoryInfo() = New DirectoryInfo(CStr(node.Tag)).GetDirectories()
                Array.Sort(folders, Function(a, b) String.Compare(a.Name, b.Name))
                For Each folder As DirectoryInfo In folders
                    AddFolder(node, folder.Name, folder.FullName)
                Next
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        End If
        MyBase.OnBeforeExpand(e)
    End Sub

    Protected Overrides Sub OnNodeMouseClick(ByVal e As TreeNodeMouseClickEventArgs)
        SelectedNode = e.Node
        MyBase.OnNodeMouseClick(e)
        RaiseEvent NodeClicked(Me, New FolderViewerEventArgs)
    End Sub

End Class
