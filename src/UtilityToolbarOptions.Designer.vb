Partial Class UtilityToolbarOptions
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

    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optSmall As System.Windows.Forms.RadioButton
    Friend WithEvents optLarge As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optNormal As System.Windows.Forms.RadioButton
    Friend WithEvents optFlat As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents optNoText As System.Windows.Forms.RadioButton
    Friend WithEvents optSelectiveText As System.Windows.Forms.RadioButton
    Friend WithEvents optShowText As System.Windows.Forms.RadioButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optSmall = New System.Windows.Forms.RadioButton
        Me.optLarge = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optNormal = New System.Windows.Forms.RadioButton
        Me.optFlat = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.optNoText = New System.Windows.Forms.RadioButton
        Me.optSelectiveText = New System.Windows.Forms.RadioButton
        Me.optShowText = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.BlendPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.GroupBox2)
        Me.BlendPanel1.Controls.Add(Me.GroupBox1)
        Me.BlendPanel1.Controls.Add(Me.GroupBox3)
        Me.BlendPanel1.Controls.Add(Me.btnOK)
        Me.BlendPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BlendPanel1.Location = New System.Drawing.Point(0, 0)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(392, 286)
        Me.BlendPanel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.optSmall)
        Me.GroupBox2.Controls.Add(Me.optLarge)
        Me.GroupBox2.Location = New System.Drawing.Point(152, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(96, 88)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Icons"
        '
        'optSmall
        '
        Me.optSmall.Location = New System.Drawing.Point(16, 56)
        Me.optSmall.Name = "optSmall"
        Me.optSmall.Size = New System.Drawing.Size(72, 24)
        Me.optSmall.TabIndex = 1
        Me.optSmall.Text = "Small"
        '
        'optLarge
        '
        Me.optLarge.Location = New System.Drawing.Point(16, 24)
        Me.optLarge.Name = "optLarge"
        Me.optLarge.Size = New System.Drawing.Size(72, 24)
        Me.optLarge.TabIndex = 0
        Me.optLarge.Text = "Large"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.optNormal)
        Me.GroupBox1.Controls.Add(Me.optFlat)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(96, 88)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Appearance"
        '
        'optNormal
        '
        Me.optNormal.Location = New System.Drawing.Point(16, 56)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(72, 24)
        Me.optNormal.TabIndex = 1
        Me.optNormal.Text = "Normal"
        '
        'optFlat
        '
        Me.optFlat.Location = New System.Drawing.Point(16, 24)
        Me.optFlat.Name = "optFlat"
        Me.optFlat.Size = New System.Drawing.Size(72, 24)
        Me.optFlat.TabIndex = 0
        Me.optFlat.Text = "Flat"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.optNoText)
        Me.GroupBox3.Controls.Add(Me.optSelectiveText)
        Me.GroupBox3.Controls.Add(Me.optShowText)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(168, 120)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Text"
        '
        'optNoText
        '
        Me.optNoText.Location = New System.Drawing.Point(16, 88)
        Me.optNoText.Name = "optNoText"
        Me.optNoText.TabIndex = 2
        Me.optNoText.Text = "No text"
        '
        'optSelectiveText
        '
        Me.optSelectiveText.Location = New System.Drawing.Point(16, 56)
        Me.optSelectiveText.Name = "optSelectiveText"
        Me.optSelectiveText.Size = New System.Drawing.Size(144, 24)
        Me.optSelectiveText.TabIndex = 1
        Me.optSelectiveText.Text = "Show selective text"
        '
        'optShowText
        '
        Me.optShowText.Location = New System.Drawing.Point(16, 24)
        Me.optShowText.Name = "optShowText"
        Me.optShowText.Size = New System.Drawing.Size(136, 24)
        Me.optShowText.TabIndex = 0
        Me.optShowText.Text = "Show text"
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(296, 24)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 40)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        '
        'UtilityToolbarOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(392, 286)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Name = "UtilityToolbarOptions"
        Me.Text = "UtilityToolbar Options"
        Me.BlendPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
