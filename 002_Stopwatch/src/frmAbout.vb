Imports System.Windows.Forms
Imports System.Diagnostics

Public Class frmAbout

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fills the labels on each load from assembly metadata and the current Windows user, not
    ''' hard-coded text.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblVersion.Text = String.Format("Version {0}", My.Application.Info.Version)

        lblCopyright.Text = "Registered to " & My.User.Name
        lblCompany.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub lblHome_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHome.LinkClicked
        ' Passing a URL to Process.Start opens it in the default browser.
        Process.Start("http://stopwatch-home.example/")
    End Sub

    ''' <summary>
    ''' Like the home link, hands a prefilled, percent-encoded donation URL to the default browser.
    ''' </summary>
    Private Sub lblDonate_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDonate.LinkClicked
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donations%40stopwatch-home%2eexample&lc=US&item_name=Stopwatch%20Donation&currency_code=USD&bn=PP%2dDonationsBF%3abtn_donateCC_LG%2egif%3aNonHosted")
    End Sub
End Class
