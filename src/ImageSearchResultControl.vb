Imports System.ComponentModel
Imports System.IO
Imports SiteJuicerNET.BackEnd

''' <summary>
''' Shows the images a crawl finds, one PictureBox each, whose Tag holds the image's address. An
''' item's Image stays Nothing until its load has finished.
''' </summary>
Public Class ImageSearchResultControl

    Private WithEvents _crawler As New HttpWebCrawler()
    Private WithEvents _waitForm As SearchUrlWaitForm
    Private _crawlerException As Exception
    Private _resultItemSize As Size = Size.Empty
    ''' <summary>
    ''' Items that clean-ups removed, kept aside for RestoreResults.
    ''' </summary>
    Private _removedItems As New List(Of PictureBox)

    Public ReadOnly Property ImageCount As Integer
        Get
            Return ResultFlowLayoutPanel.Controls.Count
        End Get
    End Property

    Public ReadOnly Property ImagesToLoad As Integer
        Get
            Return ResultItems.Count(Function(item) item.Image Is Nothing)
        End Get
    End Property

    Public ReadOnly Property Extensions As String()
        Get
            Return ResultItems.Select(AddressOf ItemExtension).Distinct().ToArray()
        End Get
    End Property

    Public ReadOnly Property Hosts As String()
        Get
            Return ResultItems.Select(AddressOf ItemHost).Distinct().ToArray()
        End Get
    End Property

    Public ReadOnly Property IsRestorable As Boolean
        Get
            Return _removedItems.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' A copy, so items can be removed while it is walked.
    ''' </summary>
    Private ReadOnly Property ResultItems As PictureBox()
        Get
            Return ResultFlowLayoutPanel.Controls.Cast(Of PictureBox)().ToArray()
        End Get
    End Property

    Private Shared Function ItemUri(item As PictureBox) As HttpWebCrawlerUri
        Return DirectCast(item.Tag, HttpWebCrawlerUri)
    End Function

    Private Shared Function ItemExtension(item As PictureBox) As String
        Return ItemUri(item).LinkedDocumentExtension.ToLower()
    End Function

    Private Shared Function ItemHost(item As PictureBox) As String
        Return ItemUri(item).CleanHost
    End Function

    ''' <summary>
    ''' Crawls from url, showing the wait form until the crawl has finished, and adds each image
    ''' found to the results. Throws the exception the crawl finished with, if any.
    ''' </summary>
    Public Sub SearchUrl(url As String, hostDepth As Integer, singleDocumentMode As Boolean)
        _crawlerException = Nothing
        _waitForm = New SearchUrlWaitForm()
        _crawler.StartCrawler(New HttpWebCrawlerUri(url, UriKind.Absolute), hostDepth, singleDocumentMode)

        ' Returns once Crawler_Finish has closed the wait form.
        _waitForm.ShowDialog(Me)
        _waitForm.Dispose()

        If _crawlerException IsNot Nothing Then Throw _crawlerException
    End Sub

    ' The crawler raises its events on its own thread; each handler hands the work to the UI
    ' thread, in the order the events came.
    Private Sub Crawler_CrawlUri(targetUri As HttpWebCrawlerUri) Handles _crawler.CrawlUri
        BeginInvoke(New Action(Sub() _waitForm.CurrentTask = targetUri.ToString()))
    End Sub

    Private Sub Crawler_NewNonCrawlableUriFound(newUri As HttpWebCrawlerUri) Handles _crawler.NewNonCrawlableUriFound
        If newUri.IsImageLink Then BeginInvoke(New Action(Sub() AddResultItem(newUri)))
    End Sub

    Private Sub Crawler_Finish(ex As Exception) Handles _crawler.Finish
        BeginInvoke(New Action(Sub()
                                   _crawlerException = ex
                                   _waitForm.AuthorizedClose()
                               End Sub))
    End Sub

    Private Sub WaitForm_UserCancelRequest() Handles _waitForm.UserCancelRequest
        ' The crawl ends after the current page; what was found so far stays.
        _crawler.StopCrawler()
    End Sub

    Private Sub AddResultItem(imageUri As HttpWebCrawlerUri)
        Dim item As New PictureBox()
        item.Tag = imageUri
        item.InitialImage = Nothing
        item.ErrorImage = Nothing
        SetItemSize(item)
        AddHandler item.LoadCompleted, AddressOf ResultItem_LoadCompleted
        ResultFlowLayoutPanel.Controls.Add(item)
        item.LoadAsync(imageUri.AbsoluteUri)
    End Sub

    Private Sub ResultItem_LoadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        ' An image that fails to load is dropped from the results.
        If e.Error IsNot Nothing Then
            Dim item As PictureBox = DirectCast(sender, PictureBox)
            _removedItems.Remove(item)
            item.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Size.Empty shows the images at their original size.
    ''' </summary>
    Public Sub SetResultItemSize(size As Size)
        _resultItemSize = size
        For Each item As PictureBox In ResultItems.Concat(_removedItems)
            SetItemSize(item)
        Next
    End Sub

    Private Sub SetItemSize(item As PictureBox)
        If _resultItemSize.IsEmpty Then
            item.SizeMode = PictureBoxSizeMode.AutoSize
        Else
            item.SizeMode = PictureBoxSizeMode.Zoom
            item.Size = _resultItemSize
        End If
    End Sub

    ''' <summary>
    ''' Asks first when there is anything to clear; returns False when the user says No.
    ''' </summary>
    Public Function Clear() As Boolean
        If ImageCount > 0 OrElse IsRestorable Then
            If MessageBox.Show("Do you want to clear the search results?", ParentForm.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        For Each item As PictureBox In ResultItems.Concat(_removedItems)
            item.CancelAsync()
            item.Dispose()
        Next
        _removedItems.Clear()
        Return True
    End Function

    ''' <summary>
    ''' Images still loading have no dimensions yet and stay.
    ''' </summary>
    Public Sub CleanUpDimensions(width As Integer, height As Integer, matchOperator As DimensionMatchOperator)
        For Each item As PictureBox In ResultItems
            If item.Image Is Nothing Then Continue For

            If (matchOperator = DimensionMatchOperator.SmallerThan AndAlso (item.Image.Width < width OrElse item.Image.Height < height)) OrElse
               (matchOperator = DimensionMatchOperator.GreaterThan AndAlso (item.Image.Width > width OrElse item.Image.Height > height)) Then
                RemoveResultItem(item)
            End If
        Next
    End Sub

    Public Sub CleanUpExtensions(extensions As String(), matchOperator As MatchOperator)
        CleanUp(extensions, matchOperator, AddressOf ItemExtension)
    End Sub

    Public Sub CleanUpHosts(hosts As String(), matchOperator As MatchOperator)
        CleanUp(hosts, matchOperator, AddressOf ItemHost)
    End Sub

    ''' <summary>
    ''' Equal removes the items whose value is among values, NotEqual those whose value is not.
    ''' </summary>
    Private Sub CleanUp(values As String(), matchOperator As MatchOperator, itemValue As Func(Of PictureBox, String))
        For Each item As PictureBox In ResultItems
            If (Array.IndexOf(values, itemValue(item)) <> -1) = (matchOperator = MatchOperator.Equal) Then
                RemoveResultItem(item)
            End If
        Next
    End Sub

    Private Sub RemoveResultItem(item As PictureBox)
        ResultFlowLayoutPanel.Controls.Remove(item)
        _removedItems.Add(item)
    End Sub

    Public Sub RestoreResults()
        ResultFlowLayoutPanel.Controls.AddRange(_removedItems.ToArray())
        _removedItems.Clear()
    End Sub

    ''' <summary>
    ''' Writes each loaded image as baseFilename, a running number and its extension; a Nothing
    ''' baseFilename names each by its host and "_". Cancel on an existing file stops the save with
    ''' an OperationCanceledException.
    ''' </summary>
    Public Sub SaveTo(destinationFolder As String, baseFilename As String)
        Dim number As Integer = 0

        For Each item As PictureBox In ResultItems
            If item.Image Is Nothing Then Continue For

            number += 1
            Dim filePath As String = Path.Combine(destinationFolder, If(baseFilename, ItemHost(item) & "_") & number.ToString() & ItemUri(item).LinkedDocumentExtension)

            If File.Exists(filePath) Then
                Select Case MessageBox.Show("The file " & filePath & " already exists." & vbNewLine & vbNewLine & "Do you want to overwrite it?", ParentForm.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                    Case Windows.Forms.DialogResult.No
                        Continue For
                    Case Windows.Forms.DialogResult.Cancel
                        Throw New OperationCanceledException()
                End Select
            End If

            item.Image.Save(filePath)
        Next
    End Sub
End Class
