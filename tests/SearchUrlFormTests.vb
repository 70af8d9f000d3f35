Imports System.IO

Public Class SearchUrlFormTests

    <Fact>
    Public Sub AcceptedUrlIsWrittenToTheHistoryAndReadBackByANewDialog()
        ' A random name keeps the test clear of any history file that already exists.
        Dim historyFilename As String = Path.GetRandomFileName()
        Dim form As New SearchUrlForm(historyFilename)
        ' The dialog is modal, so the address is typed and accepted from its Shown event, and that
        ' lets ShowDialog return.
        AddHandler form.Shown, Sub()
                                   form.UrlComboBox.Text = "127.0.0.1:8000/index.html"
                                   form.AcceptDialogButton.PerformClick()
                               End Sub
        Assert.Equal(DialogResult.OK, form.ShowDialog())
        ' The accepted address gains the http scheme that was not typed.
        Assert.Equal("http://127.0.0.1:8000/index.html", form.AcceptedUrl)
        Assert.Contains("http://127.0.0.1:8000/index.html", New SearchUrlForm(historyFilename).UrlComboBox.Items.Cast(Of String)())
        ' The test removes the history file from the executable's folder.
        File.Delete(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), historyFilename))
    End Sub
End Class
