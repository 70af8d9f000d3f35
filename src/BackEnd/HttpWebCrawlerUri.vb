' Extends Uri with the helpers the crawler needs. CleanHost gives a normalized host for comparing
' hosts. The file name and extension come from the unescaped path. Links are classed as crawlable
' documents or images by extension. The constructor rejects strings containing mailto: or
' javascript:. CreateAbsoluteUri resolves a link's text against the page it came from by joining
' strings.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.IO

Namespace BackEnd
  Public Class HttpWebCrawlerUri
    Inherits Uri

#Region "Properties"

    Public ReadOnly Property CleanHost As String

      Get
        Return Me.Host.Replace("www.", String.Empty).ToLower()
      End Get

    End Property

    Public ReadOnly Property IsDocumentLink As Boolean

      Get
        ' A path without an extension, such as /about/, is not a document link.
        Return Not String.IsNullOrEmpty(Me.LinkedDocumentExtension)
      End Get

    End Property

    Public ReadOnly Property LinkedDocumentFileName As String

      Get
        If Me.IsDocumentLink Then
          Return Path.GetFileName(Me.GetComponents(UriComponents.Path, UriFormat.Unescaped))
        Else
          Return String.Empty
        End If
      End Get

    End Property

    Public ReadOnly Property LinkedDocumentExtension As String

      Get
        Return Path.GetExtension(Me.GetComponents(UriComponents.Path, UriFormat.Unescaped))
      End Get

    End Property

    Public ReadOnly Property IsCrawlableDocumentLink As Boolean

      Get
        ' Extensionless paths count as crawlable; .jpg is rejected and .html accepted, compared in
        ' lower case.
        If Me.IsDocumentLink Then
          Dim targetExts As New List(Of String)(
          New String() {".htm", ".html", ".css", ".asp", ".php", ".cgi", ".js", ".rss"})
          'don´t crawl images, let them be
          If targetExts.IndexOf(Me.LinkedDocumentExtension.ToLower()) = -1 Then
            Return False
          End If
        End If
        Return True
      End Get

    End Property

    Public Shared ReadOnly Property ImageFileExtensions As String()
      Get
        Return New String() {".gif", ".jpg", ".png", ".bmp"}
      End Get
    End Property

    Public ReadOnly Property IsImageLink As Boolean

      Get
        If (Me.IsDocumentLink AndAlso
            Array.IndexOf(ImageFileExtensions, Me.LinkedDocumentExtension.ToLower()) <> -1) Then
          Return True
        End If

        Return False
      End Get

    End Property

#End Region

#Region "Constructor"

    Public Sub New(ByVal uriStr As String, ByVal uriKind As UriKind)

      MyBase.New(uriStr, uriKind)

      ' The base constructor has already accepted the string; this turns these links into the
      ' UriFormatException that the link scan skips.
      If uriStr.IndexOf("mailto:") <> -1 OrElse uriStr.IndexOf("javascript:") <> -1 Then
        Throw New UriFormatException("Link is a mailto or javascript direction")
      End If

    End Sub

#End Region

#Region "Methods"

#Region "StripDocumentFileName"

    Public Function StripDocumentFileName() As HttpWebCrawlerUri

      If Not Me.IsDocumentLink Then Throw New InvalidOperationException("URI is no document link")

      Return New HttpWebCrawlerUri(
        Me.GetComponents(UriComponents.Scheme Or UriComponents.Host Or UriComponents.Port Or UriComponents.Path, UriFormat.Unescaped).Replace(Me.LinkedDocumentFileName, String.Empty),
            UriKind.RelativeOrAbsolute)

    End Function

#End Region

#Region "CreateAbsoluteUri"

    Public Shared Function CreateAbsoluteUri(ByVal uriStr As String, ByVal rootUri As HttpWebCrawlerUri) As HttpWebCrawlerUri

      Dim relUri As New HttpWebCrawlerUri(uriStr, UriKind.RelativeOrAbsolute)
      Return relUri.CreateAbsoluteUri(rootUri)

    End Function

    Public Function CreateAbsoluteUri(ByVal rootUri As HttpWebCrawlerUri) As HttpWebCrawlerUri

      'if this is void because it´s absolute all fine
      If Me.IsAbsoluteUri Then Return Me

      'if rootUri is not absolute throw error
      If Not rootUri.IsAbsoluteUri Then Throw New ArgumentException("URI has to be absolute")

      ' The page's own file name is removed so relative links resolve against its folder.
      If rootUri.IsDocumentLink Then
        rootUri = rootUri.StripDocumentFileName()
      End If

      Dim absoluteUriStr As String
      If Me.OriginalString.IndexOf("/") = 0 Then
        absoluteUriStr = rootUri.GetComponents(UriComponents.Scheme Or UriComponents.Host Or UriComponents.Port, UriFormat.Unescaped) + Me.OriginalString
      Else
        absoluteUriStr = rootUri.GetComponents(UriComponents.Scheme Or UriComponents.Host Or UriComponents.Port Or UriComponents.Path, UriFormat.Unescaped) + "./" + Me.OriginalString
      End If
      Return New HttpWebCrawlerUri(absoluteUriStr, UriKind.Absolute)

    End Function

#End Region

#End Region

  End Class
End Namespace
