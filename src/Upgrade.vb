''' <summary>
''' Displays the evaluation notice and a box for the license key, which a caller reads through
''' LicenseKey. The link opens the vendor's web site.
''' </summary>
Public Class Upgrade

    Private Sub Upgrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim msg As String = ""
        msg &= "Note: This is an evaluation version of ThumbPrint. The evaluation version" & vbCrLf
        msg &= "prints 'Eval Version' randomly. Please visit the PribeRo Software web site to" & vbCrLf
        msg &= "purchase the full verion. You will recieve a License Key that contains your" & vbCrLf
        msg &= "unique Serial Number. Please enter your Licnense Key below to upgrade."
        LabelEval.Text = msg
    End Sub

    Public ReadOnly Property LicenseKey() As String
        Get
            ' Returns the text exactly as typed, with no trimming or checking here.
            Return TextBoxLicenseKey.Text
        End Get
    End Property

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starting a URL passes it to the system's default handler, normally the web browser.
        Process.Start("http://www.PribeRoSoft.example")
    End Sub
End Class
