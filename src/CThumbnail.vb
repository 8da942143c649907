' Prints or previews a grid of image thumbnails from one folder, with a file-name label under each
' picture and three-part headers and footers. DoPrint reads the user settings and has
' SetSourceFolder fill m_files with the sorted image paths. It then works out the page count,
' builds the brushes and margins, and starts a PrintDocument through a preview window, a print
' dialog or directly. From there the PrintDocument events drive the output: BeginPrint fixes the
' page range and the starting page, QueryPageSettings reapplies the margins, and PrintPage draws
' one page per call. PrintPage caches the cell layout on the first page and advances
' m_lngCurrentPage; progress is raised per image, and setting CancelCurrentAction during a page
' stops the job.
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Public Class CThumbnail

    Public Event PrintProgress As PrintProgressEventHandler
    ''' <summary>
    ''' Full paths of the images, filled by SetSourceFolder. Index 0 holds image 1 of the run.
    ''' </summary>
    Public m_files() As String = Nothing
    Private WithEvents PrintDoc As Printing.PrintDocument
    Private m_bCancelCurrentAction As Boolean = False
    Private clsGraphics As CGraphics
    'Printer information
    Private m_lngCurrentPage As Integer = 1 'page settings
    Private m_lngImageCount As Integer
    Private m_lngPageCount As Integer
    ''' <summary>
    ''' These bound the pages of one run and are set by BeginPrint from the print dialog's range.
    ''' </summary>
    Private m_minPage As Integer
    Private m_maxPage As Integer
    ''' <summary>
    ''' Rows and columns per page. Their product is the number of images on a full page.
    ''' </summary>
    Private m_lngDown As Integer
    Private m_lngAcross As Integer
    Private m_sngQuality As Single
    Private m_bPrintDates As Boolean
    Private m_strHeaderString(2) As String
    Private m_strFooterString(2) As String
    Private m_lngAlign As Integer
    Private m_sngHeaderFontHeight As Single
    Private m_sngFooterFontHeight As Single
    Private m_sngLabelFontHeight As Single
    Private m_fontLabel As Font
    Private m_fontHeader As Font
    Private m_fontFooter As Font
    Private m_brushLabel As Brush
    Private m_brushHeader As Brush
    Private m_brushFooter As Brush
    ''' <summary>
    ''' Layout values in inches, set on the first page of a run and reused on every later page.
    ''' </summary>
    Private m_ySep As Single
    Private m_xSep As Single
    Private m_picWidth As Single
    Private m_picHeight As Single
    Private m_strPath As String
    Private m_sngMarginLeft As Single
    Private m_sngMarginRight As Single
    Private m_sngMarginTop As Single
    Private m_sngMarginBottom As Single
    Private m_margins As Printing.Margins

    ''' <summary>
    ''' PrintPage reads this after each image. Application.DoEvents there lets a click handler set
    ''' it while pages are being drawn.
    ''' </summary>
    Public WriteOnly Property CancelCurrentAction() As Boolean
        Set(ByVal Value As Boolean)
            m_bCancelCurrentAction = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns False when the folder has no matching images or a runtime error occurs. It returns
    ''' True otherwise, including when the user cancels the dialog or closes the preview without
    ''' printing.
    ''' </summary>
    Public Function DoPrint(ByVal strPath As String, ByVal printPreview As Boolean) As Boolean
        On Error GoTo pdErr
        Dim ppd As PrintPreviewDialog
        Dim ppdlg As PrintDialog
        Dim dlgResult As DialogResult

        m_bCancelCurrentAction = False
        m_strPath = strPath

        ' The setting indexes start at 0, so DownIndex 0 gives 4 rows and AcrossIndex 0 gives 2
        ' columns.
        m_lngDown = My.Settings.DownIndex + 4
        m_lngAcross = My.Settings.AcrossIndex + 2

        m_lngImageCount = SetSourceFolder(m_strPath)
        If m_lngImageCount = 0 Then
            Return False
        End If

        ' Rounds the image count up to whole pages: with 8 images per page, 17 images give Int(16
        ' / 8) + 1 = 3 pages and 16 give Int(15 / 8) + 1 = 2.
        m_lngPageCount = Int((m_lngImageCount - 1) / (m_lngDown * m_lngAcross)) + 1

        m_sngMarginLeft = My.Settings.LeftMargin
        m_sngMarginRight = My.Settings.RightMargin
        m_sngMarginTop = My.Settings.TopMargin
        m_sngMarginBottom = My.Settings.BottomMargin

        ' The chosen factor is passed to StretchPrinterPicture for every image. An unknown index
        ' falls back to 0.1, the same as index 1.
        Select Case My.Settings.QualityIndex
            Case 0
                m_sngQuality = 0.05
            Case 1
                m_sngQuality = 0.1
            Case 2
                m_sngQuality = 0.25
            Case 3
                m_sngQuality = 0.5
            Case 4
                m_sngQuality = 1
            Case Else
                m_sngQuality = 0.1
        End Select

        m_bPrintDates = My.Settings.PrintDates
        m_lngAlign = My.Settings.LabelAlign
        m_fontLabel = My.Settings.LabelFont
        m_fontHeader = My.Settings.HeaderFont
        m_fontFooter = My.Settings.FooterFont
        m_brushLabel = New SolidBrush(My.Settings.LabelFontColor)

        m_brushHeader = New SolidBrush(My.Settings.HeaderFontColor)

        m_brushFooter = New SolidBrush(My.Settings.FooterFontColor)

        clsGraphics = New CGraphics()
        m_bCancelCurrentAction = False
        ' The settings hold margins in inches, while Printing.Margins takes hundredths of an inch,
        ' so 0.5 becomes 50.
        m_margins = New Printing.Margins(CInt(m_sngMarginLeft * 100), CInt(m_sngMarginRight * 100), CInt(m_sngMarginTop * 100), CInt(m_sngMarginBottom * 100))

        PrintDoc = New Printing.PrintDocument
        PrintDoc.PrinterSettings.DefaultPageSettings.Margins = m_margins
        PrintDoc.PrinterSettings.PrinterName = My.Settings.PrinterName
        PrintDoc.DocumentName = APP_TITLE

        If printPreview = True Then
            'spawn print preview
            ppd = New PrintPreviewDialog
            ppd.Document = PrintDoc
            ppd.ShowDialog()
            ppd.Dispose()
        Else
            ' The dialog sets PrintRange and, for a page range, FromPage and ToPage, which
            ' BeginPrint reads. A Selection choice is not narrowed there, so it prints every page.
            If My.Settings.PrinterPrompt = True Then
                ppdlg = New PrintDialog
                ppdlg.Document = PrintDoc
                ppdlg.ShowHelp = False
                ppdlg.AllowPrintToFile = False
                ppdlg.AllowSelection = True
                ppdlg.AllowSomePages = True
                ppdlg.ShowNetwork = False
                ' The dialog offers and checks the pages 1 to the page count.
                PrintDoc.PrinterSettings.MinimumPage = 1
                PrintDoc.PrinterSettings.MaximumPage = m_lngPageCount
                PrintDoc.PrinterSettings.FromPage = 1
                PrintDoc.PrinterSettings.ToPage = m_lngPageCount

                dlgResult = ppdlg.ShowDialog()
                If dlgResult = DialogResult.OK Then
                    PrintDoc.Print()
                End If
                ppdlg.Dispose()
            Else
                PrintDoc.Print()
            End If

        End If
        ' The brushes are disposed only after the print or preview has finished, because PrintPage
        ' draws with them.
        m_brushLabel.Dispose()
        m_brushHeader.Dispose()
        m_brushFooter.Dispose()
        PrintDoc.Dispose()
        Return True
' Shows the error and reports the job as failed.
pdErr:
        MsgBox("Start Printing Error: " & Err.Number.ToString & " - " & Err.Description, MsgBoxStyle.Critical)
        Return False
    End Function

    ''' <summary>
    ''' Draws the images whose 1-based indexes fall on m_lngCurrentPage, each with its label, then
    ''' the header and footer lines, and finally reports whether another page follows. Positions are
    ''' in inches, measured from the paper edge and then shifted by the printer's hard margins.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, _
      ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
      Handles PrintDoc.PrintPage
        Dim sngLabelXpos As Single
        On Error GoTo prErr

        Dim m As Integer
        Dim n As Integer    'working variables
        Dim sngYpos As Single
        Dim strTextLine As String
        Dim szLine As SizeF
        Dim lngPic As Integer
        Dim lngCount As Integer
        Dim strDate As String
        Dim strFirst As String
        Dim strLast As String
        Dim clsPrinterInfo As CPrinterInfo
        Dim lngPrinterHDC As IntPtr
        Dim sngXpos As Single
        Dim sngLeft As Single
        Dim sngRight As Single
        Dim sngTop As Single
        Dim sngBottom As Single
        Dim sngPageWidth As Single
        Dim sngPageHeight As Single
        Dim strLabelString As String
        Dim strPrintString As String
        strFirst = ""
        strLast = ""
        ' The device context is held only while CPrinterInfo reads the device capabilities. It is
        ' released before any drawing, because the Graphics object cannot be used while its handle
        ' is out.
        lngPrinterHDC = e.Graphics.GetHdc()
        clsPrinterInfo = New CPrinterInfo(lngPrinterHDC)
        ' These come from the device-context constructor, which sets no right or bottom values, so
        ' sngRight and sngBottom are 0.
        sngLeft = clsPrinterInfo.NonPrintableLeftMargin
        sngRight = clsPrinterInfo.NonPrintableRightMargin
        sngTop = clsPrinterInfo.NonPrintableTopMargin
        sngBottom = clsPrinterInfo.NonPrintableBottomMargin
        sngPageHeight = clsPrinterInfo.PhysicalPageHeight
        sngPageWidth = clsPrinterInfo.PhysicalPageWidth
        e.Graphics.ReleaseHdc(lngPrinterHDC)
        ' Subtracting sngLeft and sngTop below turns a position measured from the paper edge into
        ' one relative to the Graphics origin, which sits at the corner of the printable area.
        e.Graphics.PageUnit = GraphicsUnit.Inch
        e.PageSettings.Margins = m_margins

        ' Layout is worked out once on the first page printed and reused for every later page of
        ' the run.
        If m_lngCurrentPage = m_minPage Then
            ' The label height comes from measuring one character. The row gap is that height plus
            ' 0.075 inch, so each label fits under its picture.
            szLine = e.Graphics.MeasureString("W", m_fontLabel)
            m_sngLabelFontHeight = szLine.Height
            m_xSep = 0.125
            m_ySep = m_sngLabelFontHeight + 0.075

            szLine = e.Graphics.MeasureString("W", m_fontHeader)
            m_sngHeaderFontHeight = szLine.Height

            szLine = e.Graphics.MeasureString("W", m_fontFooter)
            m_sngFooterFontHeight = szLine.Height

            ' Splits the width left after the column gaps and side margins: an 8.5-inch page with
            ' 2 columns and 0.5-inch margins gives (8.5 - 0.125 - 0.5 - 0.5) / 2 = 3.6875 inches
            ' per picture.
            m_picWidth = (sngPageWidth - (m_lngAcross - 1) * m_xSep - m_sngMarginLeft - m_sngMarginRight) / m_lngAcross
            ' Each row takes a picture height plus m_ySep, and the footer height comes off the
            ' total. An 11-inch page with 4 rows, m_ySep 0.275, 0.5-inch margins and a 0.2-inch
            ' footer gives (11 - 1.1 - 1 - 0.2 + 0.06) / 4 = 2.19 inches.
            m_picHeight = (sngPageHeight - m_lngDown * m_ySep - m_sngMarginTop - m_sngMarginBottom - m_sngFooterFontHeight + 0.06) / m_lngDown


        End If

        m = 1 ' column count
        n = 1 'row count
        ' lngCount is the 1-based index of the last image on this page: with 8 per page and 17
        ' images, page 2 covers images 9 to 16 and page 3 covers only 17.
        If m_lngCurrentPage = m_lngPageCount Then
            lngCount = m_lngImageCount
        Else
            lngCount = m_lngCurrentPage * (m_lngAcross * m_lngDown)
        End If
        'last page has fewer than total, so make sure it ends here

        For lngPic = (m_lngCurrentPage - 1) * (m_lngAcross * m_lngDown) + 1 To lngCount

            ' The percentage is of all images, not of the chosen range: image 9 of 17 reports
            ' CInt(52.9) = 53.
            RaiseEvent PrintProgress(CInt(lngPic / m_lngImageCount * 100))
            Application.DoEvents()
            If m_bCancelCurrentAction = True Then
                Exit For
            End If
            ' m counts columns and advances after each image, so with 2 columns images 1, 2 and 3
            ' land at (1,1), (2,1) and (1,2).
            If m > m_lngAcross Then m = 1 : n = n + 1 'new row
            strLabelString = Nothing
            strLabelString = m_files(lngPic - 1)

            ' Comparing a String with Nothing also matches an empty string, so an empty entry
            ' draws nothing but still takes its cell.
            If strLabelString <> Nothing Then
                strDate = Format(FileDateTime(strLabelString), "Short Date")
                ' The header and footer date range runs from the image in the first cell to the
                ' last image drawn on this page, in list order.
                If n = 1 And m = 1 Then strFirst = strDate
                strLast = strDate
                sngXpos = (m - 1) * m_picWidth + (m - 1) * m_xSep + m_sngMarginLeft - sngLeft
                sngYpos = (n - 1) * m_picHeight + (n - 1) * m_ySep + m_sngMarginTop - sngTop

                ' Mod binds before =, which binds before And, so the test is gEval And (lngPic Mod
                ' 10 = 0). Images 10, 20 and so on get the text in place of the picture.
                If gEval And lngPic Mod 10 = 0 Then
                    e.Graphics.DrawString("Eval Version", m_fontLabel, Brushes.Black, CSng(sngXpos + 0.05), CSng(sngYpos + 0.05))
                Else
                    clsGraphics.StretchPrinterPicture(e.Graphics, strLabelString, sngXpos, sngYpos, m_picWidth, m_picHeight, m_sngQuality, False, False)
                End If

                If m_bPrintDates = True Then
                    strPrintString = GetOnlyFilename(strLabelString) & " - " & strDate
                Else
                    strPrintString = GetOnlyFilename(strLabelString)
                End If
                szLine = e.Graphics.MeasureString(strPrintString, m_fontLabel)
                ' Values 0, 1 and 2 place the label left, centred or right within the picture
                ' width. Any other value keeps sngLabelXpos from the previous label, or 0 for the
                ' first label of the page.
                Select Case m_lngAlign
                    Case 0 'left
                        sngLabelXpos = sngXpos
                    Case 1 'center
                        ' A 1.2-inch label under a 3.6875-inch picture starts (3.6875 - 1.2) / 2 =
                        ' 1.24375 inches in.
                        sngLabelXpos = sngXpos + (m_picWidth - szLine.Width) / 2
                    Case 2 'right
                        sngLabelXpos = sngXpos + (m_picWidth - szLine.Width)
                End Select

                ' Each label sits directly under its picture, inside the m_ySep gap.
                e.Graphics.DrawString(strPrintString, m_fontLabel, m_brushLabel, sngLabelXpos, sngYpos + m_picHeight)

            End If
            m = m + 1
        Next

        ' The header sits just above the top margin: a 0.5-inch margin, a 0.2-inch header font and
        ' a 0.25-inch hard margin give y = 0.5 - 0.2 - 0.25 - 0.05 = 0.
        sngYpos = CSng(m_sngMarginTop - m_sngHeaderFontHeight - sngTop - 0.05)

        ' These calls run before m_lngCurrentPage advances at the end of this method, so the page
        ' fields show the page being drawn.
        m_strHeaderString(0) = ParseHeadFootString(My.Settings.HeaderLeft, strFirst, strLast)
        m_strHeaderString(1) = ParseHeadFootString(My.Settings.HeaderCenter, strFirst, strLast)
        m_strHeaderString(2) = ParseHeadFootString(My.Settings.HeaderRight, strFirst, strLast)

        strTextLine = m_strHeaderString(0)
        If Len(strTextLine) <> 0 Then
            e.Graphics.DrawString(strTextLine, m_fontHeader, m_brushHeader, m_sngMarginLeft - sngLeft, sngYpos)
        End If

        strTextLine = m_strHeaderString(1)
        If Len(strTextLine) <> 0 Then
            szLine = e.Graphics.MeasureString(strTextLine, m_fontHeader)
            ' Centres the text between the left and right margins, then shifts it by the hard left
            ' margin.
            e.Graphics.DrawString(strTextLine, m_fontHeader, m_brushHeader, (sngPageWidth - m_sngMarginRight - m_sngMarginLeft - szLine.Width) / 2 + m_sngMarginLeft - sngLeft, sngYpos)
        End If

        strTextLine = m_strHeaderString(2)
        If Len(strTextLine) <> 0 Then
            szLine = e.Graphics.MeasureString(strTextLine, m_fontHeader)
            e.Graphics.DrawString(strTextLine, m_fontHeader, m_brushHeader, sngPageWidth - m_sngMarginRight - sngLeft - szLine.Width, sngYpos)
        End If

        ' The footer normally sits just below the bottom margin line but is clamped to stay 0.06
        ' inch clear of the bottom hard margin. With an 11-inch page, sngTop 0.25 and a 0.2-inch
        ' footer, the limit is 10.49: a 0.5-inch margin (10.11) stays within it, while a 0.05-inch
        ' margin (10.56) is clamped.
        sngYpos = CSng(sngPageHeight - sngTop - m_sngMarginBottom - m_sngFooterFontHeight + 0.06)
        If sngYpos > (sngPageHeight - sngBottom - sngTop - m_sngFooterFontHeight - 0.06) Then
            sngYpos = CSng(sngPageHeight - sngBottom - sngTop - m_sngFooterFontHeight - 0.06)
        End If

        m_strFooterString(0) = ParseHeadFootString(My.Settings.FooterLeft, strFirst, strLast)
        m_strFooterString(1) = ParseHeadFootString(My.Settings.FooterCenter, strFirst, strLast)
        m_strFooterString(2) = ParseHeadFootString(My.Settings.FooterRight, strFirst, strLast)

        strTextLine = m_strFooterString(0)
        If Len(strTextLine) <> 0 Then
            e.Graphics.DrawString(strTextLine, m_fontFooter, m_brushFooter, m_sngMarginLeft - sngLeft, sngYpos)
        End If

        strTextLine = m_strFooterString(1)
        If Len(strTextLine) <> 0 Then
            szLine = e.Graphics.MeasureString(strTextLine, m_fontFooter)
            e.Graphics.DrawString(strTextLine, m_fontFooter, m_brushFooter, (sngPageWidth - m_sngMarginRight - m_sngMarginLeft - szLine.Width) / 2 + m_sngMarginLeft - sngLeft, sngYpos)
        End If

        strTextLine = m_strFooterString(2)
        If Len(strTextLine) <> 0 Then
            szLine = e.Graphics.MeasureString(strTextLine, m_fontFooter)
            e.Graphics.DrawString(strTextLine, m_fontFooter, m_brushFooter, sngPageWidth - m_sngMarginRight - sngLeft - szLine.Width, sngYpos)
        End If

        ' Setting e.Cancel stops the job. A run cancelled mid-page still draws that page's header
        ' and footer.
        If m_bCancelCurrentAction = True Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If

        ' The counter advances only when another page follows, so after the last page it stays at
        ' the last page printed.
        If m_lngCurrentPage < m_maxPage Then
            e.HasMorePages = True
            m_lngCurrentPage = m_lngCurrentPage + 1
        Else
            e.HasMorePages = False
        End If
        Exit Sub
prErr:
        MsgBox("Printing Error: " & Err.Number.ToString & " - " & Err.Description, MsgBoxStyle.Critical)
        ' Resume Next continues at the statement after the one that failed, so one bad image shows
        ' a message and the rest of the page is still drawn.
        Resume Next
    End Sub

    ''' <summary>
    ''' Starts every run, the preview's and a print from the preview window too, at the first page
    ''' of the range chosen in the print dialog, or at page 1.
    ''' </summary>
    Private Sub PrintDoc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDoc.BeginPrint
        m_minPage = 1
        m_maxPage = m_lngPageCount
        ' AllPages and Selection both keep the full range from 1 to m_lngPageCount.
        If PrintDoc.PrinterSettings.PrintRange = PrintRange.SomePages Then
            m_minPage = PrintDoc.PrinterSettings.FromPage
            m_maxPage = PrintDoc.PrinterSettings.ToPage
        End If
        m_lngCurrentPage = m_minPage
    End Sub

    ''' <summary>
    ''' Raised before each page, so every previewed or printed page gets the configured margins.
    ''' </summary>
    Private Sub PrintDoc_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDoc.QueryPageSettings

        e.PageSettings.Margins = m_margins

    End Sub

    ''' <summary>
    ''' "Page x of y" uses the total page count, so page 2 of a 3-page folder shows "Page 2 of 3"
    ''' even when only pages 2 and 3 are printed. An empty template comes back from FieldReplace as
    ''' Nothing, which the callers skip as zero-length.
    ''' </summary>
    Private Function ParseHeadFootString(ByVal s As String, ByVal sd As String, ByVal ed As String) As String
        Dim strTemp As String
        strTemp = s
        strTemp = FieldReplace(strTemp, "{Folder}", m_strPath)
        strTemp = FieldReplace(strTemp, "{Date range}", sd & " to " & ed)
        strTemp = FieldReplace(strTemp, "{Page x of y}", "Page " & m_lngCurrentPage & " of " & m_lngPageCount)
        strTemp = FieldReplace(strTemp, "{Page num}", m_lngCurrentPage)

        Return strTemp
    End Function
    ''' <summary>
    ''' Receives a whole-number percentage of all images handled so far.
    ''' </summary>
    Public Delegate Sub PrintProgressEventHandler(ByVal lngPercentCompleted As Integer)

    ''' <summary>
    ''' Collects the folder's images that match the mask chosen in the settings into m_files and
    ''' returns how many it found. Sort index 1 orders them by file date, 2 by full path, and any
    ''' other value keeps the order in which Dir returned them.
    ''' </summary>
    Public Function SetSourceFolder(ByVal strSourceFolder As String) As Integer
        Dim aDateTimes() As DateTime
        Dim dtNewest As DateTime
        On Error GoTo LocalErr
        Dim lngCount As Integer
        Dim lngDex As Integer
        Dim lngFieldToPick As Integer
        Dim sMask As String
        Dim strNextFile As String


        'Filter for masks //*.jpg; *.jpeg; *.tif; *.tiff; *.bmp; *.gif; *.png //MaskIndex
        Select Case My.Settings.MaskIndex
            Case 0
                sMask = "*.jpg; *.jpeg; *.tif; *.tiff; *.bmp; *.gif; *.png"
            Case 1
                sMask = "*.jpg; *.jpeg"
            Case 2
                sMask = "*.tif; *.tiff"
            Case 3
                sMask = "*.bmp"
            Case 4
                sMask = "*.gif"
            Case 5
                sMask = "*.png"
            Case Else
                sMask = "*.jpg; *.jpeg; *.tif; *.tiff; *.bmp; *.gif; *.png"
        End Select

        lngFieldToPick = My.Settings.SortIndex
        lngCount = 0
        Dim strEntry As String
        Dim sSlash As String = strSourceFolder & "\"
        ' FieldCount returns the number of delimiters, so counting from 0 gives one pass per
        ' pattern: six semicolons give seven patterns, and a single mask gives one pass.
        For lngDex = 0 To FieldCount(sMask, ";")
            strEntry = Trim(FieldRetrieve(sMask, ";", lngDex + 1))
            ' Dir with a pattern restarts the listing, each Dir() call returns the next match, and
            ' an empty string ends the loop.
            strNextFile = Dir(sSlash & strEntry)
            Do While strNextFile <> Nothing
                ' The array grows by one slot per file with its contents kept. Each entry gets the
                ' folder prefix so that later calls can open the file.
                ReDim Preserve m_files(lngCount)
                m_files(lngCount) = sSlash & strNextFile
                If lngFieldToPick = 1 Then
                    ' aDateTimes stays parallel to m_files, so Array.Sort(keys, items) below
                    ' reorders the paths by their dates.
                    ReDim Preserve aDateTimes(lngCount)
                    aDateTimes(lngCount) = FileDateTime(m_files(lngCount))
                End If
                If FileDateTime(m_files(lngCount)) > dtNewest Then
                    dtNewest = FileDateTime(m_files(lngCount))
                End If
                lngCount = lngCount + 1
                strNextFile = Dir()
            Loop
        Next lngDex

        If lngFieldToPick = 2 Then
            ' All entries share the folder prefix, so this orders them by file name using the
            ' default string comparison.
            Array.Sort(m_files)
        ElseIf lngFieldToPick = 1 Then
            Array.Sort(aDateTimes, m_files)
        End If
        Return lngCount

LocalErr:
        MsgBox("Folder Error: " & Err.Number.ToString & " - " & Err.Description, MsgBoxStyle.Critical)
        ' Resume Next continues at the next statement, so after the message the method keeps
        ' collecting and returns the count reached.
        Resume Next
    End Function

End Class
