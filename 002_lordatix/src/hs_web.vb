''' <summary>
''' Shared helpers for URL encoding and decoding in a named character encoding, UTF-8 by default,
''' and for downloading a URL to a file. getWebFile reports failure by returning False rather than
''' throwing, so callers must check its result.
''' </summary>
Public Class hs_web
    Public Shared Function getUrlEnc(ByVal encWard As String, Optional ByVal encString As String = "UTF-8") As String
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(encString)
        Return System.Web.HttpUtility.UrlEncode(encWard, enc)
    End Function
    Public Shared Function getUrlDec(ByVal decWard As String, Optional ByVal encString As String = "UTF-8") As String
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(encString)
        Return System.Web.HttpUtility.UrlDecode(decWard, enc)
    End Function
    Public Shared Function getWebFile(ByVal downLodeFullPath As String, ByVal hozonFullPath As String, Optional ByVal id As String = "", Optional ByVal pass As String = "", Optional ByVal timeOut As Integer = 60000, Optional ByVal showWindow As Boolean = True) As Boolean
        Try
            ' The True argument overwrites any existing file at hozonFullPath. When showWindow is
            ' True a progress dialog appears; cancelling it throws, and that also ends as False.
            My.Computer.Network.DownloadFile(downLodeFullPath, hozonFullPath, id, pass, showWindow, timeOut, True, FileIO.UICancelOption.ThrowException)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
End Class
