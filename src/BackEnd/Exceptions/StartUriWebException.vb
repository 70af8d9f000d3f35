' Wraps a WebException raised while fetching the start URI, keeping its message and holding it as
' the inner exception.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.Net

Namespace BackEnd.Exceptions
  Public Class StartUriWebException
    Inherits Exception

#Region "Costructors"

    Public Sub New(ByVal webEx As WebException)
      MyBase.New(webEx.Message, webEx)
    End Sub

#End Region

  End Class
End Namespace
