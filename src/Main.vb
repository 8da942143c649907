' Main window of a thumbnail printing tool: the user picks a folder, sees photo and page counts,
' adjusts layout and printer options, and prints or previews through a CThumbnail instance.
' UpdateCounts fills photoCnt and arrFolders, and DoPrint reads both, so counts must be refreshed
' whenever the folder or the subfolder option changes. Options are stored in My.Settings, and
' every method reads them from there rather than from the dialog. License state lives in gEval and
' _SerialNumber. ValidateLicenseFile sets them, and ShowEval adjusts the window to match.
Option Strict Off
Option Explicit On
Public Class Main
    ''' <summary>
    ''' Total photos found by the last UpdateCounts across the folder and any subfolders; DoPrint
    ''' refuses to print while it is zero.
    ''' </summary>
    Private photoCnt As Integer

    ''' <summary>
    ''' Serial decoded from the stored license, or a bracketed status text; only shown in the
    ''' Options dialog.
    ''' </summary>
    Private _SerialNumber As String
    ''' <summary>
    ''' Declared WithEvents so that its PrintProgress event can drive the progress bar.
    ''' </summary>
    Private WithEvents clsThumbnail As CThumbnail
    ''' <summary>
    ''' Immediate subfolders of the selected folder, filled by UpdateCounts only when subfolders are
    ''' included; Nothing when there are none.
    ''' </summary>
    Private arrFolders() As String

    Private Sub ToolStripOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripOptions.Click
        ' With Resume Next, a margin box that CSng cannot convert skips only that assignment, so
        ' the setting keeps its previous value while the rest are still saved.
        On Error Resume Next

        Dim dlgOptions As New Options
        dlgOptions.LabelSerialNumber.Text = _SerialNumber

        If dlgOptions.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            My.Settings.ShowTips = dlgOptions.CheckBoxTips.Checked

            ' Counts are recomputed only when the subfolder option actually changes, since that
            ' alters which folders are scanned.
            If My.Settings.IncludeSubFolders <> dlgOptions.CheckBoxSubFolders.Checked Then
                My.Settings.IncludeSubFolders = dlgOptions.CheckBoxSubFolders.Checked
                UpdateCounts()
            End If
            My.Settings.IncludeSubFolders = dlgOptions.CheckBoxSubFolders.Checked
            My.Settings.MaskIndex = dlgOptions.ComboBoxMask.SelectedIndex
            My.Settings.QualityIndex = dlgOptions.ComboBoxQuality.SelectedIndex
            My.Settings.AcrossIndex = dlgOptions.ComboBoxAcross.SelectedIndex
            My.Settings.DownIndex = dlgOptions.ComboBoxDown.SelectedIndex
            My.Settings.SortIndex = dlgOptions.ComboBoxSort.SelectedIndex
            My.Settings.PrintDates = dlgOptions.CheckBoxDates.Checked
            My.Settings.TopMargin = CSng(dlgOptions.TextBoxTop.Text)
            My.Settings.BottomMargin = CSng(dlgOptions.TextBoxBottom.Text)
            My.Settings.LeftMargin = CSng(dlgOptions.TextBoxLeft.Text)
            My.Settings.RightMargin = CSng(dlgOptions.TextBoxRight.Text)
            My.Settings.LabelAlign = dlgOptions.ComboBoxLabelAlign.SelectedIndex
            My.Settings.HeaderLeft = dlgOptions.ComboBoxHeaderLeft.Text
            My.Settings.HeaderCenter = dlgOptions.ComboBoxHeaderCenter.Text
            My.Settings.HeaderRight = dlgOptions.ComboBoxHeaderRight.Text
            My.Settings.FooterLeft = dlgOptions.ComboBoxFooterLeft.Text
            My.Settings.FooterCenter = dlgOptions.ComboBoxFooterCenter.Text
            My.Settings.FooterRight = dlgOptions.ComboBoxFooterRight.Text

            My.Settings.PrinterName = dlgOptions.ComboBoxPrinter.Text
            My.Settings.PrinterPrompt = dlgOptions.CheckBoxPrompt.Checked
            My.Settings.PrinterLowMemory = dlgOptions.CheckBoxLowMem.Checked
        End If
    End Sub

    Private Sub ToolStripBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBrowse.Click
        On Error Resume Next
        FolderBrowserDialog1.Description = "Select the ThumbPrint folder"
        ' Starts browsing from the current folder, or from My Pictures when none has been chosen
        ' yet.
        If TextBoxFolder.Text.Length = 0 Then
            FolderBrowserDialog1.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        Else
            FolderBrowserDialog1.SelectedPath = TextBoxFolder.Text
        End If
        FolderBrowserDialog1.ShowNewFolderButton = False
        If FolderBrowserDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            TextBoxFolder.Text = FolderBrowserDialog1.SelectedPath
            UpdateCounts()
        End If
    End Sub

    Private Sub ToolStripPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPrint.Click
        DoPrint(False)
    End Sub

    Private Sub ToolStripPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripPrintPreview.Click
        DoPrint(True)
    End Sub

    Private Sub ToolStripHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripHelp.Click
        Help.ShowHelp(Me, "ThumbPrint.chm", HelpNavigator.Topic, "Intro.htm")
    End Sub
    Private Sub DoPrint(ByVal printPreview As Boolean)
        ' Any runtime error in the rest of this method jumps to Init_Error, which reports it and
        ' re-enables the form.
        Dim fPrinterFound As Boolean = False
        On Error GoTo Init_Error

        Dim i As Integer
        For i = 0 To Printing.PrinterSettings.InstalledPrinters.Count - 1
            If Printing.PrinterSettings.InstalledPrinters(i) = My.Settings.PrinterName Then
                fPrinterFound = True
                Exit For
            End If
        Next
        ' A saved printer that is no longer installed is replaced with the system default, and
        ' that default is stored back into settings.
        If fPrinterFound = False Then
            'default printer is best we can do
            Dim oPrintDoc As New Printing.PrintDocument
            My.Settings.PrinterName = oPrintDoc.PrinterSettings.PrinterName
        End If

        Dim strFolder As String = TextBoxFolder.Text
        ' Rejects an empty path or one that Dir does not find as a directory.
        If Len(strFolder) = 0 Or Dir(strFolder, FileAttribute.Directory) = Nothing Then
            MsgBox("You must select a valid folder.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If photoCnt = 0 Then
            MsgBox("You must select a folder with photos before printing.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Each margin must be numeric and between 0 and 2 before the printer-specific minimums are
        ' checked.
        If IsNumeric(My.Settings.TopMargin) = False Or Val(My.Settings.TopMargin) < 0 Or Val(My.Settings.TopMargin) > 2 Then
            MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If IsNumeric(My.Settings.BottomMargin) = False Or Val(My.Settings.BottomMargin) < 0 Or Val(My.Settings.BottomMargin) > 2 Then
            MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If IsNumeric(My.Settings.LeftMargin) = False Or Val(My.Settings.LeftMargin) < 0 Or Val(My.Settings.LeftMargin) > 2 Then
            MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If IsNumeric(My.Settings.RightMargin) = False Or Val(My.Settings.RightMargin) < 0 Or Val(My.Settings.RightMargin) > 2 Then
            MsgBox("The value entered must be a valid number between 0.00 and 2.00. Please re-enter the value or click the Cancel button to restore your previous setting.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim PrinterInfo As New CPrinterInfo(My.Settings.PrinterName)

        ' Margins below the printer's non-printable area are rejected; for example, a top margin
        ' of 0.1 against a non-printable top of 0.25 shows "The minimum top margin is 0.25 in."
        If Val(My.Settings.TopMargin) < PrinterInfo.NonPrintableTopMargin Then
            MsgBox("The minimum top margin is " + Format(PrinterInfo.NonPrintableTopMargin, "0.00") + " in.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(My.Settings.BottomMargin) < PrinterInfo.NonPrintableBottomMargin Then
            MsgBox("The minimum bottom margin is " + Format(PrinterInfo.NonPrintableBottomMargin, "0.00") + " in.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(My.Settings.LeftMargin) < PrinterInfo.NonPrintableLeftMargin Then
            MsgBox("The minimum left margin is " + Format(PrinterInfo.NonPrintableLeftMargin, "0.00") + " in.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Val(My.Settings.RightMargin) < PrinterInfo.NonPrintableRightMargin Then
            MsgBox("The minimum right margin is " + Format(PrinterInfo.NonPrintableRightMargin, "0.00") + " in.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ToolStripStatus.Text = "Printing..."
        ToolStripProgress.Value = 0
        ' The form is switched to its busy layout before printing and restored afterwards, here or
        ' in Init_Error.
        EnableForm(False)
        ' The selected folder prints first; subfolders follow in the order returned by
        ' SearchForFolders.
        clsThumbnail.DoPrint(strFolder, printPreview)

        If My.Settings.IncludeSubFolders And Not (arrFolders Is Nothing) Then
            For i = 0 To UBound(arrFolders)
                strFolder = arrFolders(i)
                ' A False result stops the remaining subfolders from printing.
                If Not clsThumbnail.DoPrint(strFolder, printPreview) Then Exit For
            Next
        End If

        EnableForm(True)
        MsgBox("The Thumbnails printed successfully.", MsgBoxStyle.Information)
        Exit Sub

        '-----------------------
Init_Error:
        MsgBox("Init Error: " + Err.Number.ToString + " - " + Err.Description, MsgBoxStyle.Critical)
        EnableForm(True)
    End Sub

    ''' <summary>
    ''' Toggles between the idle layout (counts and toolbar) and the busy layout (status, progress
    ''' and cancel); True means idle.
    ''' </summary>
    Private Sub EnableForm(ByVal b As Boolean)
        ToolStripPages.Visible = b
        ToolStripPhotos.Visible = b
        ToolStripCancel.Visible = Not b
        ToolStripStatus.Visible = Not b
        ToolStripProgress.Visible = Not b
        ButtonCancel.Visible = Not b

        ToolStrip1.Enabled = b
    End Sub
    Private Sub ToolStripUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripUpgrade.Click
        Dim dlgUpgrade As New Upgrade
        If dlgUpgrade.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' UpdateLicense saves the key and revalidates, so ShowEval then reflects the new
            ' state.
            If UpdateLicense(dlgUpgrade.LicenseKey) Then
                MsgBox("Thank you for purchasing the full version of ThumbPrint! The software has been upgraded to the full version. Please contact Brightfield Software at support@brightfield.example if you have any questions.", MsgBoxStyle.Information)
                ShowEval()
            Else
                MsgBox("Sorry, but the License Key you entered was invalid. Please contact Brightfield Software at support@brightfield.example if you have any questions.", MsgBoxStyle.Exclamation)
            End If
        End If
        dlgUpgrade.Close()
    End Sub

    ''' <summary>
    ''' Fixes the window height by making minimum and maximum heights equal: 222 pixels with the
    ''' evaluation label and upgrade button, 177 without them, with widths from 622 to 3600.
    ''' </summary>
    Private Sub ShowEval()

        If gEval Then
            ToolStripSeparator1.Visible = True
            ToolStripUpgrade.Visible = True

            LabelEval.Visible = True
            Me.MinimumSize = New Size(622, 472 - 250)
            Me.MaximumSize = New Size(3600, 472 - 250)
            Me.Height = 472 - 250
        Else
            ToolStripSeparator1.Visible = False
            ToolStripUpgrade.Visible = False

            LabelEval.Visible = False
            Me.MinimumSize = New Size(622, 472 - 295)
            Me.MaximumSize = New Size(3600, 472 - 295)
            Me.Height = 472 - 295
        End If

    End Sub

    Private Sub ToolStripExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts photos via SetSourceFolder and totals pages per folder, so each folder starts on a
    ''' new page.
    ''' </summary>
    Private Sub UpdateCounts()
        On Error Resume Next
        photoCnt = 0
        Dim lngPhotoCnt As Integer
        Dim lngPages As Integer = 0
        ' Only immediate subfolders are scanned, because SearchForFolders does not recurse.
        If My.Settings.IncludeSubFolders Then  'currently displaying subfolders
            'report count in all subfolders as well as current folder
            arrFolders = SearchForFolders(TextBoxFolder.Text)
            If Not arrFolders Is Nothing Then
                Dim x As Integer
                For x = 0 To UBound(arrFolders)
                    lngPhotoCnt = clsThumbnail.SetSourceFolder(arrFolders(x))
                    photoCnt += lngPhotoCnt
                    ' Photos per page is (DownIndex+4) rows times (AcrossIndex+2) columns. For
                    ' example, with DownIndex 1 and AcrossIndex 2 that gives 20 per page, so 45
                    ' photos yield Int(44/20)+1 = 3 pages, and an empty folder adds none.
                    If lngPhotoCnt > 0 Then lngPages += Int((lngPhotoCnt - 1) / ((My.Settings.DownIndex + 4) * (My.Settings.AcrossIndex + 2))) + 1
                Next
            End If
        End If

        lngPhotoCnt = clsThumbnail.SetSourceFolder(TextBoxFolder.Text)
        photoCnt += lngPhotoCnt
        If lngPhotoCnt > 0 Then lngPages += Int((lngPhotoCnt - 1) / ((My.Settings.DownIndex + 4) * (My.Settings.AcrossIndex + 2))) + 1

        ToolStripPhotos.Text = "Photos: " + photoCnt.ToString
        ToolStripPages.Text = "Pages: " + lngPages.ToString
    End Sub
    ''' <summary>
    ''' Returns full paths of the immediate subfolders of sRoot, or Nothing when there are none.
    ''' </summary>
    Private Function SearchForFolders(ByVal sRoot As String) As String()
        Dim sFolders() As String
        Dim root As New System.IO.DirectoryInfo(sRoot)
        Dim e As System.Exception
        Dim cnt As Integer = 0

        Try
            Dim fi As System.IO.DirectoryInfo
            For Each fi In root.GetDirectories
                ' The array grows by one slot per directory. An exception ends the loop, and
                ' whatever was collected so far is returned.
                ReDim Preserve sFolders(cnt)
                sFolders(cnt) = sRoot & "\" & fi.Name()
                cnt = cnt + 1
            Next
        Catch e
        End Try
        SearchForFolders = sFolders
    End Function


    ''' <summary>
    ''' Height is not saved because ShowEval sets it from the license state on each start.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.FormLeft = Me.Left
        My.Settings.FormTop = Me.Top
        My.Settings.FormWidth = Me.Width
        My.Settings.Folder = TextBoxFolder.Text
    End Sub

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Must be created before UpdateCounts runs below, which calls into it.
        clsThumbnail = New CThumbnail

        'the following code is placed here so it only fires once during startup
        Dim strNote As String = ""
        strNote = strNote & "Note: This is an evaluation version of ThumbPrint. The evaluation version prints 'Eval Version' randomly." & vbCrLf
        strNote = strNote & "Please click the Upgrade button to remove the evaluation messages."
        LabelEval.Text = strNote

        ' The license must be validated before ShowEval, which reads gEval to choose the layout.
        ValidateLicenseFile()
        ShowEval()

        ' Saved position and width are applied only when they are positive, or wider than the 622
        ' pixel minimum width.
        If My.Settings.FormLeft > 0 Then
            Me.Left = My.Settings.FormLeft
        End If
        If My.Settings.FormTop > 0 Then
            Me.Top = My.Settings.FormTop
        End If
        If My.Settings.FormWidth > 622 Then
            Me.Width = My.Settings.FormWidth
        End If
        TextBoxFolder.Text = My.Settings.Folder

        UpdateCounts()

        If My.Settings.ShowTips Then
            ' The form is shown first so the tips dialog opens over a visible owner window.
            Me.Show()

            Dim dlg As New Tips
            dlg.ShowDialog(Me)
            If dlg.CheckBoxShow.Checked = False Then My.Settings.ShowTips = False
        End If
    End Sub

    Private Sub ToolStripLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLink.Click
        System.Diagnostics.Process.Start("http://www.brightfield.example")
    End Sub

    Private Sub ValidateLicenseFile()
        ' Starts from the evaluation state and upgrades only if a stored key decodes successfully.
        gEval = True
        _SerialNumber = "[Evaluation Version]"

        If Len(My.Settings.License) > 0 Then
            Dim clsLicense As New CLicense
            Dim Product As CLicense.PribeRoProducts
            If clsLicense.DecodeLicenseKey(My.Settings.License, _SerialNumber, Product) Then
                ' A successfully decoded key is still marked expired when its serial equals a
                ' fixed value and the current date is past a fixed cutoff.
                If _SerialNumber = "00000000" And Now >= DateSerial(2007, 6, 1) Then
                    _SerialNumber = "[Expired]"
                Else
                    gEval = False
                End If
            Else
                _SerialNumber = "[Evaluation Version]"
            End If
            clsLicense = Nothing
        End If


    End Sub

    ''' <summary>
    ''' The key is stored in settings whether or not it is valid. The result is True only when
    ''' revalidation leaves the program unlocked.
    ''' </summary>
    Private Function UpdateLicense(ByVal strLicense As String) As Boolean

        My.Settings.License = strLicense
        ValidateLicenseFile()

        Return gEval = False

    End Function

    Private Sub clsThumbnail_PrintProgress(ByVal lngPercentCompleted As Integer) Handles clsThumbnail.PrintProgress
        ' Percent values from CThumbnail are applied straight to the progress bar.
        ToolStripProgress.Value = lngPercentCompleted
    End Sub


    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Only sets the cancel flag on the thumbnail object; DoPrint itself continues until the
        ' CThumbnail calls return.
        clsThumbnail.CancelCurrentAction = True
    End Sub
End Class
