' Splash dialog that reports the user's choice back to its caller through DialogResult: Continue
' gives OK and Cancel gives Cancel, which closes the form when it is shown modally. Load fills in
' the edition and version labels and sets the tab order, and Shown then moves focus to Continue.
' The remaining handlers open fixed web pages, or a link from the tooltip, through the shell.
Imports System.IO.File
Imports System.Runtime.InteropServices
Imports DevComponents
Imports DevComponents.DotNetBar

Public Class frmSplash
    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Cancel is forced visible at load, whatever the designer sets.
        BtnCancel.Visible = True
        BtnContinue.Text = "ادامـــه"
        ' The font tag is DotNetBar text markup that colours the part after the colon green, and
        ' the doubled quotes escape the attribute quotes in VB.
        lblEdition.Text = "وضـعـیـت : <font color=""#258418"">نـسـخـۀ رایـگـان - اسـتـفـاده بـرای عـمـوم آزاد - فـ" & _
                          "ـروش مـمـنـوع</font>"
        lblVersion.Text = "شـمـاره نـسـخـه : " & Application.ProductVersion.ToString
        ' Cancel gets the lower index, so Tab moves from Cancel to Continue.
        BtnCancel.TabIndex = 1
        BtnContinue.TabIndex = 2
    End Sub
    Private Sub frmSplash_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Focus is set here rather than in Load because a control cannot take focus before the
        ' form is visible, so Enter or Space then activates Continue.
        BtnContinue.Focus()
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub BtnContinue_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnContinue.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub SuperTooltip_MarkupLinkClick(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.MarkupLinkClickEventArgs) Handles SuperTooltip.MarkupLinkClick
        ' The HRef comes from a link in the tooltip markup, and the shell opens it with its
        ' default handler.
        System.Diagnostics.Process.Start(e.HRef)
    End Sub
    Private Sub BtnGenieSite_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenieSite.Click
        ' Each of these buttons hands a fixed address to the shell, which opens it in the default
        ' browser.
        Process.Start("http://vendor-site.example/")
    End Sub

    Private Sub BtnGenieFacebook_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenieFacebook.Click
        Process.Start("https://facebook.com/vendorpage")
    End Sub

    Private Sub BtnGenieTwitter_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenieTwitter.Click
        Process.Start("https://twitter.com/vendorsite")
    End Sub

    Private Sub BtnGenieGoogle_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenieGoogle.Click
        Process.Start("https://plus.google.com/000000000000000000000/")
    End Sub

    Private Sub BtnGenieCloob_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenieCloob.Click
        Process.Start("https://www.pinterest.com/vendorsite/")
    End Sub

    Private Sub BtnGenieRss_Click(sender As System.Object, e As System.EventArgs) Handles BtnGenieRss.Click
        Process.Start("http://vendor-site.example/blog/rss")
    End Sub

    ''' <summary>
    ''' The logo works as a link in the same way as the buttons above.
    ''' </summary>
    Private Sub RayalLogo_Click(sender As System.Object, e As System.EventArgs) Handles RayalLogo.Click
        Process.Start("http://vendor-site.example/advertise")
    End Sub
End Class
