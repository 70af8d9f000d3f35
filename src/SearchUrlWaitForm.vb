''' <summary>
''' Progress dialog that shows a task caption and will close only after AuthorizedClose sets its
''' flag. Any other close, from the Cancel button or the window frame, is cancelled. It raises
''' UserCancelRequest so the owner can stop the work, and it disables Cancel. Load resets the
''' caption, the flag and the button, so the same instance can be shown again.
''' </summary>
Public Class SearchUrlWaitForm

    Public Event UserCancelRequest()

    Private _authorizedClose As Boolean

    Public Property CurrentTask() As String
        Get
            Return CurrentTaskLabel.Text
        End Get
        Set(ByVal value As String)
            CurrentTaskLabel.Text = value
        End Set
    End Property

    Private Sub SearchUrlWaitForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CurrentTask = "Starting..."
        _authorizedClose = False
        CancelDialogButton.Enabled = True
    End Sub

    Public Sub AuthorizedClose()
        _authorizedClose = True
        Close()
    End Sub

    Private Sub CancelDialogButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelDialogButton.Click
        Me.Close()
    End Sub

    Private Sub SearchUrlWaitForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not _authorizedClose Then
            e.Cancel = True
            RaiseEvent UserCancelRequest()
            CancelDialogButton.Enabled = False
        End If
    End Sub

End Class
