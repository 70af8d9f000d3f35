''' <summary>
''' Fills the placeholder tokens in its labels on load with the owner form's title, the current year
''' and the product version. It needs an owner, since Load reads Owner.Text. Its buttons close it or
''' open the project page.
''' </summary>
Public Class AboutForm
    Private Sub AboutForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AboutLabel.Text = AboutLabel.Text.Replace("[APP_NAME]", Owner.Text).Replace("[YEAR]", DateTime.Now.Year.ToString)
        VersionLabel.Text = VersionLabel.Text.Replace("[VERSION]", Application.ProductVersion)
    End Sub

    Private Sub AcceptDialogButton_Click(sender As Object, e As EventArgs) Handles AcceptDialogButton.Click
        Me.Close()
    End Sub

    Private Sub SourceForgeLinkLabel_Click(sender As Object, e As EventArgs) Handles SourceForgeLinkLabel.Click
        Process.Start("EXPLORER", "http://sourceforge.net/projects/sitejuicernet/")
    End Sub
End Class
