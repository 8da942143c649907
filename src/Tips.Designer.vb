<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tips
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tips))
        Me.PanelTips = New System.Windows.Forms.Panel
        Me.LabelTip = New System.Windows.Forms.Label
        Me.LabelDidYouKnow = New System.Windows.Forms.Label
        Me.PictureBoxLight = New System.Windows.Forms.PictureBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.CheckBoxShow = New System.Windows.Forms.CheckBox
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.PanelTips.SuspendLayout()
        CType(Me.PictureBoxLight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTips
        '
        Me.PanelTips.BackColor = System.Drawing.Color.White
        Me.PanelTips.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTips.Controls.Add(Me.LabelTip)
        Me.PanelTips.Controls.Add(Me.LabelDidYouKnow)
        Me.PanelTips.Controls.Add(Me.PictureBoxLight)
        Me.PanelTips.Location = New System.Drawing.Point(12, 12)
        Me.PanelTips.Name = "PanelTips"
        Me.PanelTips.Size = New System.Drawing.Size(306, 208)
        Me.PanelTips.TabIndex = 3
        '
        'LabelTip
        '
        Me.LabelTip.Location = New System.Drawing.Point(3, 57)
        Me.LabelTip.Name = "LabelTip"
        Me.LabelTip.Padding = New System.Windows.Forms.Padding(6)
        Me.LabelTip.Size = New System.Drawing.Size(296, 147)
        Me.LabelTip.TabIndex = 1
        Me.LabelTip.Text = "Next tip text here !!!"
        '
        'LabelDidYouKnow
        '
        Me.LabelDidYouKnow.AutoSize = True
        Me.LabelDidYouKnow.Location = New System.Drawing.Point(57, 21)
        Me.LabelDidYouKnow.Name = "LabelDidYouKnow"
        Me.LabelDidYouKnow.Size = New System.Drawing.Size(81, 13)
        Me.LabelDidYouKnow.TabIndex = 0
        Me.LabelDidYouKnow.Text = "Did you know..."
        '
        'PictureBoxLight
        '
        Me.PictureBoxLight.Image = CType(resources.GetObject("PictureBoxLight.Image"), System.Drawing.Image)
        Me.PictureBoxLight.Location = New System.Drawing.Point(3, 6)
        Me.PictureBoxLight.Name = "PictureBoxLight"
        Me.PictureBoxLight.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxLight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLight.TabIndex = 0
        Me.PictureBoxLight.TabStop = False
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(333, 12)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 27)
        Me.ButtonOK.TabIndex = 0
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'CheckBoxShow
        '
        Me.CheckBoxShow.AutoSize = True
        Me.CheckBoxShow.Checked = True
        Me.CheckBoxShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxShow.Location = New System.Drawing.Point(12, 226)
        Me.CheckBoxShow.Name = "CheckBoxShow"
        Me.CheckBoxShow.Size = New System.Drawing.Size(125, 17)
        Me.CheckBoxShow.TabIndex = 2
        Me.CheckBoxShow.Text = "Show Tips at Startup"
        Me.CheckBoxShow.UseVisualStyleBackColor = True
        '
        'ButtonNext
        '
        Me.ButtonNext.Location = New System.Drawing.Point(333, 45)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(75, 27)
        Me.ButtonNext.TabIndex = 1
        Me.ButtonNext.Text = "Next Tip"
        Me.ButtonNext.UseVisualStyleBackColor = True
        '
        'Tips
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonOK
        Me.ClientSize = New System.Drawing.Size(421, 250)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.CheckBoxShow)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.PanelTips)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tips"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tip of the Day"
        Me.PanelTips.ResumeLayout(False)
        Me.PanelTips.PerformLayout()
        CType(Me.PictureBoxLight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelTips As System.Windows.Forms.Panel
    Friend WithEvents LabelTip As System.Windows.Forms.Label
    Friend WithEvents LabelDidYouKnow As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLight As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents CheckBoxShow As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
End Class
