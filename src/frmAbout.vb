''' <summary>
''' Responds to clicks on the form's two link labels by passing a URI to Process.Start, so the
''' system's default mail client or web browser opens it; errors and results are not handled.
''' </summary>
Public Class frmAbout

    Private Sub lblMailMe_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMailMe.LinkClicked
        Process.Start("mailto:author@mail.example?subject=VKBitmapCutter")
    End Sub

    Private Sub lblWeb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblWeb.LinkClicked
        Process.Start("http://progsite.example")
    End Sub
End Class
