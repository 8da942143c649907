Imports System.Drawing.Imaging
Imports System.Reflection
Imports ThumbPrint
Imports AppSettings = ThumbPrint.My.MySettings

''' <summary>
''' Prints to the default CUPS queue, which writes each job as a PDF file into ~/PDF.
''' </summary>
Public Class PrintTests
    Implements IDisposable

    Private ReadOnly m_folders As New TestFolders
    Private ReadOnly m_pdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
    Private ReadOnly m_pdfsBefore As New HashSet(Of String)

    Public Sub New()
        AppSettings.Default.Reset()
        AppSettings.Default.ShowTips = False
        AppSettings.Default.PrinterPrompt = False
        If Directory.Exists(m_pdfFolder) Then m_pdfsBefore.UnionWith(Directory.GetFiles(m_pdfFolder, "*.pdf"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_folders.Dispose()
    End Sub

    ''' <summary>
    ''' Waits for count new PDF files from the queue and returns the text of each, oldest first,
    ''' with a form feed after every page.
    ''' </summary>
    Private Function NewPdfTexts(ByVal count As Integer) As List(Of String)
        Dim files As New List(Of String)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(60)
        Do
            Threading.Thread.Sleep(500)
            If Directory.Exists(m_pdfFolder) Then
                files = Directory.GetFiles(m_pdfFolder, "*.pdf").Where(Function(f) Not m_pdfsBefore.Contains(f)).OrderBy(Function(f) File.GetLastWriteTime(f)).ToList()
            End If
        Loop Until files.Count >= count OrElse DateTime.Now > deadline
        ' The queue writes the file before it is complete; give it a moment more.
        Threading.Thread.Sleep(1000)
        Assert.Equal(count, files.Count)
        Return files.Select(Function(f)
                                Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                                    Dim text As String = p.StandardOutput.ReadToEnd()
                                    p.WaitForExit()
                                    Return text
                                End Using
                            End Function).ToList()
    End Function

    Private Shared Function Pages(ByVal text As String) As Integer
        Return text.Count(Function(c) c = ChrW(12))
    End Function

    Private Shared Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    <Fact>
    Public Sub PrintWritesOnePdfPerFolderWithTheEvalNotice()
        Dim photos As String = m_folders.AddPhotos("photos", "p", 30, ".jpg", ImageFormat.Jpeg)
        m_folders.AddPhotos(Path.Combine("photos", "sub"), "s", 3, ".png", ImageFormat.Png)
        ' In evaluation mode the notice takes the place of every tenth picture, so these are never
        ' read; reading one would end in a "Printing Error" box.
        For Each name As String In {"p10.jpg", "p20.jpg", "p30.jpg"}
            File.WriteAllText(Path.Combine(photos, name), "not a picture")
        Next
        AppSettings.Default.SortIndex = 2
        AppSettings.Default.IncludeSubFolders = True
        AppSettings.Default.Folder = photos
        Using driver As New DialogDriver
            MainTests.WithMain(Sub(frm)
                                   frm.ToolStripPrint.PerformClick()
                                   Assert.Equal(100, frm.ToolStripProgress.Value)
                               End Sub)
            Assert.Equal({"The Thumbnails printed successfully."}, driver.Messages)
        End Using

        Assert.Equal({2, 1}, NewPdfTexts(2).Select(AddressOf Pages))
    End Sub

    <Fact>
    Public Sub PreviewShowsThePagesAndPrintsNothing()
        AppSettings.Default.Folder = m_folders.AddPhotos("photos", "p", 30, ".jpg", ImageFormat.Jpeg)
        Using driver As New DialogDriver
            ' The preview draws its pages when it is painted, as it is before a user closes it.
            driver.Answer(Of PrintPreviewDialog)(Sub(dlg)
                                                     dlg.PrintPreviewControl.Refresh()
                                                     dlg.Close()
                                                 End Sub)
            MainTests.WithMain(Sub(frm)
                                   frm.ToolStripPrintPreview.PerformClick()
                                   Assert.Equal(100, frm.ToolStripProgress.Value)
                               End Sub)
            Assert.Equal(0, driver.Pending)
            Assert.Equal({"The Thumbnails printed successfully."}, driver.Messages)
        End Using

        ' A print of these pages reaches the queue's folder within the second and a half this waits.
        Assert.Empty(NewPdfTexts(0))
    End Sub

    <Fact>
    Public Sub PrintFromThePreviewWindowPrintsEveryPage()
        AppSettings.Default.Folder = m_folders.AddPhotos("photos", "p", 30, ".jpg", ImageFormat.Jpeg)
        Using driver As New DialogDriver
            ' The print button in the preview window does what this does on Windows: the preview has
            ' put the document's own print controller back, and the button calls Print. Mono's
            ' button does nothing, and Mono leaves the preview's controller on the document.
            driver.Answer(Of PrintPreviewDialog)(Sub(dlg)
                                                     dlg.PrintPreviewControl.Refresh()
                                                     dlg.Document.PrintController = New Printing.StandardPrintController
                                                     dlg.Document.Print()
                                                     dlg.Close()
                                                 End Sub)
            MainTests.WithMain(Sub(frm) frm.ToolStripPrintPreview.PerformClick())
            Assert.Equal({"The Thumbnails printed successfully."}, driver.Messages)
        End Using

        Assert.Equal(2, Pages(Assert.Single(NewPdfTexts(1))))
    End Sub

    <Fact>
    Public Sub PrintDialogPagesPrintsOnlyThoseOfTheFolder()
        ' 60 pictures at the default 4 across and 6 down fill 3 pages.
        AppSettings.Default.Folder = m_folders.AddPhotos("photos", "p", 60, ".jpg", ImageFormat.Jpeg)
        AppSettings.Default.PrinterPrompt = True
        Using driver As New DialogDriver
            driver.Answer(GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic),
                          Sub(dlg)
                              Descendants(dlg).OfType(Of RadioButton)().Single(Function(r) r.Text = "Pa&ges").Checked = True
                              ' The copies box holds a TextBox of a class of its own.
                              Dim range As List(Of Control) = Descendants(dlg).Where(Function(c) c.GetType() Is GetType(TextBox)).OrderBy(Function(t) t.Left).ToList()
                              range(0).Text = "2"
                              range(1).Text = "3"
                              DirectCast(dlg.AcceptButton, Button).PerformClick()
                          End Sub)
            MainTests.WithMain(Sub(frm)
                                   frm.ToolStripPrint.PerformClick()
                                   ' Reached only with the last picture, on page 3.
                                   Assert.Equal(100, frm.ToolStripProgress.Value)
                               End Sub)
            Assert.Equal(0, driver.Pending)
            Assert.Equal({"The Thumbnails printed successfully."}, driver.Messages)
        End Using

        Assert.Equal(2, Pages(Assert.Single(NewPdfTexts(1))))
    End Sub

    <Fact>
    Public Sub CancelStopsThePrintAfterThePageItIsOn()
        ' 60 pictures at the default 4 across and 6 down fill 3 pages.
        AppSettings.Default.Folder = m_folders.AddPhotos("photos", "p", 60, ".jpg", ImageFormat.Jpeg)
        Using driver As New DialogDriver, cancel As New Timer With {.Interval = 50}
            MainTests.WithMain(Sub(frm)
                                   ' PrintPage calls Application.DoEvents, so this ticks while the job prints.
                                   AddHandler cancel.Tick, Sub() If frm.ButtonCancel.Visible Then frm.ButtonCancel.PerformClick()
                                   cancel.Start()
                                   frm.ToolStripPrint.PerformClick()
                                   Assert.True(frm.ToolStrip1.Enabled)
                               End Sub)
            Assert.Equal({"The Thumbnails printed successfully."}, driver.Messages)
        End Using

        Assert.InRange(Pages(Assert.Single(NewPdfTexts(1))), 1, 2)
    End Sub

    <Fact>
    Public Sub PrintAsksForAFolderWithPhotos()
        Dim empty As String = m_folders.AddPhotos("empty", "x", 0, ".jpg", ImageFormat.Jpeg)
        Using driver As New DialogDriver
            For Each folder As String In {"", Path.Combine(m_folders.Root, "missing"), empty}
                AppSettings.Default.Folder = folder
                MainTests.WithMain(Sub(frm) frm.ToolStripPrint.PerformClick())
            Next
            Assert.Equal({"You must select a valid folder.", "You must select a valid folder.", "You must select a folder with photos before printing."}, driver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PagesFollowTheGridAndHeadersFillTheirFields()
        Dim photos As String = m_folders.AddPhotos("photos", "p", 25, ".jpg", ImageFormat.Jpeg)
        AppSettings.Default.AcrossIndex = 1
        AppSettings.Default.DownIndex = 0
        ' Main.DoPrint names the default printer before it hands the folder on.
        AppSettings.Default.PrinterName = New Printing.PrintDocument().PrinterSettings.PrinterName
        Dim progress As New List(Of Integer)
        Dim thumbnail As New CThumbnail
        AddHandler thumbnail.PrintProgress, Sub(percent) progress.Add(percent)

        Using driver As New DialogDriver
            Assert.False(thumbnail.DoPrint(m_folders.AddPhotos("empty", "x", 0, ".jpg", ImageFormat.Jpeg), False))
            Assert.True(thumbnail.DoPrint(photos, False))
            Assert.Empty(driver.Messages)
        End Using

        ' 25 pictures at 3 across and 4 down fill 3 pages.
        Assert.Equal(3, Pages(Assert.Single(NewPdfTexts(1))))
        Assert.Equal(25, progress.Count)
        Assert.Equal(100, progress.Last())
        Dim parse As MethodInfo = GetType(CThumbnail).GetMethod("ParseHeadFootString", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Equal(photos & ": 1/1/2020 to 1/25/2020, Page 3 of 3 (3)",
                     parse.Invoke(thumbnail, {"{Folder}: {Date range}, {Page x of y} ({Page num})", "1/1/2020", "1/25/2020"}))
        Assert.Equal("Page 3 of 3", parse.Invoke(thumbnail, {"{Page x of y}", "", ""}))
    End Sub
End Class
