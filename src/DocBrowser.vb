''' <summary>
''' Lets the user browse folders and open files. Clicking a node in the folder tree points the file
''' list at that folder, and double-clicking a file opens it through the shell. Option buttons set
''' the list's view mode and sort order, and two buttons apply or clear a name pattern. If a folder
''' change or a file launch fails, the error is caught and reported through NotificationWindow1. Its
''' corner icon is loaded from the application directory only while no corner image is set.
''' </summary>
Public Class DocBrowser

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the file list's path from before a folder change, so the catch block can put it back
    ''' if the new folder is rejected.
    ''' </summary>
    Private filePath As String

    ''' <summary>
    ''' Name of the file being opened, kept so the failure message can show it.
    ''' </summary>
    Private fileName As String

    'A Process object for opening files
    Dim proc As Process

    Private frmNotification As System.Windows.Forms.Form
    'Notification Form

    'Image used in executing notify
    Dim img As System.Drawing.Image


    ''' <summary>
    ''' CheckedChanged fires on unchecking as well as checking, and none of these handlers test
    ''' Checked, so each one runs in both cases.
    ''' </summary>
    Private Sub optLargeIcon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLargeIcon.CheckedChanged
        FileViewer1.View = View.LargeIcon

    End Sub


    Private Sub optDetails_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDetails.CheckedChanged
        FileViewer1.View = View.Details
    End Sub


    Private Sub optList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optList.CheckedChanged
        FileViewer1.View = View.List
    End Sub


    Private Sub optSmallIcon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSmallIcon.CheckedChanged
        FileViewer1.View = View.SmallIcon
    End Sub


    Private Sub FolderViewer1_NodeClicked(ByVal sender As Object, ByVal e As VbPowerPack.FolderViewerEventArgs) Handles FolderViewer1.NodeClicked

        'Get path of currently viewed folder
        filePath = FileViewer1.Path


        'Set the path to the selected node
        Try
            ' Any exception from assigning the new path is treated as an unviewable folder,
            ' whatever its cause.
            FileViewer1.Path = FolderViewer1.CurrentFolder
        Catch ex As Exception
            If NotificationWindow1.CornerImage Is Nothing Then
                ' The icon file is read only when no corner image exists yet, so once the image is
                ' set, later failures reuse it.
                img = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wgcustomerdetails.ico"))
                'Creates the thumbnail image
                'and sets it as NotificationWindow1's corner image
                NotificationWindow1.CornerImage = img.GetThumbnailImage(32, 32, Nothing, IntPtr.Zero)
                ' GetThumbnailImage returns a separate 32x32 image, so the full-size source can be
                ' disposed right after.
                img.Dispose()
            End If
            frmNotification = NotificationWindow1.Notify("Sorry, that is not a folder you can view")
            'Revert to previous path
            FileViewer1.Path = filePath
        End Try

    End Sub


    Private Sub FileViewer1_ItemDoubleClicked(ByVal sender As System.Object, ByVal fvea As VbPowerPack.FileViewerEventArgs) Handles FileViewer1.ItemDoubleClicked

        'Opens the selected file

        proc = New Process

        'Get name of selected file from FileViewer1
        fileName = FileViewer1.SelectedFiles.Item(0).Name

        ' For example, Path "C:\Docs" and the name "a.txt" give "C:\Docs\a.txt"; only the first
        ' selected item is used.
        proc.StartInfo.FileName = FileViewer1.Path & "\" & fileName

        ' Shell execution opens documents with their associated program instead of requiring an
        ' executable.
        proc.StartInfo.UseShellExecute = True

        Try
            proc.Start()
        Catch ex As Exception
            If NotificationWindow1.CornerImage Is Nothing Then
                img = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wgcustomerdetails.ico"))
                'Creates the thumbnail image
                'and sets it as NotificationWindow1's corner image
                NotificationWindow1.CornerImage = img.GetThumbnailImage(32, 32, Nothing, IntPtr.Zero)
                img.Dispose()
            End If
            frmNotification = NotificationWindow1.Notify("Couldn't open " & fileName)
        End Try
        ' Reached after both success and failure; disposing the Process object does not close the
        ' launched program.
        proc.Dispose()

    End Sub


    Private Sub btnPattern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPattern.Click
        ' The pattern takes effect only when the button is clicked, not while typing.
        FileViewer1.Pattern = txtPattern.Text
    End Sub


    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        FileViewer1.Pattern = ""
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub


    Private Sub optName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optName.CheckedChanged
        FileViewer1.SortBy = VbPowerPack.FileViewerSortBy.FileName
    End Sub


    Private Sub optSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSize.CheckedChanged
        FileViewer1.SortBy = VbPowerPack.FileViewerSortBy.Size
    End Sub


    Private Sub optType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optType.CheckedChanged
        FileViewer1.SortBy = VbPowerPack.FileViewerSortBy.Type
    End Sub


    Private Sub optModifiedTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optModifiedTime.CheckedChanged
        FileViewer1.SortBy = VbPowerPack.FileViewerSortBy.LastWrite
    End Sub

End Class
