' Lets the user choose a base filename, a destination folder, or naming by host, and keeps the
' last accepted choice in private fields exposed through read-only properties. Each time the form
' loads, it copies those fields back into the controls, so edits from a cancelled showing are
' discarded. When the user accepts, FormClosing validates the filename before snapshotting the
' controls into the fields. UpdateControls keeps the filename box and the OK button consistent
' with the checkbox and the text.
Imports System.IO
Imports System.Windows.Forms

Public Class SaveToForm
    ''' <summary>
    ''' Holds the snapshot from the last accepted close; the controls may hold unaccepted edits
    ''' until the next Load restores them.
    ''' </summary>
    Private _acceptedBaseFilename As String
    Private _acceptedDestinationFolder As String
    Private _acceptedNameByHost As Boolean

    Public ReadOnly Property AcceptedBaseFilename As String
        Get
            Return _acceptedBaseFilename
        End Get
    End Property

    Public ReadOnly Property AcceptedDestinationFolder As String
        Get
            Return _acceptedDestinationFolder
        End Get
    End Property

    Public ReadOnly Property AcceptedNameByHost As Boolean
        Get
            Return _acceptedNameByHost
        End Get
    End Property

    Public Sub New()
        InitializeComponent()

        ' The folder is set before the first snapshot so the accepted folder starts as the user
        ' app data path rather than empty.
        DestinationFolderTextBox.Text = Application.UserAppDataPath

        StoreAcceptedDialogValues()
    End Sub

    Public Sub StoreAcceptedDialogValues()
        _acceptedBaseFilename = BaseFilenameTextBox.Text
        _acceptedDestinationFolder = DestinationFolderTextBox.Text
        _acceptedNameByHost = NameByHostCheckBox.Checked
    End Sub

    Public Sub RestoreAcceptedDialogValues()
        BaseFilenameTextBox.Text = _acceptedBaseFilename
        DestinationFolderTextBox.Text = _acceptedDestinationFolder
        NameByHostCheckBox.Checked = _acceptedNameByHost
    End Sub

    Public Sub UpdateControls()
        BaseFilenameTextBox.Enabled = Not NameByHostCheckBox.Checked

        ' OK is enabled only when naming by host or when a filename is present; unchecked with an
        ' empty box disables it.
        AcceptDialogButton.Enabled = NameByHostCheckBox.Checked OrElse Not String.IsNullOrEmpty(BaseFilenameTextBox.Text)
    End Sub

    Private Sub SaveToForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        RestoreAcceptedDialogValues()

        UpdateControls()
    End Sub

    Private Sub BaseFilenameTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BaseFilenameTextBox.TextChanged
        UpdateControls()
    End Sub

    Private Sub NameByHostCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameByHostCheckBox.Click
        UpdateControls()
    End Sub

    Private Sub ChangeFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeFolderButton.Click
        Using folderBrowser As New FolderBrowserDialog()
            ' Starts browsing at the last accepted folder, not at the text box's current value.
            folderBrowser.SelectedPath = AcceptedDestinationFolder

            If folderBrowser.ShowDialog(Me) <> DialogResult.OK Then Return
            DestinationFolderTextBox.Text = folderBrowser.SelectedPath
        End Using
    End Sub

    Private Sub AcceptDialogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptDialogButton.Click
        ' Closes the modal dialog without a Close() call, which would raise FormClosing twice
        ' under Mono and close the dialog that a failed check kept open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CancelDialogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelDialogButton.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub SaveToForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel and other closes skip validation and leave the accepted values unchanged.
        If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then Return

        ' Only checked when the filename is used; a name such as a/b fails, and e.Cancel keeps the
        ' dialog open for correction.
        If Not NameByHostCheckBox.Checked AndAlso BaseFilenameTextBox.Text.IndexOfAny(Path.GetInvalidFileNameChars()) <> -1 Then
            MessageBox.Show("Filename contains one or more invalid characters", Me.Owner.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

            e.Cancel = True
            Return
        End If

        ' Snapshot happens only after validation passes.
        StoreAcceptedDialogValues()
    End Sub
End Class
