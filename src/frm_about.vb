Public Class frm_about
    Private Sub frm_about_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The version comes from the running assembly's version, printed in Version.ToString's
        ' dotted form.
        lbl_version.Text = "Launcher version : " + My.Application.Info.Version.ToString()
        lbl_copyright.Text = Today.Year & " " & Chr(169)
    End Sub

    Private Sub pbx_udk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbx_udk.Click
        ' Process.Start hands the address to the operating system, which opens it in the default
        ' browser.
        System.Diagnostics.Process.Start("http://www.unrealengine.com/udk/")
    End Sub

    Private Sub pbx_phoenix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbx_phoenix.Click
        System.Diagnostics.Process.Start("http://www.phoenix-interactive.net/")
    End Sub

    Private Sub pbx_snl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbx_snl.Click
        System.Diagnostics.Process.Start("https://snl.example/")
    End Sub

    Private Sub lnklbl_updatesyst_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnklbl_updatesyst.LinkClicked
        System.Diagnostics.Process.Start("https://github.com/example-dev/QtUpdateSystem")
    End Sub

    Private Sub pbx_cerulean_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbx_cerulean.Click
        System.Diagnostics.Process.Start("https://www.facebook.com/CeruleanEntertainment")
    End Sub

    Private Sub pbx_licence_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbx_licence.Click
        System.Diagnostics.Process.Start("http://creativecommons.org/licenses/by-nc-nd/4.0/")
    End Sub
End Class
