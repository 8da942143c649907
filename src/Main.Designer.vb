<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
    Me.ToolStripLink = New System.Windows.Forms.ToolStripStatusLabel
    Me.ToolStripPhotos = New System.Windows.Forms.ToolStripStatusLabel
    Me.ToolStripPages = New System.Windows.Forms.ToolStripStatusLabel
    Me.ToolStripCancel = New System.Windows.Forms.ToolStripStatusLabel
    Me.ToolStripStatus = New System.Windows.Forms.ToolStripStatusLabel
    Me.ToolStripProgress = New System.Windows.Forms.ToolStripProgressBar
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
    Me.ToolStripOptions = New System.Windows.Forms.ToolStripButton
    Me.ToolStripBrowse = New System.Windows.Forms.ToolStripButton
    Me.ToolStripPrint = New System.Windows.Forms.ToolStripButton
    Me.ToolStripPrintPreview = New System.Windows.Forms.ToolStripButton
    Me.ToolStripHelp = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.ToolStripUpgrade = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
    Me.ToolStripExit = New System.Windows.Forms.ToolStripButton
    Me.TextBoxFolder = New System.Windows.Forms.TextBox
    Me.LabelFolder = New System.Windows.Forms.Label
    Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
    Me.LabelEval = New System.Windows.Forms.Label
    Me.ButtonCancel = New System.Windows.Forms.Button
    Me.StatusStrip1.SuspendLayout()
    Me.ToolStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'StatusStrip1
    '
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLink, Me.ToolStripPhotos, Me.ToolStripPages, Me.ToolStripCancel, Me.ToolStripStatus, Me.ToolStripProgress})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 119)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(614, 24)
    Me.StatusStrip1.TabIndex = 3
    '
    'ToolStripLink
    '
    Me.ToolStripLink.AutoToolTip = True
    Me.ToolStripLink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
    Me.ToolStripLink.IsLink = True
    Me.ToolStripLink.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
    Me.ToolStripLink.Name = "ToolStripLink"
    Me.ToolStripLink.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
    Me.ToolStripLink.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
    Me.ToolStripLink.Size = New System.Drawing.Size(120, 19)
    Me.ToolStripLink.Text = "www.brightfield.example"
    '
    'ToolStripPhotos
    '
    Me.ToolStripPhotos.AutoToolTip = True
    Me.ToolStripPhotos.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
    Me.ToolStripPhotos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
    Me.ToolStripPhotos.Name = "ToolStripPhotos"
    Me.ToolStripPhotos.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
    Me.ToolStripPhotos.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
    Me.ToolStripPhotos.Size = New System.Drawing.Size(67, 19)
    Me.ToolStripPhotos.Text = "Photos: 0"
    Me.ToolStripPhotos.ToolTipText = "Number of photos in the selected ThumbPrint folder"
    '
    'ToolStripPages
    '
    Me.ToolStripPages.AutoToolTip = True
    Me.ToolStripPages.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
    Me.ToolStripPages.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
    Me.ToolStripPages.Name = "ToolStripPages"
    Me.ToolStripPages.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
    Me.ToolStripPages.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
    Me.ToolStripPages.Size = New System.Drawing.Size(63, 19)
    Me.ToolStripPages.Text = "Pages: 0"
    Me.ToolStripPages.ToolTipText = "Total pages that will be printed"
    '
    'ToolStripCancel
    '
    Me.ToolStripCancel.AutoSize = False
    Me.ToolStripCancel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
    Me.ToolStripCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
    Me.ToolStripCancel.Name = "ToolStripCancel"
    Me.ToolStripCancel.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
    Me.ToolStripCancel.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
    Me.ToolStripCancel.Size = New System.Drawing.Size(85, 19)
    Me.ToolStripCancel.Visible = False
    '
    'ToolStripStatus
    '
    Me.ToolStripStatus.AutoToolTip = True
    Me.ToolStripStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
    Me.ToolStripStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
    Me.ToolStripStatus.Name = "ToolStripStatus"
    Me.ToolStripStatus.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
    Me.ToolStripStatus.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
    Me.ToolStripStatus.Size = New System.Drawing.Size(64, 19)
    Me.ToolStripStatus.Text = "Status..."
    Me.ToolStripStatus.Visible = False
    '
    'ToolStripProgress
    '
    Me.ToolStripProgress.AutoSize = False
    Me.ToolStripProgress.Name = "ToolStripProgress"
    Me.ToolStripProgress.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
    Me.ToolStripProgress.Padding = New System.Windows.Forms.Padding(5, 1, 5, 1)
    Me.ToolStripProgress.Size = New System.Drawing.Size(300, 18)
    Me.ToolStripProgress.Visible = False
    '
    'ToolStrip1
    '
    Me.ToolStrip1.AllowMerge = False
    Me.ToolStrip1.CanOverflow = False
    Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripOptions, Me.ToolStripBrowse, Me.ToolStripPrint, Me.ToolStripPrintPreview, Me.ToolStripHelp, Me.ToolStripSeparator1, Me.ToolStripUpgrade, Me.ToolStripSeparator2, Me.ToolStripExit})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(614, 56)
    Me.ToolStrip1.TabIndex = 0
    '
    'ToolStripOptions
    '
    Me.ToolStripOptions.AutoSize = False
    Me.ToolStripOptions.Image = CType(resources.GetObject("ToolStripOptions.Image"), System.Drawing.Image)
    Me.ToolStripOptions.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripOptions.Name = "ToolStripOptions"
    Me.ToolStripOptions.Size = New System.Drawing.Size(63, 53)
    Me.ToolStripOptions.Text = "Options"
    Me.ToolStripOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.ToolStripOptions.ToolTipText = "Options"
    '
    'ToolStripBrowse
    '
    Me.ToolStripBrowse.AutoSize = False
    Me.ToolStripBrowse.Image = CType(resources.GetObject("ToolStripBrowse.Image"), System.Drawing.Image)
    Me.ToolStripBrowse.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripBrowse.Name = "ToolStripBrowse"
    Me.ToolStripBrowse.Size = New System.Drawing.Size(63, 53)
    Me.ToolStripBrowse.Text = "Browse"
    Me.ToolStripBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.ToolStripBrowse.ToolTipText = "Select ThumbPrint Folder"
    '
    'ToolStripPrint
    '
    Me.ToolStripPrint.AutoSize = False
    Me.ToolStripPrint.Image = CType(resources.GetObject("ToolStripPrint.Image"), System.Drawing.Image)
    Me.ToolStripPrint.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripPrint.Name = "ToolStripPrint"
    Me.ToolStripPrint.Size = New System.Drawing.Size(63, 53)
    Me.ToolStripPrint.Text = "Print"
    Me.ToolStripPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.ToolStripPrint.ToolTipText = "Print Thumbnails"
    '
    'ToolStripPrintPreview
    '
    Me.ToolStripPrintPreview.AutoSize = False
    Me.ToolStripPrintPreview.Image = CType(resources.GetObject("ToolStripPrintPreview.Image"), System.Drawing.Image)
    Me.ToolStripPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripPrintPreview.Name = "ToolStripPrintPreview"
    Me.ToolStripPrintPreview.Size = New System.Drawing.Size(63, 53)
    Me.ToolStripPrintPreview.Text = "Preview"
    Me.ToolStripPrintPreview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.ToolStripPrintPreview.ToolTipText = "Preview Thumbnails"
    '
    'ToolStripHelp
    '
    Me.ToolStripHelp.AutoSize = False
    Me.ToolStripHelp.Image = CType(resources.GetObject("ToolStripHelp.Image"), System.Drawing.Image)
    Me.ToolStripHelp.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripHelp.Name = "ToolStripHelp"
    Me.ToolStripHelp.Size = New System.Drawing.Size(63, 53)
    Me.ToolStripHelp.Text = "Help"
    Me.ToolStripHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 56)
    Me.ToolStripSeparator1.Visible = False
    '
    'ToolStripUpgrade
    '
    Me.ToolStripUpgrade.AutoSize = False
    Me.ToolStripUpgrade.Image = CType(resources.GetObject("ToolStripUpgrade.Image"), System.Drawing.Image)
    Me.ToolStripUpgrade.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripUpgrade.Name = "ToolStripUpgrade"
    Me.ToolStripUpgrade.Size = New System.Drawing.Size(63, 53)
    Me.ToolStripUpgrade.Text = "Upgrade"
    Me.ToolStripUpgrade.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.ToolStripUpgrade.ToolTipText = "Upgrade to the full version"
    Me.ToolStripUpgrade.Visible = False
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 56)
    '
    'ToolStripExit
    '
    Me.ToolStripExit.AutoSize = False
    Me.ToolStripExit.Image = CType(resources.GetObject("ToolStripExit.Image"), System.Drawing.Image)
    Me.ToolStripExit.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.ToolStripExit.Name = "ToolStripExit"
    Me.ToolStripExit.Size = New System.Drawing.Size(63, 53)
    Me.ToolStripExit.Text = "Exit"
    Me.ToolStripExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.ToolStripExit.ToolTipText = "Exit Thumbprint"
    '
    'TextBoxFolder
    '
    Me.TextBoxFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TextBoxFolder.Location = New System.Drawing.Point(12, 84)
    Me.TextBoxFolder.Name = "TextBoxFolder"
    Me.TextBoxFolder.ReadOnly = True
    Me.TextBoxFolder.Size = New System.Drawing.Size(590, 20)
    Me.TextBoxFolder.TabIndex = 1
    Me.TextBoxFolder.TabStop = False
    '
    'LabelFolder
    '
    Me.LabelFolder.AutoSize = True
    Me.LabelFolder.Location = New System.Drawing.Point(9, 68)
    Me.LabelFolder.Name = "LabelFolder"
    Me.LabelFolder.Size = New System.Drawing.Size(96, 13)
    Me.LabelFolder.TabIndex = 2
    Me.LabelFolder.Text = "ThumbPrint Folder:"
    '
    'LabelEval
    '
    Me.LabelEval.AutoSize = True
    Me.LabelEval.Location = New System.Drawing.Point(9, 123)
    Me.LabelEval.Name = "LabelEval"
    Me.LabelEval.Size = New System.Drawing.Size(28, 13)
    Me.LabelEval.TabIndex = 4
    Me.LabelEval.Text = "Eval"
    Me.LabelEval.Visible = False
    '
    'ButtonCancel
    '
    Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ButtonCancel.Location = New System.Drawing.Point(126, 120)
    Me.ButtonCancel.Name = "ButtonCancel"
    Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
    Me.ButtonCancel.TabIndex = 5
    Me.ButtonCancel.Text = "Cancel"
    Me.ButtonCancel.UseVisualStyleBackColor = True
    Me.ButtonCancel.Visible = False
    '
    'Main
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(614, 143)
    Me.Controls.Add(Me.ButtonCancel)
    Me.Controls.Add(Me.LabelFolder)
    Me.Controls.Add(Me.TextBoxFolder)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.StatusStrip1)
    Me.Controls.Add(Me.LabelEval)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.MinimumSize = New System.Drawing.Size(0, 177)
    Me.Name = "Main"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.Text = "ThumbPrint 3.0"
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBoxFolder As System.Windows.Forms.TextBox
    Friend WithEvents LabelFolder As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripUpgrade As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripPhotos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripPages As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripLink As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelEval As System.Windows.Forms.Label
    Friend WithEvents ToolStripCancel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
  Friend WithEvents ToolStripBrowse As System.Windows.Forms.ToolStripButton

End Class
