Partial Class DocBrowser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents FolderViewer1 As VbPowerPack.FolderViewer
    Friend WithEvents FileViewer1 As VbPowerPack.FileViewer
    Friend WithEvents optList As System.Windows.Forms.RadioButton
    Friend WithEvents optSmallIcon As System.Windows.Forms.RadioButton
    Friend WithEvents optDetails As System.Windows.Forms.RadioButton
    Friend WithEvents optLargeIcon As System.Windows.Forms.RadioButton
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnPattern As System.Windows.Forms.Button
    Friend WithEvents txtPattern As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents grpView As System.Windows.Forms.GroupBox
    Friend WithEvents grpSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents optName As System.Windows.Forms.RadioButton
    Friend WithEvents optType As System.Windows.Forms.RadioButton
    Friend WithEvents optModifiedTime As System.Windows.Forms.RadioButton
    Friend WithEvents optSize As System.Windows.Forms.RadioButton
    Friend WithEvents NotificationWindow1 As VbPowerPack.NotificationWindow
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.grpSortBy = New System.Windows.Forms.GroupBox
        Me.optSize = New System.Windows.Forms.RadioButton
        Me.optModifiedTime = New System.Windows.Forms.RadioButton
        Me.optType = New System.Windows.Forms.RadioButton
        Me.optName = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnPattern = New System.Windows.Forms.Button
        Me.txtPattern = New System.Windows.Forms.TextBox
        Me.grpView = New System.Windows.Forms.GroupBox
        Me.optList = New System.Windows.Forms.RadioButton
        Me.optSmallIcon = New System.Windows.Forms.RadioButton
        Me.optDetails = New System.Windows.Forms.RadioButton
        Me.optLargeIcon = New System.Windows.Forms.RadioButton
        Me.FileViewer1 = New VbPowerPack.FileViewer
        Me.FolderViewer1 = New VbPowerPack.FolderViewer
        Me.NotificationWindow1 = New VbPowerPack.NotificationWindow(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BlendPanel1.SuspendLayout()
        Me.grpSortBy.SuspendLayout()
        Me.grpView.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.Label3)
        Me.BlendPanel1.Controls.Add(Me.Label2)
        Me.BlendPanel1.Controls.Add(Me.Label1)
        Me.BlendPanel1.Controls.Add(Me.grpSortBy)
        Me.BlendPanel1.Controls.Add(Me.btnOK)
        Me.BlendPanel1.Controls.Add(Me.btnReset)
        Me.BlendPanel1.Controls.Add(Me.btnPattern)
        Me.BlendPanel1.Controls.Add(Me.txtPattern)
        Me.BlendPanel1.Controls.Add(Me.grpView)
        Me.BlendPanel1.Controls.Add(Me.FileViewer1)
        Me.BlendPanel1.Controls.Add(Me.FolderViewer1)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(696, 672)
        Me.BlendPanel1.TabIndex = 0
        '
        'grpSortBy
        '
        Me.grpSortBy.BackColor = System.Drawing.Color.Transparent
        Me.grpSortBy.Controls.Add(Me.optSize)
        Me.grpSortBy.Controls.Add(Me.optModifiedTime)
        Me.grpSortBy.Controls.Add(Me.optType)
        Me.grpSortBy.Controls.Add(Me.optName)
        Me.grpSortBy.Location = New System.Drawing.Point(272, 520)
        Me.grpSortBy.Name = "grpSortBy"
        Me.grpSortBy.Size = New System.Drawing.Size(152, 128)
        Me.grpSortBy.TabIndex = 17
        Me.grpSortBy.TabStop = False
        Me.grpSortBy.Text = "Sort Files By"
        '
        'optSize
        '
        Me.optSize.Location = New System.Drawing.Point(16, 48)
        Me.optSize.Name = "optSize"
        Me.optSize.Size = New System.Drawing.Size(128, 24)
        Me.optSize.TabIndex = 3
        Me.optSize.Text = "Size"
        '
        'optModifiedTime
        '
        Me.optModifiedTime.Location = New System.Drawing.Point(16, 96)
        Me.optModifiedTime.Name = "optModifiedTime"
        Me.optModifiedTime.Size = New System.Drawing.Size(128, 24)
        Me.optModifiedTime.TabIndex = 2
        Me.optModifiedTime.Text = "Modified Time"
        '
        'optType
        '
        Me.optType.Location = New System.Drawing.Point(16, 72)
        Me.optType.Name = "optType"
        Me.optType.Size = New System.Drawing.Size(128, 24)
        Me.optType.TabIndex = 1
        Me.optType.Text = "Type"
        '
        'optName
        '
        Me.optName.Checked = True
        Me.optName.Location = New System.Drawing.Point(16, 24)
        Me.optName.Name = "optName"
        Me.optName.Size = New System.Drawing.Size(128, 24)
        Me.optName.TabIndex = 0
        Me.optName.TabStop = True
        Me.optName.Text = "Name"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOK.Location = New System.Drawing.Point(600, 618)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 32)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "OK"
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnReset.Location = New System.Drawing.Point(600, 456)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 32)
        Me.btnReset.TabIndex = 15
        Me.btnReset.Text = "Reset"
        '
        'btnPattern
        '
        Me.btnPattern.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnPattern.Location = New System.Drawing.Point(464, 456)
        Me.btnPattern.Name = "btnPattern"
        Me.btnPattern.Size = New System.Drawing.Size(96, 32)
        Me.btnPattern.TabIndex = 14
        Me.btnPattern.Text = "Set Pattern"
        '
        'txtPattern
        '
        Me.txtPattern.Location = New System.Drawing.Point(464, 424)
        Me.txtPattern.Name = "txtPattern"
        Me.txtPattern.Size = New System.Drawing.Size(208, 23)
        Me.txtPattern.TabIndex = 13
        Me.txtPattern.Text = ""
        '
        'grpView
        '
        Me.grpView.BackColor = System.Drawing.Color.Transparent
        Me.grpView.Controls.Add(Me.optList)
        Me.grpView.Controls.Add(Me.optSmallIcon)
        Me.grpView.Controls.Add(Me.optDetails)
        Me.grpView.Controls.Add(Me.optLargeIcon)
        Me.grpView.Location = New System.Drawing.Point(448, 520)
        Me.grpView.Name = "grpView"
        Me.grpView.Size = New System.Drawing.Size(128, 128)
        Me.grpView.TabIndex = 10
        Me.grpView.TabStop = False
        Me.grpView.Text = "View Files"
        '
        'optList
        '
        Me.optList.Location = New System.Drawing.Point(16, 72)
        Me.optList.Name = "optList"
        Me.optList.TabIndex = 3
        Me.optList.Text = "List"
        '
        'optSmallIcon
        '
        Me.optSmallIcon.Location = New System.Drawing.Point(16, 48)
        Me.optSmallIcon.Name = "optSmallIcon"
        Me.optSmallIcon.TabIndex = 2
        Me.optSmallIcon.Text = "Small Icon"
        '
        'optDetails
        '
        Me.optDetails.Location = New System.Drawing.Point(16, 96)
        Me.optDetails.Name = "optDetails"
        Me.optDetails.TabIndex = 1
        Me.optDetails.Text = "Details"
        '
        'optLargeIcon
        '
        Me.optLargeIcon.Checked = True
        Me.optLargeIcon.Location = New System.Drawing.Point(16, 24)
        Me.optLargeIcon.Name = "optLargeIcon"
        Me.optLargeIcon.TabIndex = 0
        Me.optLargeIcon.TabStop = True
        Me.optLargeIcon.Text = "Large Icon"
        '
        'FileViewer1
        '
        Me.FileViewer1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.FileViewer1.Location = New System.Drawing.Point(272, 40)
        Me.FileViewer1.Name = "FileViewer1"
        Me.FileViewer1.Path = "My Computer"
        Me.FileViewer1.Size = New System.Drawing.Size(400, 376)
        Me.FileViewer1.SortBy = VbPowerPack.FileViewerSortBy.FileName
        Me.FileViewer1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.FileViewer1.TabIndex = 1
        Me.FileViewer1.View = System.Windows.Forms.View.LargeIcon
        '
        'FolderViewer1
        '
        Me.FolderViewer1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.FolderViewer1.HideSelection = False
        Me.FolderViewer1.HotTracking = True
        Me.FolderViewer1.Indent = 0
        Me.FolderViewer1.ItemHeight = 16
        Me.FolderViewer1.Location = New System.Drawing.Point(24, 40)
        Me.FolderViewer1.Name = "FolderViewer1"
        Me.FolderViewer1.ShowRootLines = False
        Me.FolderViewer1.Size = New System.Drawing.Size(216, 376)
        Me.FolderViewer1.TabIndex = 0
        '
        'NotificationWindow1
        '
        Me.NotificationWindow1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.NotificationWindow1.DefaultText = Nothing
        Me.NotificationWindow1.DefaultTimeout = 3000
        Me.NotificationWindow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotificationWindow1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NotificationWindow1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NotificationWindow1.ShowStyle = VbPowerPack.NotificationShowStyle.ExpandAndContract
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(288, 424)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 56)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Specify a pattern. Files that match that pattern will show in the Files list."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Folders"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(272, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Files"
        '
        'DocBrowser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(696, 672)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DocBrowser"
        Me.Text = "Document Browser"
        Me.BlendPanel1.ResumeLayout(False)
        Me.grpSortBy.ResumeLayout(False)
        Me.grpView.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
