''' <summary>
''' Options dialog that loads application info and stored settings into its controls and lets the
''' user pick label, header and footer fonts. It also opens a help topic for the current tab and
''' checks the four margin boxes when the dialog is closed with OK. Values flow from My.Settings
''' into the controls on Load. The font buttons write to My.Settings as soon as their font dialog
''' returns OK, whatever happens to this dialog afterwards. On closing, margins are checked first
''' against the 0 to 2 range and then against the non-printable margins of the stored printer, read
''' through CPrinterInfo. Setting e.Cancel keeps the dialog open.
''' </summary>
Public Class Options
    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim s As String
        ' Becomes True once any installed printer name equals the stored one; it decides below
        ' whether the stored printer is replaced.
        Dim bFound As Boolean = False

        'Set the info values
        LabelLogo.Text = My.Application.Info.Description
        LabelVersion.Text = "Version: " & My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelTrademark.Text = My.Application.Info.Trademark

        'General tab
        CheckBoxTips.Checked = My.Settings.ShowTips
        CheckBoxSubFolders.Checked = My.Settings.IncludeSubFolders

        'Layout tab
        'Thumbnails group
        ComboBoxMask.SelectedIndex = My.Settings.MaskIndex
        ComboBoxQuality.SelectedIndex = My.Settings.QualityIndex
        ComboBoxAcross.SelectedIndex = My.Settings.AcrossIndex
        ComboBoxDown.SelectedIndex = My.Settings.DownIndex
        ComboBoxSort.SelectedIndex = My.Settings.SortIndex
        CheckBoxDates.Checked = My.Settings.PrintDates

        'Margins group
        TextBoxTop.Text = My.Settings.TopMargin.ToString
        TextBoxBottom.Text = My.Settings.BottomMargin.ToString
        TextBoxLeft.Text = My.Settings.LeftMargin.ToString
        TextBoxRight.Text = My.Settings.RightMargin.ToString

        'Labels group
        ComboBoxLabelAlign.SelectedIndex = My.Settings.LabelAlign

        'Headers group
        ComboBoxHeaderLeft.Text = My.Settings.HeaderLeft
        ComboBoxHeaderCenter.Text = My.Settings.HeaderCenter
        ComboBoxHeaderRight.Text = My.Settings.HeaderRight

        'Footers group
        ComboBoxFooterLeft.Text = My.Settings.FooterLeft
        ComboBoxFooterCenter.Text = My.Settings.FooterCenter
        ComboBoxFooterRight.Text = My.Settings.FooterRight

        'Printer tab
        'Fill the printer combobox and set selection
        For i = 0 To Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            s = Drawing.Printing.PrinterSettings.InstalledPrinters.Item(i)
            ComboBoxPrinter.Items.Add(s)
            If (s = My.Settings.PrinterName) Then
                bFound = True
            End If
        Next i

        'Current printer not found.  Reset to the default printer
        If (Not bFound) Then
            ' A new PrintDocument starts with the system default printer in its PrinterSettings.
            ' Its name overwrites the stored printer before the user makes any choice.
            Dim SP As New Drawing.Printing.PrintDocument
            My.Settings.PrinterName = SP.PrinterSettings.PrinterName
        End If
        ' Set after the list is filled, so a name found in the list selects that item.
        ComboBoxPrinter.Text = My.Settings.PrinterName

        CheckBoxPrompt.Checked = My.Settings.PrinterPrompt
        CheckBoxLowMem.Checked = My.Settings.PrinterLowMemory
    End Sub

    Private Sub ButtonLabelFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLabelFont.Click
        ' FontDialog1 is shared by all three font buttons, so Reset clears whatever font and color
        ' an earlier button left in it before the size range of 6 to 16 points is applied.
        FontDialog1.Reset()
        FontDialog1.MinSize = 6
        FontDialog1.MaxSize = 16
        FontDialog1.ShowColor = True
        FontDialog1.ShowEffects = True
        FontDialog1.FontMustExist = True
        ' The dialog opens on the currently stored font and color. On Cancel the settings are left
        ' untouched.
        FontDialog1.Font = My.Settings.LabelFont
        FontDialog1.Color = My.Settings.LabelFontColor
        If (FontDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            My.Settings.LabelFont = FontDialog1.Font
            My.Settings.LabelFontColor = FontDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as the label font button, but reading and writing the header font and color.
    ''' </summary>
    Private Sub ButtonHeaderFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHeaderFont.Click
        FontDialog1.Reset()
        FontDialog1.MinSize = 6
        FontDialog1.MaxSize = 16
        FontDialog1.ShowColor = True
        FontDialog1.ShowEffects = True
        FontDialog1.FontMustExist = True
        FontDialog1.Font = My.Settings.HeaderFont
        FontDialog1.Color = My.Settings.HeaderFontColor
        If (FontDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            My.Settings.HeaderFont = FontDialog1.Font
            My.Settings.HeaderFontColor = FontDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Same sequence again for the footer font and color.
    ''' </summary>
    Private Sub ButtonFooterFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFooterFont.Click
        FontDialog1.Reset()
        FontDialog1.MinSize = 6
        FontDialog1.MaxSize = 16
        FontDialog1.ShowColor = True
        FontDialog1.ShowEffects = True
        FontDialog1.FontMustExist = True
        FontDialog1.Font = My.Settings.FooterFont
        FontDialog1.Color = My.Settings.FooterFontColor
        If (FontDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            My.Settings.FooterFont = FontDialog1.Font
            My.Settings.FooterFontColor = FontDialog1.Color
        End If
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Dim HelpFile As String
        ' The topic is picked by the tab page's Name, not its caption or position. A page with any
        ' other name falls back to the General topic.
        Select Case TabControl1.SelectedTab.Name
            Case "TabPage1"
                HelpFile = "Ref_Options_General.htm"
            Case "TabPage2"
                HelpFile = "Ref_Options_Layout.htm"
            Case "TabPage3"
                HelpFile = "Ref_Options_Printer.htm"
            Case Else
                HelpFile = "Ref_Options_General.htm"
        End Select
        ' Opens the chosen topic page inside the compiled help file named here.
        Help.ShowHelp(Me, "ThumbPrint.chm", HelpNavigator.Topic, HelpFile)
    End Sub

    Private Sub Options_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim strMessage As String
        Dim strMinimum As String

        ' Every check runs even after one fails, so one OK can show several messages, and focus
        ' ends on the last failing box.
        ' Only the OK button sets DialogResult to OK, so Cancel, Esc and the title bar close skip
        ' the checks; a cancelled close resets it to None. (Mono raises FormClosing before the
        ' button's Click, so a flag set in Click would come too late.)
        If (DialogResult = Windows.Forms.DialogResult.OK) Then
            'Verify margins are valid
            If (Not (IsNumeric(TextBoxTop.Text)) OrElse CDbl(TextBoxTop.Text) < 0 OrElse CDbl(TextBoxTop.Text) > 2) Then
                ' CDbl reads the number in the regional format, as Main does when it stores it. The
                ' range is inclusive: 0 and 2 pass, 2.01 fails.
                MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", vbExclamation)
                TextBoxTop.Focus()
                e.Cancel = True
            End If
            If (Not (IsNumeric(TextBoxBottom.Text)) OrElse CDbl(TextBoxBottom.Text) < 0 OrElse CDbl(TextBoxBottom.Text) > 2) Then
                MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", vbExclamation)
                TextBoxBottom.Focus()
                e.Cancel = True
            End If
            If (Not (IsNumeric(TextBoxLeft.Text)) OrElse CDbl(TextBoxLeft.Text) < 0 OrElse CDbl(TextBoxLeft.Text) > 2) Then
                MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", vbExclamation)
                TextBoxLeft.Focus()
                e.Cancel = True
            End If
            If (Not (IsNumeric(TextBoxRight.Text)) OrElse CDbl(TextBoxRight.Text) < 0 OrElse CDbl(TextBoxRight.Text) > 2) Then
                MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", vbExclamation)
                TextBoxRight.Focus()
                e.Cancel = True
            End If

            'Make sure the margins aren't too small
            Dim PInfo As New CPrinterInfo(My.Settings.PrinterName)

            'Check top margin
            strMinimum = Format(PInfo.NonPrintableTopMargin, "0.00")
            ' The minimum is compared after rounding to two decimals. A non-printable margin of
            ' 0.166 in. becomes 0.17, so 0.16 is rejected and 0.17 passes. Text that is no number
            ' has been refused above.
            If IsNumeric(TextBoxTop.Text) AndAlso CDbl(TextBoxTop.Text) < CDbl(strMinimum) Then
                strMessage = "The minimum top margin is " & strMinimum & " in."
                MsgBox(strMessage, vbExclamation)
                ' The box is filled with the minimum itself, so pressing OK again passes this
                ' check.
                TextBoxTop.Text = strMinimum
                TextBoxTop.Focus()
                e.Cancel = True
            End If

            'Check bottom margin
            strMinimum = Format(PInfo.NonPrintableBottomMargin, "0.00")
            If IsNumeric(TextBoxBottom.Text) AndAlso CDbl(TextBoxBottom.Text) < CDbl(strMinimum) Then
                strMessage = "The minimum bottom margin is " & strMinimum & " in."
                MsgBox(strMessage, vbExclamation)
                TextBoxBottom.Text = strMinimum
                TextBoxBottom.Focus()
                e.Cancel = True
            End If

            'Check left margin
            strMinimum = Format(PInfo.NonPrintableLeftMargin, "0.00")
            If IsNumeric(TextBoxLeft.Text) AndAlso CDbl(TextBoxLeft.Text) < CDbl(strMinimum) Then
                strMessage = "The minimum left margin is " & strMinimum & " in."
                MsgBox(strMessage, vbExclamation)
                TextBoxLeft.Text = strMinimum
                TextBoxLeft.Focus()
                e.Cancel = True
            End If

            'Check right margin
            strMinimum = Format(PInfo.NonPrintableRightMargin, "0.00")
            If IsNumeric(TextBoxRight.Text) AndAlso CDbl(TextBoxRight.Text) < CDbl(strMinimum) Then
                strMessage = "The minimum right margin is " & strMinimum & " in."
                MsgBox(strMessage, vbExclamation)
                TextBoxRight.Text = strMinimum
                TextBoxRight.Focus()
                e.Cancel = True
            End If
        End If
    End Sub
End Class
