' Main window: it turns menu commands into calls on ImageSearchResultControl, which holds the
' image results. A timer polls the control for image counts, extensions, hosts and restorability,
' and uses them to enable menu items and set the status text. Search, save and clean-up commands
' first collect options from a modal dialog, then disable the window while the control does the
' work. When the control's Clear reports False, a new search that asked for clearing is abandoned
' and closing the window is cancelled. The four size items act as one exclusive choice, and the
' window starts at medium.
Imports SiteJuicerNET.BackEnd
Imports SiteJuicerNET.BackEnd.Exceptions

''' <summary>
''' Main window for the application.
''' </summary>
Public Class MainForm
    ''' <summary>
    ''' Created once and reused for each search, so whatever the dialog holds stays between
    ''' openings; the save dialog below is kept the same way.
    ''' </summary>
    Private _searchUrlForm As New SearchUrlForm("UrlHistory.data")
    Private _saveToForm As New SaveToForm()

    ''' <summary>
    ''' Calling the medium handler directly checks that item and sets the 100 x 100 result size, so
    ''' startup matches a user's choice of medium.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Default to medium
        MediumMenuItem_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' The control is polled rather than watched through events, so on each tick every menu state
    ''' and the status text are worked out again from the current counts.
    ''' </summary>
    Private Sub UiUpdateTimer_Tick(sender As Object, e As EventArgs) Handles UiUpdateTimer.Tick
        Dim imageCount As Integer = ImageSearchResultControl.ImageCount
        Dim imagesToLoad As Integer = ImageSearchResultControl.ImagesToLoad

        ' Update menu items
        SaveToMenuItem.Enabled = imageCount > 0

        CleanUpMenuItem.Enabled = imageCount > 0
        For Each item As ToolStripItem In CleanUpMenuItem.DropDownItems
            item.Enabled = imageCount > 0
        Next

        ' Filtering by extension or host is offered only when there is more than one distinct
        ' value, on top of there being at least one image.
        CleanUpExtensionsMenuItem.Enabled = imageCount > 0 AndAlso ImageSearchResultControl.Extensions.Count > 1
        CleanUpHostsMenuItem.Enabled = imageCount > 0 AndAlso ImageSearchResultControl.Hosts.Count > 1
        RestoreResultsMenuItem.Enabled = ImageSearchResultControl.IsRestorable

        ClearMenuItem.Enabled = imageCount > 0

        ' Update status label text
        If imageCount > 0 Then
            ' For example, 12 images with 3 still loading shows "12 images (3 loading)"; with 0
            ' images the text is "No images" whatever the loading count.
            If imagesToLoad > 0 Then
                StatusLabel.Text = imageCount.ToString & " images (" & imagesToLoad.ToString & " loading)"
            Else
                StatusLabel.Text = imageCount.ToString & " images"
            End If
        Else
            StatusLabel.Text = "No images"
        End If
    End Sub

    Private Sub SearchUrlMenuItem_Click(sender As Object, e As EventArgs) Handles SearchUrlMenuItem.Click
        If _searchUrlForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Results are cleared only when the dialog asked for it; if Clear then reports False,
            ' the search does not run.
            If _searchUrlForm.AcceptedClearPreviousSearchResults AndAlso Not ImageSearchResultControl.Clear() Then
                Return
            End If

            Try
                ' The window stays disabled while SearchUrl runs, and the Finally block turns it
                ' back on even when the search throws. A StartUriWebException is shown as an error
                ' box, and any other exception is thrown again.
                Me.Enabled = False
                ImageSearchResultControl.SearchUrl(_searchUrlForm.AcceptedUrl, _searchUrlForm.AcceptedHostDepth, _searchUrlForm.AcceptedSingleDocumentMode)
            Catch ex As StartUriWebException
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                Throw ex
            Finally
                Me.Enabled = True
            End Try
        End If
    End Sub

    Private Sub SaveToMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToMenuItem.Click
        Try
            ' Answering No to the warning returns before the save dialog opens; the Finally block
            ' still re-enables the window.
            If ImageSearchResultControl.ImagesToLoad > 0 Then
                If MessageBox.Show("Not all images have been loaded yet and will not be saved." & vbNewLine & vbNewLine & "Do you want to continue anyway?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                    Return
                End If
            End If

            ' An OperationCanceledException thrown during the save ends it without any message.
            If _saveToForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.Enabled = False

                ' When naming by host, Nothing is passed in place of a base filename.
                If _saveToForm.AcceptedNameByHost Then
                    ImageSearchResultControl.SaveTo(_saveToForm.AcceptedDestinationFolder, Nothing)
                Else
                    ImageSearchResultControl.SaveTo(_saveToForm.AcceptedDestinationFolder, _saveToForm.AcceptedBaseFilename)
                End If
            End If
        Catch ex As OperationCanceledException

        Catch ex As Exception
            Throw ex
        Finally
            Me.Enabled = True
        End Try
    End Sub

    Private Sub CleanUpDimensionsMenuItem_Click(sender As Object, e As EventArgs) Handles CleanUpDimensionsMenuItem.Click
        ' The dialog is created before the warning, so it must be disposed both on the No path and
        ' after it has been shown.
        Dim cleanUpDimensionsForm As New CleanUpDimensionsForm()

        If ImageSearchResultControl.ImagesToLoad > 0 Then
            If MessageBox.Show("Not all images have been loaded yet and will not be saved." & vbNewLine & vbNewLine & "Do you want to continue anyway?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                cleanUpDimensionsForm.Dispose()
                Return
            End If
        End If

        If cleanUpDimensionsForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Enabled = False
            ImageSearchResultControl.CleanUpDimensions(cleanUpDimensionsForm.AcceptedWidth, cleanUpDimensionsForm.AcceptedHeight, cleanUpDimensionsForm.AcceptedMatchOperator)
            Me.Enabled = True
        End If
        cleanUpDimensionsForm.Dispose()
    End Sub

    Private Sub CleanUpExtensionsMenuItem_Click(sender As Object, e As EventArgs) Handles CleanUpExtensionsMenuItem.Click
        If ImageSearchResultControl.ImagesToLoad > 0 Then
            If MessageBox.Show("Not all images have been loaded yet and will not be saved." & vbNewLine & vbNewLine & "Do you want to continue anyway?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If

        ' The dialog is built from the extensions in the current results, so its choices match
        ' what is loaded.
        Dim cleanUpExtensionsForm As New CleanUpExtensionsForm(ImageSearchResultControl.Extensions)

        If cleanUpExtensionsForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Enabled = False
            ImageSearchResultControl.CleanUpExtensions(cleanUpExtensionsForm.AcceptedExtensions, cleanUpExtensionsForm.AcceptedMatchOperator)
            Me.Enabled = True
        End If
        cleanUpExtensionsForm.Dispose()
    End Sub

    Private Sub CleanUpHostsMenuItem_Click(sender As Object, e As EventArgs) Handles CleanUpHostsMenuItem.Click
        If ImageSearchResultControl.ImagesToLoad > 0 Then
            If MessageBox.Show("Not all images have been loaded yet and will not be saved." & vbNewLine & vbNewLine & "Do you want to continue anyway?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If

        ' As with extensions, the choices come from the hosts in the current results.
        Dim cleanUpHostsForm As New CleanUpHostsForm(ImageSearchResultControl.Hosts)

        If cleanUpHostsForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Enabled = False
            ImageSearchResultControl.CleanUpHosts(cleanUpHostsForm.AcceptedHosts, cleanUpHostsForm.AcceptedMatchOperator)
            Me.Enabled = True
        End If
        cleanUpHostsForm.Dispose()
    End Sub

    Private Sub RestoreResultsMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreResultsMenuItem.Click
        ' Restoring is enabled by the timer only while the control reports IsRestorable.
        ImageSearchResultControl.RestoreResults()
    End Sub

    Private Sub ClearMenuItem_Click(sender As Object, e As EventArgs) Handles ClearMenuItem.Click
        ' Clear's return value is not checked here, because no further step depends on it.
        ImageSearchResultControl.Clear()
    End Sub

    Private Sub ExitMenuItem_Click(sender As Object, e As EventArgs) Handles ExitMenuItem.Click
        ' Close raises FormClosing, which can still cancel the exit.
        Me.Close()
    End Sub

    Private Sub AboutMenuItem_Click(sender As Object, e As EventArgs) Handles AboutMenuItem.Click
        ' Display about form
        Dim aboutForm As New AboutForm()
        ' Forms shown with ShowDialog are not disposed when they close, so Dispose is called here
        ' explicitly.
        aboutForm.ShowDialog(Me)
        aboutForm.Dispose()
    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Setting Cancel keeps the window open whenever Clear reports False.
        If Not ImageSearchResultControl.Clear() Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Each size handler checks its own item and unchecks the other three, so only one size is ever
    ''' marked.
    ''' </summary>
    Private Sub SmallMenuItem_Click(sender As Object, e As EventArgs) Handles SmallMenuItem.Click
        SmallMenuItem.Checked = True
        MediumMenuItem.Checked = False
        LargeMenuItem.Checked = False
        OriginalToolStripMenuItem.Checked = False
        ImageSearchResultControl.SetResultItemSize(New Size(80, 80))
    End Sub

    Private Sub MediumMenuItem_Click(sender As Object, e As EventArgs) Handles MediumMenuItem.Click
        SmallMenuItem.Checked = False
        MediumMenuItem.Checked = True
        LargeMenuItem.Checked = False
        OriginalToolStripMenuItem.Checked = False
        ImageSearchResultControl.SetResultItemSize(New Size(100, 100))
    End Sub

    Private Sub LargeMenuItem_Click(sender As Object, e As EventArgs) Handles LargeMenuItem.Click
        SmallMenuItem.Checked = False
        MediumMenuItem.Checked = False
        LargeMenuItem.Checked = True
        OriginalToolStripMenuItem.Checked = False
        ImageSearchResultControl.SetResultItemSize(New Size(140, 140))
    End Sub

    Private Sub OriginalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OriginalToolStripMenuItem.Click
        SmallMenuItem.Checked = False
        MediumMenuItem.Checked = False
        LargeMenuItem.Checked = False
        OriginalToolStripMenuItem.Checked = True
        ' Original passes Size.Empty instead of a fixed square; the others use 80, 100 and 140
        ' pixels on each side.
        ImageSearchResultControl.SetResultItemSize(Size.Empty)
    End Sub
End Class
