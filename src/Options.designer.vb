<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LabelSerialNumber = New System.Windows.Forms.Label
        Me.LabelLogo = New System.Windows.Forms.Label
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.CheckBoxSubFolders = New System.Windows.Forms.CheckBox
        Me.LabelTrademark = New System.Windows.Forms.Label
        Me.LabelSerialNumber1 = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.CheckBoxTips = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBoxFooter = New System.Windows.Forms.GroupBox
        Me.ComboBoxFooterRight = New System.Windows.Forms.ComboBox
        Me.ComboBoxFooterCenter = New System.Windows.Forms.ComboBox
        Me.LabelFooterRight = New System.Windows.Forms.Label
        Me.LabelFooterCenter = New System.Windows.Forms.Label
        Me.LabelFooterLeft = New System.Windows.Forms.Label
        Me.ComboBoxFooterLeft = New System.Windows.Forms.ComboBox
        Me.ButtonFooterFont = New System.Windows.Forms.Button
        Me.GroupBoxLabel = New System.Windows.Forms.GroupBox
        Me.CheckBoxDates = New System.Windows.Forms.CheckBox
        Me.ComboBoxLabelAlign = New System.Windows.Forms.ComboBox
        Me.LabelLabelAlign = New System.Windows.Forms.Label
        Me.ButtonLabelFont = New System.Windows.Forms.Button
        Me.GroupBoxThumbnails = New System.Windows.Forms.GroupBox
        Me.ComboBoxSort = New System.Windows.Forms.ComboBox
        Me.ComboBoxMask = New System.Windows.Forms.ComboBox
        Me.ComboBoxQuality = New System.Windows.Forms.ComboBox
        Me.ComboBoxDown = New System.Windows.Forms.ComboBox
        Me.ComboBoxAcross = New System.Windows.Forms.ComboBox
        Me.LabelMask = New System.Windows.Forms.Label
        Me.LabelQuality = New System.Windows.Forms.Label
        Me.LabelDown = New System.Windows.Forms.Label
        Me.LabelSort = New System.Windows.Forms.Label
        Me.LabelAcross = New System.Windows.Forms.Label
        Me.GroupBoxHeader = New System.Windows.Forms.GroupBox
        Me.ComboBoxHeaderRight = New System.Windows.Forms.ComboBox
        Me.ComboBoxHeaderCenter = New System.Windows.Forms.ComboBox
        Me.LabelHeaderRight = New System.Windows.Forms.Label
        Me.LabelHeaderCenter = New System.Windows.Forms.Label
        Me.LabelHeaderLeft = New System.Windows.Forms.Label
        Me.ComboBoxHeaderLeft = New System.Windows.Forms.ComboBox
        Me.ButtonHeaderFont = New System.Windows.Forms.Button
        Me.GroupBoxMargins = New System.Windows.Forms.GroupBox
        Me.TextBoxRight = New System.Windows.Forms.TextBox
        Me.LabelIn4 = New System.Windows.Forms.Label
        Me.LabelRight = New System.Windows.Forms.Label
        Me.TextBoxLeft = New System.Windows.Forms.TextBox
        Me.LabelIn3 = New System.Windows.Forms.Label
        Me.LabelLeft = New System.Windows.Forms.Label
        Me.TextBoxBottom = New System.Windows.Forms.TextBox
        Me.LabelIn2 = New System.Windows.Forms.Label
        Me.LabelBottom = New System.Windows.Forms.Label
        Me.TextBoxTop = New System.Windows.Forms.TextBox
        Me.LabelIn1 = New System.Windows.Forms.Label
        Me.LabelTop = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LabelPrinter = New System.Windows.Forms.Label
        Me.CheckBoxLowMem = New System.Windows.Forms.CheckBox
        Me.CheckBoxPrompt = New System.Windows.Forms.CheckBox
        Me.ComboBoxPrinter = New System.Windows.Forms.ComboBox
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxFooter.SuspendLayout()
        Me.GroupBoxLabel.SuspendLayout()
        Me.GroupBoxThumbnails.SuspendLayout()
        Me.GroupBoxHeader.SuspendLayout()
        Me.GroupBoxMargins.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(318, 372)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(96, 36)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(216, 372)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(96, 36)
        Me.ButtonOK.TabIndex = 0
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Location = New System.Drawing.Point(420, 372)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(96, 36)
        Me.ButtonHelp.TabIndex = 2
        Me.ButtonHelp.Text = "Help"
        Me.ButtonHelp.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(508, 358)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LabelSerialNumber)
        Me.TabPage1.Controls.Add(Me.LabelLogo)
        Me.TabPage1.Controls.Add(Me.PictureBoxLogo)
        Me.TabPage1.Controls.Add(Me.LabelCopyright)
        Me.TabPage1.Controls.Add(Me.CheckBoxSubFolders)
        Me.TabPage1.Controls.Add(Me.LabelTrademark)
        Me.TabPage1.Controls.Add(Me.LabelSerialNumber1)
        Me.TabPage1.Controls.Add(Me.LabelVersion)
        Me.TabPage1.Controls.Add(Me.CheckBoxTips)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(500, 332)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LabelSerialNumber
        '
        Me.LabelSerialNumber.AutoSize = True
        Me.LabelSerialNumber.Location = New System.Drawing.Point(131, 133)
        Me.LabelSerialNumber.Name = "LabelSerialNumber"
        Me.LabelSerialNumber.Size = New System.Drawing.Size(70, 13)
        Me.LabelSerialNumber.TabIndex = 12
        Me.LabelSerialNumber.Text = "SerialNumber"
        '
        'LabelLogo
        '
        Me.LabelLogo.AutoSize = True
        Me.LabelLogo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLogo.Location = New System.Drawing.Point(50, 25)
        Me.LabelLogo.Name = "LabelLogo"
        Me.LabelLogo.Size = New System.Drawing.Size(49, 19)
        Me.LabelLogo.TabIndex = 10
        Me.LabelLogo.Text = "Logo"
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), System.Drawing.Image)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLogo.TabIndex = 9
        Me.PictureBoxLogo.TabStop = False
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Location = New System.Drawing.Point(51, 75)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(51, 13)
        Me.LabelCopyright.TabIndex = 8
        Me.LabelCopyright.Text = "Copyright"
        '
        'CheckBoxSubFolders
        '
        Me.CheckBoxSubFolders.AutoSize = True
        Me.CheckBoxSubFolders.Location = New System.Drawing.Point(12, 208)
        Me.CheckBoxSubFolders.Name = "CheckBoxSubFolders"
        Me.CheckBoxSubFolders.Size = New System.Drawing.Size(112, 17)
        Me.CheckBoxSubFolders.TabIndex = 1
        Me.CheckBoxSubFolders.Text = "Include subfolders"
        Me.CheckBoxSubFolders.UseVisualStyleBackColor = True
        '
        'LabelTrademark
        '
        Me.LabelTrademark.AutoSize = True
        Me.LabelTrademark.Location = New System.Drawing.Point(51, 97)
        Me.LabelTrademark.Name = "LabelTrademark"
        Me.LabelTrademark.Size = New System.Drawing.Size(58, 13)
        Me.LabelTrademark.TabIndex = 6
        Me.LabelTrademark.Text = "Trademark"
        '
        'LabelSerialNumber1
        '
        Me.LabelSerialNumber1.AutoSize = True
        Me.LabelSerialNumber1.Location = New System.Drawing.Point(51, 133)
        Me.LabelSerialNumber1.Name = "LabelSerialNumber1"
        Me.LabelSerialNumber1.Size = New System.Drawing.Size(74, 13)
        Me.LabelSerialNumber1.TabIndex = 5
        Me.LabelSerialNumber1.Text = "Serial number:"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(51, 53)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(42, 13)
        Me.LabelVersion.TabIndex = 3
        Me.LabelVersion.Text = "Version"
        '
        'CheckBoxTips
        '
        Me.CheckBoxTips.AutoSize = True
        Me.CheckBoxTips.Location = New System.Drawing.Point(12, 185)
        Me.CheckBoxTips.Name = "CheckBoxTips"
        Me.CheckBoxTips.Size = New System.Drawing.Size(119, 17)
        Me.CheckBoxTips.TabIndex = 0
        Me.CheckBoxTips.Text = "Show tips at startup"
        Me.CheckBoxTips.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBoxFooter)
        Me.TabPage2.Controls.Add(Me.GroupBoxLabel)
        Me.TabPage2.Controls.Add(Me.GroupBoxThumbnails)
        Me.TabPage2.Controls.Add(Me.GroupBoxHeader)
        Me.TabPage2.Controls.Add(Me.GroupBoxMargins)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(500, 332)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Layout"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBoxFooter
        '
        Me.GroupBoxFooter.Controls.Add(Me.ComboBoxFooterRight)
        Me.GroupBoxFooter.Controls.Add(Me.ComboBoxFooterCenter)
        Me.GroupBoxFooter.Controls.Add(Me.LabelFooterRight)
        Me.GroupBoxFooter.Controls.Add(Me.LabelFooterCenter)
        Me.GroupBoxFooter.Controls.Add(Me.LabelFooterLeft)
        Me.GroupBoxFooter.Controls.Add(Me.ComboBoxFooterLeft)
        Me.GroupBoxFooter.Controls.Add(Me.ButtonFooterFont)
        Me.GroupBoxFooter.Location = New System.Drawing.Point(186, 198)
        Me.GroupBoxFooter.Name = "GroupBoxFooter"
        Me.GroupBoxFooter.Size = New System.Drawing.Size(306, 112)
        Me.GroupBoxFooter.TabIndex = 4
        Me.GroupBoxFooter.TabStop = False
        Me.GroupBoxFooter.Text = "Footer"
        '
        'ComboBoxFooterRight
        '
        Me.ComboBoxFooterRight.FormattingEnabled = True
        Me.ComboBoxFooterRight.Items.AddRange(New Object() {"{Folder}", "{Date range}", "{Page x of y}", "{Page num}"})
        Me.ComboBoxFooterRight.Location = New System.Drawing.Point(202, 78)
        Me.ComboBoxFooterRight.Name = "ComboBoxFooterRight"
        Me.ComboBoxFooterRight.Size = New System.Drawing.Size(89, 21)
        Me.ComboBoxFooterRight.TabIndex = 3
        '
        'ComboBoxFooterCenter
        '
        Me.ComboBoxFooterCenter.FormattingEnabled = True
        Me.ComboBoxFooterCenter.Items.AddRange(New Object() {"{Folder}", "{Date range}", "{Page x of y}", "{Page num}"})
        Me.ComboBoxFooterCenter.Location = New System.Drawing.Point(107, 78)
        Me.ComboBoxFooterCenter.Name = "ComboBoxFooterCenter"
        Me.ComboBoxFooterCenter.Size = New System.Drawing.Size(89, 21)
        Me.ComboBoxFooterCenter.TabIndex = 2
        '
        'LabelFooterRight
        '
        Me.LabelFooterRight.AutoSize = True
        Me.LabelFooterRight.Location = New System.Drawing.Point(199, 61)
        Me.LabelFooterRight.Name = "LabelFooterRight"
        Me.LabelFooterRight.Size = New System.Drawing.Size(35, 13)
        Me.LabelFooterRight.TabIndex = 6
        Me.LabelFooterRight.Text = "Right:"
        '
        'LabelFooterCenter
        '
        Me.LabelFooterCenter.AutoSize = True
        Me.LabelFooterCenter.Location = New System.Drawing.Point(104, 62)
        Me.LabelFooterCenter.Name = "LabelFooterCenter"
        Me.LabelFooterCenter.Size = New System.Drawing.Size(41, 13)
        Me.LabelFooterCenter.TabIndex = 5
        Me.LabelFooterCenter.Text = "Center:"
        '
        'LabelFooterLeft
        '
        Me.LabelFooterLeft.AutoSize = True
        Me.LabelFooterLeft.Location = New System.Drawing.Point(9, 61)
        Me.LabelFooterLeft.Name = "LabelFooterLeft"
        Me.LabelFooterLeft.Size = New System.Drawing.Size(28, 13)
        Me.LabelFooterLeft.TabIndex = 4
        Me.LabelFooterLeft.Text = "Left:"
        '
        'ComboBoxFooterLeft
        '
        Me.ComboBoxFooterLeft.FormattingEnabled = True
        Me.ComboBoxFooterLeft.Items.AddRange(New Object() {"{Folder}", "{Date range}", "{Page x of y}", "{Page num}"})
        Me.ComboBoxFooterLeft.Location = New System.Drawing.Point(12, 78)
        Me.ComboBoxFooterLeft.Name = "ComboBoxFooterLeft"
        Me.ComboBoxFooterLeft.Size = New System.Drawing.Size(89, 21)
        Me.ComboBoxFooterLeft.TabIndex = 1
        '
        'ButtonFooterFont
        '
        Me.ButtonFooterFont.Location = New System.Drawing.Point(12, 20)
        Me.ButtonFooterFont.Name = "ButtonFooterFont"
        Me.ButtonFooterFont.Size = New System.Drawing.Size(96, 36)
        Me.ButtonFooterFont.TabIndex = 0
        Me.ButtonFooterFont.Text = "Font"
        Me.ButtonFooterFont.UseVisualStyleBackColor = True
        '
        'GroupBoxLabel
        '
        Me.GroupBoxLabel.Controls.Add(Me.CheckBoxDates)
        Me.GroupBoxLabel.Controls.Add(Me.ComboBoxLabelAlign)
        Me.GroupBoxLabel.Controls.Add(Me.LabelLabelAlign)
        Me.GroupBoxLabel.Controls.Add(Me.ButtonLabelFont)
        Me.GroupBoxLabel.Location = New System.Drawing.Point(186, 6)
        Me.GroupBoxLabel.Name = "GroupBoxLabel"
        Me.GroupBoxLabel.Size = New System.Drawing.Size(306, 68)
        Me.GroupBoxLabel.TabIndex = 2
        Me.GroupBoxLabel.TabStop = False
        Me.GroupBoxLabel.Text = "Label"
        '
        'CheckBoxDates
        '
        Me.CheckBoxDates.AutoSize = True
        Me.CheckBoxDates.Location = New System.Drawing.Point(224, 37)
        Me.CheckBoxDates.Name = "CheckBoxDates"
        Me.CheckBoxDates.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxDates.TabIndex = 2
        Me.CheckBoxDates.Text = "Print dates"
        Me.CheckBoxDates.UseVisualStyleBackColor = True
        '
        'ComboBoxLabelAlign
        '
        Me.ComboBoxLabelAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLabelAlign.FormattingEnabled = True
        Me.ComboBoxLabelAlign.Items.AddRange(New Object() {"Left", "Center", "Right"})
        Me.ComboBoxLabelAlign.Location = New System.Drawing.Point(123, 35)
        Me.ComboBoxLabelAlign.Name = "ComboBoxLabelAlign"
        Me.ComboBoxLabelAlign.Size = New System.Drawing.Size(89, 21)
        Me.ComboBoxLabelAlign.TabIndex = 1
        '
        'LabelLabelAlign
        '
        Me.LabelLabelAlign.AutoSize = True
        Me.LabelLabelAlign.Location = New System.Drawing.Point(120, 19)
        Me.LabelLabelAlign.Name = "LabelLabelAlign"
        Me.LabelLabelAlign.Size = New System.Drawing.Size(33, 13)
        Me.LabelLabelAlign.TabIndex = 3
        Me.LabelLabelAlign.Text = "Align:"
        '
        'ButtonLabelFont
        '
        Me.ButtonLabelFont.Location = New System.Drawing.Point(12, 20)
        Me.ButtonLabelFont.Name = "ButtonLabelFont"
        Me.ButtonLabelFont.Size = New System.Drawing.Size(96, 36)
        Me.ButtonLabelFont.TabIndex = 0
        Me.ButtonLabelFont.Text = "Font"
        Me.ButtonLabelFont.UseVisualStyleBackColor = True
        '
        'GroupBoxThumbnails
        '
        Me.GroupBoxThumbnails.Controls.Add(Me.ComboBoxSort)
        Me.GroupBoxThumbnails.Controls.Add(Me.ComboBoxMask)
        Me.GroupBoxThumbnails.Controls.Add(Me.ComboBoxQuality)
        Me.GroupBoxThumbnails.Controls.Add(Me.ComboBoxDown)
        Me.GroupBoxThumbnails.Controls.Add(Me.ComboBoxAcross)
        Me.GroupBoxThumbnails.Controls.Add(Me.LabelMask)
        Me.GroupBoxThumbnails.Controls.Add(Me.LabelQuality)
        Me.GroupBoxThumbnails.Controls.Add(Me.LabelDown)
        Me.GroupBoxThumbnails.Controls.Add(Me.LabelSort)
        Me.GroupBoxThumbnails.Controls.Add(Me.LabelAcross)
        Me.GroupBoxThumbnails.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxThumbnails.Name = "GroupBoxThumbnails"
        Me.GroupBoxThumbnails.Size = New System.Drawing.Size(174, 164)
        Me.GroupBoxThumbnails.TabIndex = 0
        Me.GroupBoxThumbnails.TabStop = False
        Me.GroupBoxThumbnails.Text = "Thumbnails"
        '
        'ComboBoxSort
        '
        Me.ComboBoxSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSort.FormattingEnabled = True
        Me.ComboBoxSort.Items.AddRange(New Object() {"None", "Date", "Filename"})
        Me.ComboBoxSort.Location = New System.Drawing.Point(65, 128)
        Me.ComboBoxSort.Name = "ComboBoxSort"
        Me.ComboBoxSort.Size = New System.Drawing.Size(92, 21)
        Me.ComboBoxSort.TabIndex = 4
        '
        'ComboBoxMask
        '
        Me.ComboBoxMask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMask.FormattingEnabled = True
        Me.ComboBoxMask.Items.AddRange(New Object() {"(All Photos)", "*.jpg; *.jpeg", "*.tif; *.tiff", "*.bmp", "*.gif", "*.png"})
        Me.ComboBoxMask.Location = New System.Drawing.Point(65, 20)
        Me.ComboBoxMask.Name = "ComboBoxMask"
        Me.ComboBoxMask.Size = New System.Drawing.Size(92, 21)
        Me.ComboBoxMask.TabIndex = 0
        '
        'ComboBoxQuality
        '
        Me.ComboBoxQuality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQuality.FormattingEnabled = True
        Me.ComboBoxQuality.Items.AddRange(New Object() {"Draft", "Low", "Medium", "High", "Full"})
        Me.ComboBoxQuality.Location = New System.Drawing.Point(65, 47)
        Me.ComboBoxQuality.Name = "ComboBoxQuality"
        Me.ComboBoxQuality.Size = New System.Drawing.Size(92, 21)
        Me.ComboBoxQuality.TabIndex = 1
        '
        'ComboBoxDown
        '
        Me.ComboBoxDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDown.FormattingEnabled = True
        Me.ComboBoxDown.Items.AddRange(New Object() {"4", "5", "6", "7", "8"})
        Me.ComboBoxDown.Location = New System.Drawing.Point(65, 101)
        Me.ComboBoxDown.Name = "ComboBoxDown"
        Me.ComboBoxDown.Size = New System.Drawing.Size(92, 21)
        Me.ComboBoxDown.TabIndex = 3
        '
        'ComboBoxAcross
        '
        Me.ComboBoxAcross.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAcross.FormattingEnabled = True
        Me.ComboBoxAcross.Items.AddRange(New Object() {"2", "3", "4", "5", "6"})
        Me.ComboBoxAcross.Location = New System.Drawing.Point(65, 74)
        Me.ComboBoxAcross.Name = "ComboBoxAcross"
        Me.ComboBoxAcross.Size = New System.Drawing.Size(92, 21)
        Me.ComboBoxAcross.TabIndex = 2
        '
        'LabelMask
        '
        Me.LabelMask.AutoSize = True
        Me.LabelMask.Location = New System.Drawing.Point(12, 23)
        Me.LabelMask.Name = "LabelMask"
        Me.LabelMask.Size = New System.Drawing.Size(36, 13)
        Me.LabelMask.TabIndex = 5
        Me.LabelMask.Text = "Mask:"
        '
        'LabelQuality
        '
        Me.LabelQuality.AutoSize = True
        Me.LabelQuality.Location = New System.Drawing.Point(12, 51)
        Me.LabelQuality.Name = "LabelQuality"
        Me.LabelQuality.Size = New System.Drawing.Size(42, 13)
        Me.LabelQuality.TabIndex = 6
        Me.LabelQuality.Text = "Quality:"
        '
        'LabelDown
        '
        Me.LabelDown.AutoSize = True
        Me.LabelDown.Location = New System.Drawing.Point(12, 105)
        Me.LabelDown.Name = "LabelDown"
        Me.LabelDown.Size = New System.Drawing.Size(38, 13)
        Me.LabelDown.TabIndex = 8
        Me.LabelDown.Text = "Down:"
        '
        'LabelSort
        '
        Me.LabelSort.AutoSize = True
        Me.LabelSort.Location = New System.Drawing.Point(12, 132)
        Me.LabelSort.Name = "LabelSort"
        Me.LabelSort.Size = New System.Drawing.Size(29, 13)
        Me.LabelSort.TabIndex = 9
        Me.LabelSort.Text = "Sort:"
        '
        'LabelAcross
        '
        Me.LabelAcross.AutoSize = True
        Me.LabelAcross.Location = New System.Drawing.Point(12, 78)
        Me.LabelAcross.Name = "LabelAcross"
        Me.LabelAcross.Size = New System.Drawing.Size(42, 13)
        Me.LabelAcross.TabIndex = 7
        Me.LabelAcross.Text = "Across:"
        '
        'GroupBoxHeader
        '
        Me.GroupBoxHeader.Controls.Add(Me.ComboBoxHeaderRight)
        Me.GroupBoxHeader.Controls.Add(Me.ComboBoxHeaderCenter)
        Me.GroupBoxHeader.Controls.Add(Me.LabelHeaderRight)
        Me.GroupBoxHeader.Controls.Add(Me.LabelHeaderCenter)
        Me.GroupBoxHeader.Controls.Add(Me.LabelHeaderLeft)
        Me.GroupBoxHeader.Controls.Add(Me.ComboBoxHeaderLeft)
        Me.GroupBoxHeader.Controls.Add(Me.ButtonHeaderFont)
        Me.GroupBoxHeader.Location = New System.Drawing.Point(186, 80)
        Me.GroupBoxHeader.Name = "GroupBoxHeader"
        Me.GroupBoxHeader.Size = New System.Drawing.Size(306, 112)
        Me.GroupBoxHeader.TabIndex = 3
        Me.GroupBoxHeader.TabStop = False
        Me.GroupBoxHeader.Text = "Header"
        '
        'ComboBoxHeaderRight
        '
        Me.ComboBoxHeaderRight.FormattingEnabled = True
        Me.ComboBoxHeaderRight.Items.AddRange(New Object() {"{Folder}", "{Date range}", "{Page x of y}", "{Page num}"})
        Me.ComboBoxHeaderRight.Location = New System.Drawing.Point(202, 78)
        Me.ComboBoxHeaderRight.Name = "ComboBoxHeaderRight"
        Me.ComboBoxHeaderRight.Size = New System.Drawing.Size(89, 21)
        Me.ComboBoxHeaderRight.TabIndex = 3
        '
        'ComboBoxHeaderCenter
        '
        Me.ComboBoxHeaderCenter.FormattingEnabled = True
        Me.ComboBoxHeaderCenter.Items.AddRange(New Object() {"{Folder}", "{Date range}", "{Page x of y}", "{Page num}"})
        Me.ComboBoxHeaderCenter.Location = New System.Drawing.Point(107, 78)
        Me.ComboBoxHeaderCenter.Name = "ComboBoxHeaderCenter"
        Me.ComboBoxHeaderCenter.Size = New System.Drawing.Size(89, 21)
        Me.ComboBoxHeaderCenter.TabIndex = 2
        '
        'LabelHeaderRight
        '
        Me.LabelHeaderRight.AutoSize = True
        Me.LabelHeaderRight.Location = New System.Drawing.Point(199, 61)
        Me.LabelHeaderRight.Name = "LabelHeaderRight"
        Me.LabelHeaderRight.Size = New System.Drawing.Size(35, 13)
        Me.LabelHeaderRight.TabIndex = 6
        Me.LabelHeaderRight.Text = "Right:"
        '
        'LabelHeaderCenter
        '
        Me.LabelHeaderCenter.AutoSize = True
        Me.LabelHeaderCenter.Location = New System.Drawing.Point(104, 62)
        Me.LabelHeaderCenter.Name = "LabelHeaderCenter"
        Me.LabelHeaderCenter.Size = New System.Drawing.Size(41, 13)
        Me.LabelHeaderCenter.TabIndex = 5
        Me.LabelHeaderCenter.Text = "Center:"
        '
        'LabelHeaderLeft
        '
        Me.LabelHeaderLeft.AutoSize = True
        Me.LabelHeaderLeft.Location = New System.Drawing.Point(9, 61)
        Me.LabelHeaderLeft.Name = "LabelHeaderLeft"
        Me.LabelHeaderLeft.Size = New System.Drawing.Size(28, 13)
        Me.LabelHeaderLeft.TabIndex = 4
        Me.LabelHeaderLeft.Text = "Left:"
        '
        'ComboBoxHeaderLeft
        '
        Me.ComboBoxHeaderLeft.FormattingEnabled = True
        Me.ComboBoxHeaderLeft.Items.AddRange(New Object() {"{Folder}", "{Date range}", "{Page x of y}", "{Page num}"})
        Me.ComboBoxHeaderLeft.Location = New System.Drawing.Point(12, 78)
        Me.ComboBoxHeaderLeft.Name = "ComboBoxHeaderLeft"
        Me.ComboBoxHeaderLeft.Size = New System.Drawing.Size(89, 21)
        Me.ComboBoxHeaderLeft.TabIndex = 1
        '
        'ButtonHeaderFont
        '
        Me.ButtonHeaderFont.Location = New System.Drawing.Point(12, 20)
        Me.ButtonHeaderFont.Name = "ButtonHeaderFont"
        Me.ButtonHeaderFont.Size = New System.Drawing.Size(96, 36)
        Me.ButtonHeaderFont.TabIndex = 0
        Me.ButtonHeaderFont.Text = "Font"
        Me.ButtonHeaderFont.UseVisualStyleBackColor = True
        '
        'GroupBoxMargins
        '
        Me.GroupBoxMargins.Controls.Add(Me.TextBoxRight)
        Me.GroupBoxMargins.Controls.Add(Me.LabelIn4)
        Me.GroupBoxMargins.Controls.Add(Me.LabelRight)
        Me.GroupBoxMargins.Controls.Add(Me.TextBoxLeft)
        Me.GroupBoxMargins.Controls.Add(Me.LabelIn3)
        Me.GroupBoxMargins.Controls.Add(Me.LabelLeft)
        Me.GroupBoxMargins.Controls.Add(Me.TextBoxBottom)
        Me.GroupBoxMargins.Controls.Add(Me.LabelIn2)
        Me.GroupBoxMargins.Controls.Add(Me.LabelBottom)
        Me.GroupBoxMargins.Controls.Add(Me.TextBoxTop)
        Me.GroupBoxMargins.Controls.Add(Me.LabelIn1)
        Me.GroupBoxMargins.Controls.Add(Me.LabelTop)
        Me.GroupBoxMargins.Location = New System.Drawing.Point(6, 176)
        Me.GroupBoxMargins.Name = "GroupBoxMargins"
        Me.GroupBoxMargins.Size = New System.Drawing.Size(174, 134)
        Me.GroupBoxMargins.TabIndex = 1
        Me.GroupBoxMargins.TabStop = False
        Me.GroupBoxMargins.Text = "Margins"
        '
        'TextBoxRight
        '
        Me.TextBoxRight.Location = New System.Drawing.Point(65, 97)
        Me.TextBoxRight.Name = "TextBoxRight"
        Me.TextBoxRight.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxRight.TabIndex = 3
        '
        'LabelIn4
        '
        Me.LabelIn4.AutoSize = True
        Me.LabelIn4.Location = New System.Drawing.Point(139, 100)
        Me.LabelIn4.Name = "LabelIn4"
        Me.LabelIn4.Size = New System.Drawing.Size(18, 13)
        Me.LabelIn4.TabIndex = 11
        Me.LabelIn4.Text = "in."
        '
        'LabelRight
        '
        Me.LabelRight.AutoSize = True
        Me.LabelRight.Location = New System.Drawing.Point(12, 100)
        Me.LabelRight.Name = "LabelRight"
        Me.LabelRight.Size = New System.Drawing.Size(35, 13)
        Me.LabelRight.TabIndex = 7
        Me.LabelRight.Text = "Right:"
        '
        'TextBoxLeft
        '
        Me.TextBoxLeft.Location = New System.Drawing.Point(65, 71)
        Me.TextBoxLeft.Name = "TextBoxLeft"
        Me.TextBoxLeft.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxLeft.TabIndex = 2
        '
        'LabelIn3
        '
        Me.LabelIn3.AutoSize = True
        Me.LabelIn3.Location = New System.Drawing.Point(139, 74)
        Me.LabelIn3.Name = "LabelIn3"
        Me.LabelIn3.Size = New System.Drawing.Size(18, 13)
        Me.LabelIn3.TabIndex = 10
        Me.LabelIn3.Text = "in."
        '
        'LabelLeft
        '
        Me.LabelLeft.AutoSize = True
        Me.LabelLeft.Location = New System.Drawing.Point(12, 74)
        Me.LabelLeft.Name = "LabelLeft"
        Me.LabelLeft.Size = New System.Drawing.Size(28, 13)
        Me.LabelLeft.TabIndex = 6
        Me.LabelLeft.Text = "Left:"
        '
        'TextBoxBottom
        '
        Me.TextBoxBottom.Location = New System.Drawing.Point(65, 45)
        Me.TextBoxBottom.Name = "TextBoxBottom"
        Me.TextBoxBottom.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxBottom.TabIndex = 1
        '
        'LabelIn2
        '
        Me.LabelIn2.AutoSize = True
        Me.LabelIn2.Location = New System.Drawing.Point(139, 48)
        Me.LabelIn2.Name = "LabelIn2"
        Me.LabelIn2.Size = New System.Drawing.Size(18, 13)
        Me.LabelIn2.TabIndex = 9
        Me.LabelIn2.Text = "in."
        '
        'LabelBottom
        '
        Me.LabelBottom.AutoSize = True
        Me.LabelBottom.Location = New System.Drawing.Point(12, 48)
        Me.LabelBottom.Name = "LabelBottom"
        Me.LabelBottom.Size = New System.Drawing.Size(43, 13)
        Me.LabelBottom.TabIndex = 5
        Me.LabelBottom.Text = "Bottom:"
        '
        'TextBoxTop
        '
        Me.TextBoxTop.Location = New System.Drawing.Point(65, 19)
        Me.TextBoxTop.Name = "TextBoxTop"
        Me.TextBoxTop.Size = New System.Drawing.Size(68, 20)
        Me.TextBoxTop.TabIndex = 0
        '
        'LabelIn1
        '
        Me.LabelIn1.AutoSize = True
        Me.LabelIn1.Location = New System.Drawing.Point(139, 22)
        Me.LabelIn1.Name = "LabelIn1"
        Me.LabelIn1.Size = New System.Drawing.Size(18, 13)
        Me.LabelIn1.TabIndex = 8
        Me.LabelIn1.Text = "in."
        '
        'LabelTop
        '
        Me.LabelTop.AutoSize = True
        Me.LabelTop.Location = New System.Drawing.Point(12, 22)
        Me.LabelTop.Name = "LabelTop"
        Me.LabelTop.Size = New System.Drawing.Size(29, 13)
        Me.LabelTop.TabIndex = 4
        Me.LabelTop.Text = "Top:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LabelPrinter)
        Me.TabPage3.Controls.Add(Me.CheckBoxLowMem)
        Me.TabPage3.Controls.Add(Me.CheckBoxPrompt)
        Me.TabPage3.Controls.Add(Me.ComboBoxPrinter)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(500, 332)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Printer"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LabelPrinter
        '
        Me.LabelPrinter.AutoSize = True
        Me.LabelPrinter.Location = New System.Drawing.Point(12, 19)
        Me.LabelPrinter.Name = "LabelPrinter"
        Me.LabelPrinter.Size = New System.Drawing.Size(72, 13)
        Me.LabelPrinter.TabIndex = 3
        Me.LabelPrinter.Text = "Select printer:"
        '
        'CheckBoxLowMem
        '
        Me.CheckBoxLowMem.AutoSize = True
        Me.CheckBoxLowMem.Location = New System.Drawing.Point(92, 75)
        Me.CheckBoxLowMem.Name = "CheckBoxLowMem"
        Me.CheckBoxLowMem.Size = New System.Drawing.Size(114, 17)
        Me.CheckBoxLowMem.TabIndex = 2
        Me.CheckBoxLowMem.Text = "Low memory mode"
        Me.CheckBoxLowMem.UseVisualStyleBackColor = True
        '
        'CheckBoxPrompt
        '
        Me.CheckBoxPrompt.AutoSize = True
        Me.CheckBoxPrompt.Location = New System.Drawing.Point(92, 52)
        Me.CheckBoxPrompt.Name = "CheckBoxPrompt"
        Me.CheckBoxPrompt.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxPrompt.TabIndex = 1
        Me.CheckBoxPrompt.Text = "Prompt for printer settings"
        Me.CheckBoxPrompt.UseVisualStyleBackColor = True
        '
        'ComboBoxPrinter
        '
        Me.ComboBoxPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPrinter.FormattingEnabled = True
        Me.ComboBoxPrinter.Location = New System.Drawing.Point(92, 16)
        Me.ComboBoxPrinter.Name = "ComboBoxPrinter"
        Me.ComboBoxPrinter.Size = New System.Drawing.Size(395, 21)
        Me.ComboBoxPrinter.TabIndex = 0
        '
        'Options
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(522, 416)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonHelp)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxFooter.ResumeLayout(False)
        Me.GroupBoxFooter.PerformLayout()
        Me.GroupBoxLabel.ResumeLayout(False)
        Me.GroupBoxLabel.PerformLayout()
        Me.GroupBoxThumbnails.ResumeLayout(False)
        Me.GroupBoxThumbnails.PerformLayout()
        Me.GroupBoxHeader.ResumeLayout(False)
        Me.GroupBoxHeader.PerformLayout()
        Me.GroupBoxMargins.ResumeLayout(False)
        Me.GroupBoxMargins.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxThumbnails As System.Windows.Forms.GroupBox
    Friend WithEvents LabelDown As System.Windows.Forms.Label
    Friend WithEvents LabelSort As System.Windows.Forms.Label
    Friend WithEvents LabelAcross As System.Windows.Forms.Label
    Friend WithEvents GroupBoxHeader As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonHeaderFont As System.Windows.Forms.Button
    Friend WithEvents GroupBoxMargins As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxLabel As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonLabelFont As System.Windows.Forms.Button
    Friend WithEvents CheckBoxLowMem As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPrompt As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxTips As System.Windows.Forms.CheckBox
    Friend WithEvents LabelLabelAlign As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelSerialNumber1 As System.Windows.Forms.Label
    Friend WithEvents LabelMask As System.Windows.Forms.Label
    Friend WithEvents LabelQuality As System.Windows.Forms.Label
    Friend WithEvents LabelHeaderLeft As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHeaderLeft As System.Windows.Forms.ComboBox
    Friend WithEvents LabelHeaderRight As System.Windows.Forms.Label
    Friend WithEvents LabelHeaderCenter As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAcross As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxMask As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxQuality As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDown As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSort As System.Windows.Forms.ComboBox
    Friend WithEvents LabelIn1 As System.Windows.Forms.Label
    Friend WithEvents LabelTop As System.Windows.Forms.Label
    Friend WithEvents TextBoxTop As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRight As System.Windows.Forms.TextBox
    Friend WithEvents LabelIn4 As System.Windows.Forms.Label
    Friend WithEvents LabelRight As System.Windows.Forms.Label
    Friend WithEvents TextBoxLeft As System.Windows.Forms.TextBox
    Friend WithEvents LabelIn3 As System.Windows.Forms.Label
    Friend WithEvents LabelLeft As System.Windows.Forms.Label
    Friend WithEvents TextBoxBottom As System.Windows.Forms.TextBox
    Friend WithEvents LabelIn2 As System.Windows.Forms.Label
    Friend WithEvents LabelBottom As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHeaderRight As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxHeaderCenter As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxFooter As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFooterRight As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFooterCenter As System.Windows.Forms.ComboBox
    Friend WithEvents LabelFooterRight As System.Windows.Forms.Label
    Friend WithEvents LabelFooterCenter As System.Windows.Forms.Label
    Friend WithEvents LabelFooterLeft As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFooterLeft As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonFooterFont As System.Windows.Forms.Button
    Friend WithEvents ComboBoxLabelAlign As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTrademark As System.Windows.Forms.Label
    Friend WithEvents LabelPrinter As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSubFolders As System.Windows.Forms.CheckBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDates As System.Windows.Forms.CheckBox
    Friend WithEvents LabelLogo As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSerialNumber As System.Windows.Forms.Label
End Class
