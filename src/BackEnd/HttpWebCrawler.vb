' Crawls a site breadth-first on a background thread, starting from one absolute URI. Each
' dequeued URI not yet in the history is fetched, and its text is scanned with four regexes for
' src, href, action and url( targets, which are resolved against the fetched page. New hosts are
' admitted until the host list holds maxHostDepth+1 entries. Links on admitted hosts are queued if
' crawlable, or only recorded if not. Events report each step, and Finish reports the end of the
' crawl or the exception that ended it. The queue, the history lists and the abort flag are shared
' by the caller and the worker, and StartCrawler resets them.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Text.RegularExpressions
Imports SiteJuicerNET.BackEnd.Exceptions

Namespace BackEnd
  Public Class HttpWebCrawler

#Region "Events"

#Region "CrawlUri"

    Public Event CrawlUri(ByVal targetUri As HttpWebCrawlerUri)

#End Region

#Region "ProcessHttpResponse"

    Public Event ProcessHttpResponse(ByVal requestUri As HttpWebCrawlerUri, ByVal responseStr As String)

#End Region

#Region "NewHostFound"

    Public Event NewHostFound(ByVal newHostStr As String)

#End Region

#Region "NewCrawlableUriFound"

    Public Event NewCrawlableUriFound(ByVal newUri As HttpWebCrawlerUri)

#End Region

#Region "NewNonCrawlableUriFound"

    Public Event NewNonCrawlableUriFound(ByVal newUri As HttpWebCrawlerUri)

#End Region

#Region "Finish"

    Public Event Finish(ByVal ex As Exception)

#End Region

#End Region

#Region "Properties"

    Public ReadOnly Property IsCrawling As Boolean

      Get
        Return Not (_crawlerThread Is Nothing)
      End Get

    End Property

#End Region

#Region "Fields"

    Private _maxHostDepth As Integer
    Private _singleDocumentMode As Boolean
    Private _uriQueue As New Queue(Of HttpWebCrawlerUri)()
    Private _uriHistory As New List(Of HttpWebCrawlerUri)()
    Private _hostHistory As New List(Of String)()

    ''' <summary>
    ''' Set from StartCrawler until OnFinish or StopCrawler(False) clears it; IsCrawling reports
    ''' exactly this.
    ''' </summary>
    Private _crawlerThread As Thread = Nothing
    ''' <summary>
    ''' The worker that StopCrawler(False) let go; it may still be on its last page.
    ''' </summary>
    Private _stoppedCrawlerThread As Thread = Nothing
    ''' <summary>
    ''' The worker reads this only between pages, so a stop takes effect after the current fetch and
    ''' its link scan.
    ''' </summary>
    Private _safeThreadAbort As Boolean = False

    ''' <summary>
    ''' Group 2 captures the value up to the closing quote or line end, or up to ")" for url(; only
    ''' double-quoted attributes match, so href="a.html" yields a.html.
    ''' </summary>
    Private _uriSearchExpressions As Regex() = New Regex() {
                               New Regex("(src="")([^""\r\n]*)", RegexOptions.IgnoreCase),
                               New Regex("(href="")([^""\r\n]*)", RegexOptions.IgnoreCase),
                               New Regex("(action="")([^""\r\n]*)", RegexOptions.IgnoreCase),
                               New Regex("(url\()([^\)\r\n]*)", RegexOptions.IgnoreCase)
                             }

#End Region

#Region "Methods"

#Region "StartCrawler"

    Public Sub StartCrawler(ByVal startUri As HttpWebCrawlerUri,
                            Optional ByVal maxHostDepth As Integer = 0,
                            Optional ByVal singleDocumentMode As Boolean = False)

      If IsCrawling Then Throw New InvalidOperationException("Crawler was allready started")
      If Not startUri.IsAbsoluteUri Then Throw New UriFormatException("URI has to be absolute")
      If maxHostDepth < 0 Then Throw New ArgumentOutOfRangeException("Host depth can not have a negative amount")
      ' A worker stopped without the finish event has to end before its queue and lists are reset,
      ' or it would go on crawling beside the new one.
      If Not _stoppedCrawlerThread Is Nothing Then _stoppedCrawlerThread.Join()

      'prepare the crawler context
      _maxHostDepth = maxHostDepth
      _singleDocumentMode = singleDocumentMode
      _uriQueue.Clear()
      _uriQueue.Enqueue(startUri)
      _uriHistory.Clear()
      _hostHistory.Clear()
      ' The start host seeds the host list and counts towards the depth limit.
      _hostHistory.Add(startUri.CleanHost)

      'start the crawler in it's own thread
      _safeThreadAbort = False
      _crawlerThread = New Thread(New ThreadStart(AddressOf CrawlerThreadProc))
      _crawlerThread.Start()

    End Sub

#End Region

#Region "StopCrawler"

    Public Sub StopCrawler(Optional ByVal raiseFinishEvent As Boolean = True)

      ' With the default True, the worker ends its loop, and its own OnFinish raises Finish.
      _safeThreadAbort = True

      ' With False, IsCrawling turns false at once and OnFinish finds no thread, so Finish is
      ' never raised for this crawl; the next StartCrawler waits for the worker to end.
      If Not raiseFinishEvent Then
        If Not _crawlerThread Is Nothing Then _stoppedCrawlerThread = _crawlerThread
        _crawlerThread = Nothing
      End If

    End Sub

#End Region

#Region "CrawlerThreadProc"

    Private Sub CrawlerThreadProc()

      Try
        While Not _safeThreadAbort AndAlso _uriQueue.Count > 0
          Dim requestUri As HttpWebCrawlerUri = _uriQueue.Dequeue()
          ' Crawlable links are not added to the history when found, so the same URI can be queued
          ' twice; this check fetches it only once.
          If _uriHistory.IndexOf(requestUri) = -1 Then
            _uriHistory.Add(requestUri)
            OnCrawlUri(requestUri)
          End If
          ' Only the first dequeued URI is fetched; the links found on it are still reported
          ' through the events.
          If _singleDocumentMode Then Exit While
        End While
      Catch ex As Exception
        ' Execution falls through to the second OnFinish call, which finds no thread and raises
        ' nothing more.
        OnFinish(ex)
      End Try

      OnFinish(Nothing)

    End Sub

#End Region

#Region "OnCrawlUri"

    Protected Sub OnCrawlUri(ByVal targetUri As HttpWebCrawlerUri)

      'raise event
      RaiseEvent CrawlUri(targetUri)

      'crawl operation
      Try

        Dim responseStr As String

        'fetch the file into a string
        Dim request As HttpWebRequest = DirectCast(WebRequest.Create(targetUri), HttpWebRequest)
        ' The whole response body is read as text, whatever its content type.
        Using sr As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
          responseStr = sr.ReadToEnd()
        End Using

        'process the html
        OnProcessHttpResponse(targetUri, responseStr)

      Catch wex As WebException
        ' The history holds only the start URI while that URI is being fetched, so only its
        ' failure ends the crawl, and it does so through Finish; later web errors skip the page.
        If _uriHistory.Count = 1 Then
          Throw New StartUriWebException(wex)
        End If
      Catch nsex As NotSupportedException
      Catch ex As Exception
        Throw ex
      End Try

    End Sub

#End Region

#Region "OnProcessHttpResponse"

    Protected Sub OnProcessHttpResponse(ByVal requestUri As HttpWebCrawlerUri, ByVal responseStr As String)

      'raise event
      RaiseEvent ProcessHttpResponse(requestUri, responseStr)

      'search for links
      Dim foundUri As HttpWebCrawlerUri
      For Each expr As Regex In _uriSearchExpressions
        For Each matchLink As Match In expr.Matches(responseStr)
          Try
            'if absolute uri is needed and not given create it
            foundUri = HttpWebCrawlerUri.CreateAbsoluteUri(matchLink.Groups.Item(2).Value, requestUri)
            ' Example: with maxHostDepth 0 the list stays at the start host alone; with 1 the
            ' first other host found is admitted and later ones are not.
            If _hostHistory.IndexOf(foundUri.CleanHost) = -1 AndAlso _hostHistory.Count < _maxHostDepth + 1 Then
              OnNewHostFound(foundUri.CleanHost)
            End If
            ' Links on hosts that were never admitted are dropped here without any event.
            If _hostHistory.IndexOf(foundUri.CleanHost) <> -1 AndAlso _uriHistory.IndexOf(foundUri) = -1 Then
              If foundUri.IsCrawlableDocumentLink Then
                OnNewCrawlableUriFound(foundUri)
              Else
                OnNewNonCrawlableUriFound(foundUri)
              End If
            End If
          Catch ufex As UriFormatException
            'line is canceled, url is not convertable yet (maybe)
          Catch aex As ArgumentException
            'line canceled, can be document (param=keys(0)) in js function
          Catch ex As Exception
            Throw ex
          End Try
        Next
      Next

    End Sub

#End Region

#Region "OnNewHostFound"

    Protected Sub OnNewHostFound(ByVal newHostStr As String)

      _hostHistory.Add(newHostStr)
      'raise event
      RaiseEvent NewHostFound(newHostStr)

    End Sub

#End Region

#Region "OnNewCrawlableUriFound"

    Protected Sub OnNewCrawlableUriFound(ByVal newUri As HttpWebCrawlerUri)

      ' Queued without a history entry; the dequeue check in CrawlerThreadProc removes duplicates.
      _uriQueue.Enqueue(newUri)
      'raise event
      RaiseEvent NewCrawlableUriFound(newUri)

    End Sub

#End Region

#Region "OnNewNonCrawlableUriFound"

    Protected Sub OnNewNonCrawlableUriFound(ByVal newUri As HttpWebCrawlerUri)

      ' Non-crawlable links go straight into the history, since they are never fetched, and a
      ' repeat find is then ignored.
      _uriHistory.Add(newUri)
      'raise event
      RaiseEvent NewNonCrawlableUriFound(newUri)

    End Sub

#End Region

#Region "OnFinish"

    Protected Sub OnFinish(ByVal ex As Exception)

      ' Clearing the thread first makes Finish fire at most once per crawl, and never after
      ' StopCrawler(False).
      If Not _crawlerThread Is Nothing Then
        _crawlerThread = Nothing
        'raise event
        RaiseEvent Finish(ex)
      End If

    End Sub

#End Region

#End Region

  End Class
End Namespace
