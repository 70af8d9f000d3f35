' Dialog that collects a start URL, a host depth and two options, and keeps a CRLF-separated URL
' history file beside the executable. The fields hold a snapshot of the last accepted values: the
' constructor fills the combo box from the file and takes a first snapshot, and Load copies the
' snapshot back into the controls. Pressing OK sets DialogResult, and that raises FormClosing,
' which adds a scheme, parses the URL and then stores a new snapshot. A parse error keeps the
' dialog open. Cancel leaves the snapshot alone, so the next showing restores the last accepted
' values.
Imports System.IO

Public Class SearchUrlForm

    Private _urlHistoryFilename As String
    ''' <summary>
    ''' The public properties return these snapshot fields, not the live controls, so callers see
    ''' only values that passed the OK check.
    ''' </summary>
    Private _acceptedUrl As String
    Private _acceptedHostDepth As Int32
    Private _acceptedClearPreviousResults As Boolean
    Private _acceptedSingleDocumentMode As Boolean

    Public ReadOnly Property AcceptedUrl() As String
        Get
            Return _acceptedUrl
        End Get
    End Property

    Public ReadOnly Property AcceptedHostDepth() As Int32
        Get
            Return _acceptedHostDepth
        End Get
    End Property

    Public ReadOnly Property AcceptedClearPreviousSearchResults() As Boolean
        Get
            Return _acceptedClearPreviousResults
        End Get
    End Property

    Public ReadOnly Property AcceptedSingleDocumentMode() As Boolean
        Get
            Return _acceptedSingleDocumentMode
        End Get
    End Property

    Private ReadOnly Property UrlHistoryFilePath() As String
        Get
            ' Built from the executable's folder, so every instance that uses the same filename
            ' shares one history.
            Return Path.GetDirectoryName(Application.ExecutablePath) & "\" & _urlHistoryFilename
        End Get
    End Property

    Public Sub New(Optional ByVal urlHistoryFilename As String = "UrlHistory.data")
        Dim urlHistoryReader As StreamReader
        Dim urlHistoryStorageStream As FileStream = Nothing

        InitializeComponent()

        _urlHistoryFilename = urlHistoryFilename
        ' With no file, the list starts empty. Empty entries are dropped on split, so blank lines
        ' never become items.
        If File.Exists(UrlHistoryFilePath) Then
            Try
                urlHistoryStorageStream = New FileStream(UrlHistoryFilePath, FileMode.Open, FileAccess.Read)
                urlHistoryReader = New StreamReader(urlHistoryStorageStream)
                UrlComboBox.Items.AddRange(urlHistoryReader.ReadToEnd().Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
            Catch ex As Exception
                Throw ex
            Finally
                If Not urlHistoryStorageStream Is Nothing Then
                    urlHistoryStorageStream.Dispose()
                End If
            End Try
        End If

        ' Seeds the snapshot from the designer defaults. It also rewrites the history file, and
        ' creates it if it is absent.
        StoreAcceptedDialogValues()

    End Sub

    Public Sub StoreAcceptedDialogValues()
        Dim urlHistoryWriter As StreamWriter
        Dim urlHistoryStorageStream As FileStream = Nothing
        Dim urlHistoryList As New List(Of String)
        Dim urlItem As String

        _acceptedUrl = UrlComboBox.Text
        _acceptedHostDepth = Convert.ToInt32(HostDepthNumericUpDown.Value)
        _acceptedClearPreviousResults = ClearPreviousResultsCheckBox.Checked
        _acceptedSingleDocumentMode = SingleDocumentModeCheckBox.Checked

        ' IndexOf compares the exact text, so two spellings of one address both stay in the list.
        If Not String.IsNullOrEmpty(UrlComboBox.Text) AndAlso UrlComboBox.Items.IndexOf(UrlComboBox.Text) = -1 Then
            UrlComboBox.Items.Add(UrlComboBox.Text)
        End If

        Try
            ' FileMode.Create truncates the file, so each call rewrites the whole history from the
            ' combo items. The CRLF join matches the split in the constructor.
            urlHistoryStorageStream = New FileStream(UrlHistoryFilePath, FileMode.Create, FileAccess.Write)
            urlHistoryWriter = New StreamWriter(urlHistoryStorageStream)
            For Each urlItem In UrlComboBox.Items
                urlHistoryList.Add(urlItem)
            Next
            urlHistoryWriter.Write(String.Join(vbCrLf, urlHistoryList.ToArray))
            urlHistoryWriter.Flush()
        Catch ex As Exception
            Throw ex
        Finally
            If Not urlHistoryStorageStream Is Nothing Then
                urlHistoryStorageStream.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Runs on Load. Reopening the dialog after Cancel therefore discards unaccepted edits.
    ''' </summary>
    Public Sub RestoreAcceptedDialogValues()
        UrlComboBox.Text = _acceptedUrl
        ' The snapshot came from this control's own Value, so it lies within Minimum and Maximum
        ' unless that range changes later.
        HostDepthNumericUpDown.Value = CDec(_acceptedHostDepth)
        ClearPreviousResultsCheckBox.Checked = _acceptedClearPreviousResults
        SingleDocumentModeCheckBox.Checked = _acceptedSingleDocumentMode
    End Sub

    Public Sub UpdateControls()
        AcceptDialogButton.Enabled = Not String.IsNullOrEmpty(UrlComboBox.Text)
        ClearHistoryButton.Enabled = (UrlComboBox.Items.Count > 0)
    End Sub

    Private Sub SearchUrlForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RestoreAcceptedDialogValues()
        UpdateControls()
    End Sub

    Private Sub UrlComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UrlComboBox.TextChanged
        UpdateControls()
    End Sub

    Private Sub ClearHistoryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearHistoryButton.Click
        If File.Exists(UrlHistoryFilePath) Then
            ' Only the file and the list are cleared. The snapshot URL stays, and the next stored
            ' snapshot adds it back to the new file.
            File.Delete(UrlHistoryFilePath)
        End If
        UrlComboBox.Items.Clear()
        UpdateControls()
    End Sub

    Private Sub AcceptDialogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcceptDialogButton.Click
        ' Setting DialogResult closes the modal dialog; a Close() beside it raises FormClosing a
        ' second time under Mono, which closes the dialog that a failed check kept open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CancelDialogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelDialogButton.Click
        ' The result is Cancel, not OK, so FormClosing skips the URL check and the snapshot.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SearchUrlForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim crawlerUri As BackEnd.HttpWebCrawlerUri

        Try

            If DialogResult = Windows.Forms.DialogResult.OK Then

                If Not UrlComboBox.Text.StartsWith(Uri.UriSchemeHttp & "://", StringComparison.OrdinalIgnoreCase) AndAlso Not UrlComboBox.Text.StartsWith(Uri.UriSchemeHttps & "://", StringComparison.OrdinalIgnoreCase) Then
                    UrlComboBox.Text = Uri.UriSchemeHttp & "://" & UrlComboBox.Text
                End If

                ' Parsing as an absolute URI is the check. A format error jumps to the handler
                ' below before StoreAcceptedDialogValues runs, so the snapshot keeps its old
                ' values.
                crawlerUri = New BackEnd.HttpWebCrawlerUri(UrlComboBox.Text, UriKind.Absolute)

                StoreAcceptedDialogValues()

            End If

        Catch uriEx As UriFormatException
            MessageBox.Show(uriEx.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Cancelling the close keeps the dialog open. The combo box still holds the text with
            ' the added prefix, so the user can correct it.
            e.Cancel = True

        Catch ex As Exception
            Throw ex

        End Try

    End Sub

End Class
