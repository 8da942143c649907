''' <summary>
''' Shows one of seven fixed tips in LabelTip, starting from a random tip on load and stepping to
''' the next on each Next click, wrapping back to the first after the last.
''' </summary>
Public Class Tips
    Private tipTexts(6) As String
    ''' <summary>
    ''' Set randomly on load. DoNextTip advances it before reading it, so the first tip shown is the
    ''' one after this starting value.
    ''' </summary>
    Private currentTip As Integer

    Private Sub DoNextTip()
        currentTip += 1
        ' Any index at or past the end wraps to 0. This includes the start value of 7 that
        ' Tips_Load can produce, which becomes 8 after the increment.
        If currentTip >= tipTexts.Length Then
            currentTip = 0
        End If
        LabelTip.Text = tipTexts(currentTip)
    End Sub

    Private Sub LoadTips()
        tipTexts(0) = "The full version of ThumbPrint does not print the evaluation message on each page. Please visit our web site at www.PribeRoSoft.example to purchase the full version today!"
        tipTexts(1) = "The recommended configuration settings for Across and Down are 4 and 6, because that will efficiently utilize the printable area of the paper and the thumbnail size is easy to view."
        tipTexts(2) = "The recommended configuration setting for the Font Size is 8, because it is small enough to fit in the filename and date, but large enough to read."
        tipTexts(3) = "The recommended configuration setting for the Quality is Low, because the printing speed is fast and the quality of the thumbnail photos is good. You may need to use a higher quality setting if your photo image size is small (< 2 megapixel), or a lower quality setting if your photo image size is large (> 6 megapixel)."
        tipTexts(4) = "You can use the Sort option in the configuration settings to sort all photos by date, which will help you organize and find photos."
        tipTexts(5) = "ThumbPrint uses the printer that is set in the Options dialog box to print the thumbnail sheets."
        tipTexts(6) = "If you have any problems or questions, then please contact PribeRo Software at support@PribeRoSoft.example."

        ' This runs only after every slot is filled, so the label never receives an unset entry.
        DoNextTip()
    End Sub

    Private Sub Tips_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Randomize()
        ' Rnd returns a value in [0,1) and CInt rounds, so this gives 0 to 7. For example, Rnd 0.5
        ' gives 3.5, which rounds to 4, so index 5 is shown first.
        currentTip = CInt(tipTexts.Length * Rnd())
        LoadTips()
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        DoNextTip()
    End Sub
End Class
