' Stand-in for the VbPowerPack controls that the forms use: that library can't be had here.

Public Enum FileViewerSortBy
    FileName
    Size
    Type
    LastWrite
End Enum

Public Class FileViewerEventArgs
    Inherits EventArgs
End Class

''' <summary>
''' A list of the files in one folder, or of the drives for "My Computer", filtered by a
''' wildcard pattern and sorted by name, size, type (extension) or last write time.
''' </summary>
Public Class FileViewer
    Inherits ListView

    Private Const Computer As String = "My Computer"

    Private mPath As String = Computer
    Private mPattern As String = ""
    Private mSortBy As FileViewerSortBy
    Private mSorting As SortOrder
    Private entries As FileSystemInfo() = New FileSystemInfo() {}

    ''' <summary>
    ''' Raised when the user double-clicks an entry.
    ''' </summary>
    Public Event ItemDoubleClicked(ByVal sender As Object, ByVal e As FileViewerEventArgs)

    Public Sub New()
        Columns.Add("Name", 160)
        Columns.Add("Size", 70, HorizontalAlignment.Right)
        Columns.Add("Type", 50)
        Columns.Add("Modified", 120)
    End Sub

    ''' <summary>
    ''' The folder listed, or "My Computer" for the drives. A folder that can't be listed throws,
    ''' and the path and the list stay as they were.
    ''' </summary>
    Public Property Path() As String
        Get
            Return mPath
        End Get
        Set(ByVal Value As String)
            List(Value, mPattern)
        End Set
    End Property

    ''' <summary>
    ''' Wildcard such as "*.txt" that the listed files match; "" lists every file.
    ''' </summary>
    Public Property Pattern() As String
        Get
            Return mPattern
        End Get
        Set(ByVal Value As String)
            List(mPath, Value)
        End Set
    End Property

    Public Property SortBy() As FileViewerSortBy
        Get
            Return mSortBy
        End Get
        Set(ByVal Value As FileViewerSortBy)
            mSortBy = Value
            Fill()
        End Set
    End Property

    ''' <summary>
    ''' Order of the SortBy key. The inherited sorting by text is left off.
    ''' </summary>
    Public Shadows Property Sorting() As SortOrder
        Get
            Return mSorting
        End Get
        Set(ByVal Value As SortOrder)
            mSorting = Value
            Fill()
        End Set
    End Property

    ''' <summary>
    ''' The selected entries; Item(i).Name is the entry's name.
    ''' </summary>
    Public ReadOnly Property SelectedFiles() As List(Of FileSystemInfo)
        Get
            Dim files As New List(Of FileSystemInfo)
            For Each item As ListViewItem In SelectedItems
                files.Add(CType(item.Tag, FileSystemInfo))
            Next
            Return files
        End Get
    End Property

    ' Reads the entries before anything changes, so a folder that can't be listed leaves all as it was.
    Private Sub List(ByVal folder As String, ByVal pattern As String)
        If folder = Computer Then
            entries = Array.ConvertAll(Directory.GetLogicalDrives(), Function(d) CType(New DirectoryInfo(d), FileSystemInfo))
        Else
            entries = New DirectoryInfo(folder).GetFiles(If(pattern = "", "*", pattern))
        End If
        mPath = folder
        mPattern = pattern
        Fill()
    End Sub

    Private Function Key(ByVal entry As FileSystemInfo) As IComparable
        Select Case mSortBy
            Case FileViewerSortBy.Size
                If TypeOf entry Is FileInfo Then Return CType(entry, FileInfo).Length
                Return 0L
            Case FileViewerSortBy.Type
                Return entry.Extension
            Case FileViewerSortBy.LastWrite
                Return entry.LastWriteTime
            Case Else
                Return entry.Name
        End Select
    End Function

    Private Sub Fill()
        Dim sorted As New List(Of FileSystemInfo)(entries)
        If mSorting <> SortOrder.None Then
            sorted.Sort(Function(a, b) Key(a).CompareTo(Key(b)))
            If mSorting = SortOrder.Descending Then sorted.Reverse()
        End If
        BeginUpdate()
        Items.Clear()
        For Each entry As FileSystemInfo In sorted
            Dim item As New ListViewItem(entry.Name)
            item.Tag = entry
            If TypeOf entry Is FileInfo Then
                item.SubItems.Add(CType(entry, FileInfo).Length.ToString())
            Else
                item.SubItems.Add("")
            End If
            item.SubItems.Add(entry.Extension)
            item.SubItems.Add(entry.LastWriteTime.ToString())
            Items.Add(item)
        Next
        EndUpdate()
    End Sub

    ' A double-click on an entry activates it.
    Protected Overrides Sub OnItemActivate(ByVal e As EventArgs)
        MyBase.OnItemActivate(e)
        If SelectedItems.Count > 0 Then RaiseEvent ItemDoubleClicked(Me, New FileViewerEventArgs)
    End Sub

End Class
