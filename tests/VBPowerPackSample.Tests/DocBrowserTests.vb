''' <summary>
''' Checks the Document Browser through its own controls. Each test starts with a shown browser and
''' builds files in a fresh folder under the shared test folder. It then drives the folder tree,
''' file list and buttons with the UserActions helpers and reads back the list's names, path or
''' view, or the notification window. Dispose closes the browser and deletes the whole shared
''' folder, so every test's files go with it.
''' </summary>
Public Class DocBrowserTests
    Implements IDisposable

    Private ReadOnly browser As New DocBrowser

    Public Sub New()
        browser.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        browser.Dispose()
        If Directory.Exists(Folders) Then Directory.Delete(Folders, True)
    End Sub

    Private Sub Browse(ByVal folder As String)
        ' Expands the tree from the root down to the folder and then clicks its node, as a user
        ' would to list that folder.
        Click(browser.FolderViewer1, NodeFor(browser.FolderViewer1, folder))
    End Sub

    <Fact>
    Public Sub ClickingAFolderListsItsFiles()
        Dim folder As String = NewFolder("a.txt", "b.zip")
        Browse(folder)
        Assert.Equal(folder, browser.FileViewer1.Path)
        Assert.Equal({"a.txt", "b.zip"}, Names(browser.FileViewer1))
    End Sub

    <Fact>
    Public Sub AFolderThatCannotBeListedNotifiesAndKeepsTheFolderShownBefore()
        Dim folder As String = NewFolder("a.txt")
        Dim gone As String = Directory.CreateDirectory(Path.Combine(folder, "gone")).FullName
        Browse(folder)
        ' The node is found while the folder still exists, because expanding its parent reads the
        ' subfolders. Deleting the folder afterwards makes the next click ask for a folder that
        ' can't be listed.
        Dim node As TreeNode = NodeFor(browser.FolderViewer1, gone)
        Directory.Delete(gone)
        Click(browser.FolderViewer1, node)
        Assert.NotNull(OpenWindow("Sorry, that is not a folder you can view"))
        Dim corner As Image = browser.NotificationWindow1.CornerImage
        Assert.NotNull(corner)
        Assert.Equal(folder, browser.FileViewer1.Path)
        Assert.Equal({"a.txt"}, Names(browser.FileViewer1))
        ' Another click shows the same corner image, not a new one.
        Click(browser.FolderViewer1, node)
        Assert.Same(corner, browser.NotificationWindow1.CornerImage)
    End Sub

    <Fact>
    Public Sub ViewButtonsSwitchTheListsView()
        ' Each view button sets the list's View to its own mode, and going through all four checks
        ' that every button changes it.
        browser.optDetails.PerformClick()
        Assert.Equal(View.Details, browser.FileViewer1.View)
        browser.optList.PerformClick()
        Assert.Equal(View.List, browser.FileViewer1.View)
        browser.optSmallIcon.PerformClick()
        Assert.Equal(View.SmallIcon, browser.FileViewer1.View)
        browser.optLargeIcon.PerformClick()
        Assert.Equal(View.LargeIcon, browser.FileViewer1.View)
    End Sub

    <Fact>
    Public Sub SortButtonsSortAscendingByTheirKey()
        Dim folder As String = NewFolder()
        ' The sizes, years and extensions give each key a different order. Size 1, 2, 3 gives b,
        ' c, a, and extension ".doc" < ".txt" < ".zip" gives c, a, b. Year 2001, 2002, 2003 gives
        ' b, a, c, and name gives a, b, c.
        Dim files = {New With {.Name = "a.txt", .Size = 3, .Year = 2002},
                     New With {.Name = "b.zip", .Size = 1, .Year = 2001},
                     New With {.Name = "c.doc", .Size = 2, .Year = 2003}}
        For Each f In files
            File.WriteAllText(Path.Combine(folder, f.Name), New String("x"c, f.Size))
            File.SetLastWriteTime(Path.Combine(folder, f.Name), New Date(f.Year, 1, 1))
        Next
        Browse(folder)
        browser.optSize.PerformClick()
        Assert.Equal({"b.zip", "c.doc", "a.txt"}, Names(browser.FileViewer1))
        browser.optType.PerformClick()
        Assert.Equal({"c.doc", "a.txt", "b.zip"}, Names(browser.FileViewer1))
        browser.optModifiedTime.PerformClick()
        Assert.Equal({"b.zip", "a.txt", "c.doc"}, Names(browser.FileViewer1))
        browser.optName.PerformClick()
        Assert.Equal({"a.txt", "b.zip", "c.doc"}, Names(browser.FileViewer1))
    End Sub

    <Fact>
    Public Sub SetPatternShowsTheMatchingFilesAndResetShowsAll()
        Browse(NewFolder("a.txt", "b.zip", "c.txt"))
        ' The pattern takes effect only when btnPattern is clicked, and Reset then lists every
        ' file again.
        browser.txtPattern.Text = "*.txt"
        browser.btnPattern.PerformClick()
        Assert.Equal({"a.txt", "c.txt"}, Names(browser.FileViewer1))
        browser.btnReset.PerformClick()
        Assert.Equal({"a.txt", "b.zip", "c.txt"}, Names(browser.FileViewer1))
    End Sub

    <Fact>
    Public Sub DoubleClickingAnExecutableRunsIt()
        Dim folder As String = NewFolder()
        Dim mark As String = Path.Combine(folder, "mark")
        ' The script writes the mark file when it runs, so the file's existence shows the
        ' double-click started it; chmod makes the script executable.
        File.WriteAllText(Path.Combine(folder, "run.sh"), "#!/bin/sh" & vbLf & "echo ran > " & mark & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "run.sh")).WaitForExit()
        Browse(folder)
        DoubleClick(browser.FileViewer1, "run.sh")
        Dim waited As Stopwatch = Stopwatch.StartNew()
        Do Until File.Exists(mark) OrElse waited.ElapsedMilliseconds > 10000
            Threading.Thread.Sleep(50)
        Loop
        Assert.True(File.Exists(mark))
        ' The process object that started it is let go.
        Dim proc As Process = GetType(DocBrowser).GetField("proc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(browser)
        ' HasExited throwing InvalidOperationException shows that the Process object in the field
        ' no longer has a process associated with it.
        Assert.Throws(Of InvalidOperationException)(Function() proc.HasExited)
    End Sub

    <Fact>
    Public Sub AFileThatCannotBeOpenedNotifies()
        Dim folder As String = NewFolder("gone.txt")
        Browse(folder)
        ' The file is listed and then deleted, so the double-click asks to open a file that is
        ' gone.
        File.Delete(Path.Combine(folder, "gone.txt"))
        DoubleClick(browser.FileViewer1, "gone.txt")
        Assert.NotNull(OpenWindow("Couldn't open gone.txt"))
        Dim corner As Image = browser.NotificationWindow1.CornerImage
        Assert.NotNull(corner)
        DoubleClick(browser.FileViewer1, "gone.txt")
        Assert.Same(corner, browser.NotificationWindow1.CornerImage)
    End Sub

    <Fact>
    Public Sub OkClosesTheWindow()
        browser.btnOK.PerformClick()
        Assert.True(browser.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheBlendShowsBehindTheControls()
        Dim panel As Control = browser.BlendPanel1
        Using picture As New Bitmap(panel.Width, panel.Height)
            panel.DrawToBitmap(picture, panel.ClientRectangle)
            ' The pixel in row 1 must be the blend's start color, InactiveCaption, and a pixel
            ' near the bottom must differ from it, which shows a gradient rather than one color.
            Dim top As Color = picture.GetPixel(2, 1), bottom As Color = picture.GetPixel(2, panel.Height - 2)
            Assert.Equal(SystemColors.InactiveCaption.ToArgb(), top.ToArgb())
            Assert.NotEqual(top, bottom)
            Dim group As Control = browser.grpSortBy
            Using groupPicture As New Bitmap(group.Width, group.Height)
                group.DrawToBitmap(groupPicture, group.ClientRectangle)
                ' A pixel of the group box drawn on its own must match the panel's pixel at the
                ' same spot, which shows the group lets the blend through. The group's Left and
                ' Bottom are in the panel's coordinates.
                Assert.Equal(picture.GetPixel(group.Left + 60, group.Bottom - 4), groupPicture.GetPixel(60, group.Height - 4))
            End Using
        End Using
    End Sub

End Class
