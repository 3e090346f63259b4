''' <summary>
''' About dialog whose two links mark themselves visited and pass their text to the shell to open;
''' the close button closes the form.
''' </summary>
Public Class fclsAbout

    Private Sub lnkMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMail.LinkClicked
        'metka посетили
        lnkMail.LinkVisited = True


        ' Link text is wrapped as a mailto URI so the default mail handler opens.
        System.Diagnostics.Process.Start(String.Format("mailto:{0}", lnkMail.Text))

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()

    End Sub


    Private Sub lnkSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSite.LinkClicked
        lnkSite.LinkVisited = True

        System.Diagnostics.Process.Start(lnkSite.Text)

    End Sub

End Class
