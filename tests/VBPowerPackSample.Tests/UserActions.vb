Imports System.Reflection

''' <summary>
''' What the user does to the windows: clicks, double-clicks and waiting for a window to show.
''' </summary>
Module UserActions

    ' The controls raise the same protected events that a click or double-click raises.
    Private Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Sub Click(ByVal tree As TreeView, ByVal node As TreeNode)
        Raise(tree, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0))
    End Sub

    Sub DoubleClick(ByVal list As ListView, ByVal name As String)
        list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name).Selected = True
        Raise(list, "OnItemActivate", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Expands the tree from the root folder down to the folder's node, as the user would.
    ''' </summary>
    Function NodeFor(ByVal tree As TreeView, ByVal folder As String) As TreeNode
        Dim node As TreeNode = tree.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "/")
        For Each part As String In folder.Split("/"c).Where(Function(p) p <> "")
            node.Expand()
            node = node.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = part)
        Next
        Return node
    End Function

    Function Names(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Function OpenWindow(ByVal text As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = text)
    End Function

    ''' <summary>
    ''' Runs the action on the first open window of type T once the message loop shows it.
    ''' </summary>
    Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim window As T = Application.OpenForms.OfType(Of T).FirstOrDefault()
                If window Is Nothing OrElse Not window.Visible Then Return
                timer.Dispose()
                action(window)
            End Sub
        timer.Start()
    End Sub

    ' The tests' folders, removed when a test is done.
    Public ReadOnly Folders As String = Path.Combine(Path.GetTempPath(), "VBPowerPackSample.Tests")

    Function NewFolder(ByVal ParamArray files() As String) As String
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Folders, Path.GetRandomFileName())).FullName
        For Each name As String In files
            File.WriteAllText(Path.Combine(folder, name), name)
        Next
        Return folder
    End Function

End Module
