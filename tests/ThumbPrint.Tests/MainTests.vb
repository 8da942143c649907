Imports System.Drawing.Imaging
Imports ThumbPrint
Imports AppSettings = ThumbPrint.My.MySettings
Imports AppProject = ThumbPrint.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the main window and its dialogs through DialogDriver. The collection behaviour above
''' stops tests from running at once, since they all share the settings and the open forms.
''' </summary>
Public Class MainTests
    Implements IDisposable

    Private ReadOnly m_folders As New TestFolders
    Private ReadOnly m_photos As String

    Public Sub New()
        ' Reset first so that a value saved by an earlier test, such as Folder, does not carry
        ' over. Tips are then turned off so that no tips dialog waits unanswered.
        AppSettings.Default.Reset()
        AppSettings.Default.ShowTips = False
        ' Thirty pictures at the default 4 across and 6 down fill 24 plus 6 places, which is 2
        ' pages.
        m_photos = m_folders.AddPhotos("photos", "p", 30, ".jpg", ImageFormat.Jpeg)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deletes the temporary root together with every folder a test added under it.
        m_folders.Dispose()
    End Sub

    ''' <summary>
    ''' Shows a new main window as the program's start does, runs test, then closes the window.
    ''' </summary>
    Friend Shared Sub WithMain(ByVal test As Action(Of Main))
        Dim frm As New Main
        Try
            frm.Show()
            test(frm)
        Finally
            ' Closing in Finally takes the window down even when an assertion fails, so no form
            ' stays open for the next test.
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StartShowsEvaluationNoteAndTipsUntilUntickedAndSavesOnExit()
        AppSettings.Default.ShowTips = True
        AppSettings.Default.Folder = m_photos
        Dim tips As New List(Of String)
        Dim note As String = Nothing
        Using driver As New DialogDriver
            ' Reads the tip before and after Next, so two distinct texts show that Next moved on.
            ' The box is unticked before OK, and that is what the later start checks.
            driver.Answer(Of Tips)(Sub(dlg)
                                       tips.Add(dlg.LabelTip.Text)
                                       dlg.ButtonNext.PerformClick()
                                       tips.Add(dlg.LabelTip.Text)
                                       dlg.CheckBoxShow.Checked = False
                                       dlg.ButtonOK.PerformClick()
                                   End Sub)
            ' Steps run in queue order, so the main window is answered only after the Tips dialog.
            ' It reads the note while the upgrade button shows, then exits.
            driver.Answer(Of Main)(Sub(frm)
                                       If frm.LabelEval.Visible AndAlso frm.ToolStripUpgrade.Visible Then note = frm.LabelEval.Text
                                       frm.ToolStripExit.PerformClick()
                                   End Sub)
            ' Runs the whole start as the program's entry does, and returns only once the exit has
            ' closed the main window.
            AppProject.Application.Run(New String() {})
            Assert.Equal(0, driver.Pending)
        End Using

        Assert.StartsWith("Note: This is an evaluation version of ThumbPrint.", note)
        Assert.Equal(2, tips.Distinct().Count())
        ' Reload reads what the exit saved rather than what is held in memory, so these checks
        ' prove the save.
        AppSettings.Default.Reload()
        Assert.False(AppSettings.Default.ShowTips)
        Assert.Equal(m_photos, AppSettings.Default.Folder)

        ' The next start shows no tip.
        Using driver As New DialogDriver
            driver.Answer(Of Tips)(Sub(dlg) dlg.Close())
            WithMain(Sub(frm) Application.DoEvents())
            ' The Tips step is still queued, which proves that no tips dialog opened on this
            ' start.
            Assert.Equal(1, driver.Pending)
        End Using
    End Sub

    <Fact>
    Public Sub FolderCountsPhotosAndPages()
        ' These .txt files hold PNG data but are not counted, so the count stays at 30.
        m_folders.AddPhotos("photos", "other", 2, ".txt", ImageFormat.Png)
        Dim empty As String = m_folders.AddPhotos("empty", "x", 0, ".jpg", ImageFormat.Jpeg)

        AppSettings.Default.Folder = m_photos
        WithMain(Sub(frm)
                     Assert.Equal("Photos: 30", frm.ToolStripPhotos.Text)
                     Assert.Equal("Pages: 2", frm.ToolStripPages.Text)
                 End Sub)

        AppSettings.Default.Folder = empty
        WithMain(Sub(frm) Assert.Equal("Photos: 0", frm.ToolStripPhotos.Text))
    End Sub

    <Fact>
    Public Sub SubfoldersAreCountedEachFromAFreshPage()
        ' The counts are 30 in photos, 25 in a and 1 in b, giving 56. Each folder starts a fresh
        ' page, so they take 2, 2 and 1 pages, which is 5.
        m_folders.AddPhotos(Path.Combine("photos", "a"), "a", 25, ".png", ImageFormat.Png)
        m_folders.AddPhotos(Path.Combine("photos", "b"), "b", 1, ".bmp", ImageFormat.Bmp)
        AppSettings.Default.IncludeSubFolders = True
        AppSettings.Default.Folder = m_photos
        WithMain(Sub(frm)
                     Assert.Equal("Photos: 56", frm.ToolStripPhotos.Text)
                     Assert.Equal("Pages: 5", frm.ToolStripPages.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub UpgradeRefusesTheKeyAndStaysInEvaluation()
        Using driver As New DialogDriver
            driver.Answer(Of Upgrade)(Sub(dlg)
                                          ' CLicense.DecodeLicenseKey returns False for every key,
                                          ' so this key is refused. The text is still kept in the
                                          ' License setting.
                                          dlg.TextBoxLicenseKey.Text = "ABCD-1234-EFGH-5678"
                                          dlg.ButtonOK.PerformClick()
                                      End Sub)
            WithMain(Sub(frm)
                         frm.ToolStripUpgrade.PerformClick()
                         Assert.True(frm.LabelEval.Visible)
                     End Sub)
            Assert.StartsWith("Sorry, but the License Key you entered was invalid.", Assert.Single(driver.Messages))
        End Using
        ' gEval stays True after the refused key.
        Assert.True(gEval)
        Assert.Equal("ABCD-1234-EFGH-5678", AppSettings.Default.License)
    End Sub

    <Fact>
    Public Sub OptionsRefusesBadMarginsThenStoresTheChoices()
        ' Stays -1 unless the third step runs, so a skipped step fails the last check.
        Dim reopened As Integer = -1
        Using driver As New DialogDriver
            driver.Answer(Of Options)(Sub(dlg)
                                          ' Both margins are wrong: "abc" is not a number and 3 is
                                          ' above 2. The OK click therefore gives two messages,
                                          ' and the next step waits for 2.
                                          dlg.TextBoxTop.Text = "abc"
                                          dlg.TextBoxLeft.Text = "3"
                                          dlg.ButtonOK.PerformClick()
                                      End Sub)
            ' Refused, so the dialog is still open.
            driver.Answer(Of Options)(Sub(dlg)
                                          dlg.TextBoxTop.Text = "0.25"
                                          dlg.TextBoxLeft.Text = "0.5"
                                          dlg.ComboBoxAcross.SelectedIndex = 1
                                          dlg.ButtonOK.PerformClick()
                                      End Sub, 2)
            ' Answers the second opening. Cancel must keep the stored choices, so TopMargin stays
            ' 0.25 although 1 was typed.
            driver.Answer(Of Options)(Sub(dlg)
                                          reopened = dlg.ComboBoxAcross.SelectedIndex
                                          dlg.TextBoxTop.Text = "1"
                                          dlg.ButtonCancel.PerformClick()
                                      End Sub)
            WithMain(Sub(frm)
                         frm.ToolStripOptions.PerformClick()
                         ' The first opening stays on screen through the refusal until the second
                         ' step's OK closes it. Only then does this second click open the dialog
                         ' again.
                         frm.ToolStripOptions.PerformClick()
                     End Sub)
            Assert.Equal(2, driver.Messages.Count)
            Assert.All(driver.Messages, Sub(m) Assert.Contains("between 0.00 and 2.00", m))
        End Using
        Assert.Equal(0.25!, AppSettings.Default.TopMargin)
        ' Index 1 is stored as AcrossIndex, and the reopened dialog shows it again.
        Assert.Equal(1, AppSettings.Default.AcrossIndex)
        Assert.Equal(1, reopened)

        ' Where the comma is the decimal separator, 2,5 is above the 2 inches allowed.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Using driver As New DialogDriver
                driver.Answer(Of Options)(Sub(dlg)
                                              dlg.TextBoxTop.Text = "2,5"
                                              dlg.ButtonOK.PerformClick()
                                          End Sub)
                ' Cancels the same dialog once its one refusal message has been closed.
                driver.Answer(Of Options)(Sub(dlg) dlg.ButtonCancel.PerformClick(), 1)
                WithMain(Sub(frm) frm.ToolStripOptions.PerformClick())
                Assert.Contains("between 0.00 and 2.00", Assert.Single(driver.Messages))
            End Using
        Finally
            ' Restored in Finally so that later tests parse numbers as before.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' Neither the refused 2,5 nor the cancel changed the stored margin.
        Assert.Equal(0.25!, AppSettings.Default.TopMargin)
    End Sub
End Class
