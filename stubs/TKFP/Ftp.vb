' Stand-in for the TKFP ("toolkit-pro for .NET") FTP client, an outside library that can't be
' had here. Only the members that lordatix.hs_ftp calls; the FTP work goes through
' System.Net.FtpWebRequest. Permissions are kept on the object only (FtpWebRequest has no
' SITE CHMOD).
Imports System.IO
Imports System.Net

Namespace TKFP.Net
    Public Enum ConnectionModes
        Active
        Passive
    End Enum

    Public Enum ListType
        Normal
        All
    End Enum

    Public Enum TransferTypes
        Binary
        Ascii
    End Enum

    Public Class BasicFtpLogon
        Public ReadOnly Property UserName As String
        Public ReadOnly Property Password As String
        Public Sub New(ByVal id As String, ByVal pass As String)
            UserName = id
            Password = pass
        End Sub
    End Class

    Public Class FtpClient
        Public ReadOnly Property Logon As BasicFtpLogon
        Public ReadOnly Property Host As String
        Public ReadOnly Property Port As Integer
        Public Property ConnectionMode As ConnectionModes = ConnectionModes.Active
        Public Property ListType As ListType = ListType.Normal
        Public Property ListDataLoader As TKFP.IO.ListDataLoader = New TKFP.IO.UnixListDataLoader

        Public Sub New(ByVal logon As BasicFtpLogon, ByVal host As String, ByVal port As Integer)
            Me.Logon = logon
            Me.Host = host
            Me.Port = port
        End Sub

        Friend Function Request(ByVal path As String, ByVal method As String) As FtpWebRequest
            If Not path.StartsWith("/") Then path = "/" & path
            Dim req = CType(WebRequest.Create("ftp://" & Host & ":" & Port & path), FtpWebRequest)
            req.Credentials = New NetworkCredential(Logon.UserName, Logon.Password)
            req.UsePassive = (ConnectionMode = ConnectionModes.Passive)
            req.Method = method
            req.KeepAlive = False
            Return req
        End Function

        ''' <summary>Logs in (a listing of the root); False when the server refuses.</summary>
        Public Function Connect() As Boolean
            Try
                Using res = Request("/", WebRequestMethods.Ftp.ListDirectory).GetResponse()
                End Using
                Return True
            Catch ex As WebException
                Return False
            End Try
        End Function

        Public Sub Close()
        End Sub
    End Class
End Namespace

Namespace TKFP.IO
    Public Enum PermissionFlag
        None = 0
        Read = 4
        ReadWrite = 6
    End Enum

    Public Class Permission
        Public ReadOnly Property Owner As PermissionFlag
        Public ReadOnly Property Group As PermissionFlag
        Public ReadOnly Property Other As PermissionFlag
        Public Sub New(ByVal owner As PermissionFlag, ByVal group As PermissionFlag, ByVal other As PermissionFlag)
            Me.Owner = owner
            Me.Group = group
            Me.Other = other
        End Sub
    End Class

    ''' <summary>One entry of a directory listing: its name and whether it is a folder.</summary>
    Public MustInherit Class ListDataLoader
        Public MustOverride Function Parse(ByVal line As String, ByRef name As String, ByRef isDir As Boolean) As Boolean
    End Class

    ''' <summary>"drwxr-xr-x 2 user group 4096 Jan 1 00:00 name"</summary>
    Public Class UnixListDataLoader
        Inherits ListDataLoader
        Public Overrides Function Parse(ByVal line As String, ByRef name As String, ByRef isDir As Boolean) As Boolean
            Dim m = Text.RegularExpressions.Regex.Match(line, "^([\-dl])\S*\s+\S+\s+\S+\s+\S+\s+\d+\s+\S+\s+\S+\s+\S+\s(.+)$")
            If Not m.Success Then Return False
            isDir = m.Groups(1).Value = "d"
            name = m.Groups(2).Value
            Return True
        End Function
    End Class

    ''' <summary>"01-01-24  12:00AM  &lt;DIR&gt;  name" or "... 1234 name"</summary>
    Public Class MsdosListDataLoader
        Inherits ListDataLoader
        Public Overrides Function Parse(ByVal line As String, ByRef name As String, ByRef isDir As Boolean) As Boolean
            Dim m = Text.RegularExpressions.Regex.Match(line, "^\S+\s+\S+\s+(<DIR>|\d+)\s+(.+)$")
            If Not m.Success Then Return False
            isDir = m.Groups(1).Value = "<DIR>"
            name = m.Groups(2).Value
            Return True
        End Function
    End Class

    Public Class DirectoryInfo
        Public ReadOnly Property FtpClient As TKFP.Net.FtpClient
        Public ReadOnly Property Path As String
        Public Sub New(ByVal client As TKFP.Net.FtpClient, ByVal path As String)
            FtpClient = client
            Me.Path = path
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return Path.TrimEnd("/"c).Split("/"c).Last()
            End Get
        End Property

        Private Function List() As List(Of Tuple(Of String, Boolean))
            Dim result As New List(Of Tuple(Of String, Boolean))
            Using res = FtpClient.Request(Path, System.Net.WebRequestMethods.Ftp.ListDirectoryDetails).GetResponse()
                Using sr As New StreamReader(res.GetResponseStream())
                    Dim line As String = sr.ReadLine()
                    While line IsNot Nothing
                        Dim n As String = Nothing, d As Boolean
                        If FtpClient.ListDataLoader.Parse(line, n, d) AndAlso
                           (FtpClient.ListType = TKFP.Net.ListType.All OrElse Not n.StartsWith(".")) AndAlso
                           n <> "." AndAlso n <> ".." Then
                            result.Add(Tuple.Create(n, d))
                        End If
                        line = sr.ReadLine()
                    End While
                End Using
            End Using
            Return result
        End Function

        Private Function Child(ByVal n As String) As String
            Return Path.TrimEnd("/"c) & "/" & n
        End Function

        Public Function GetDirectories() As DirectoryInfo()
            Return List().Where(Function(e) e.Item2).Select(Function(e) New DirectoryInfo(FtpClient, Child(e.Item1))).ToArray()
        End Function

        Public Function GetFiles() As FileInfo()
            Return List().Where(Function(e) Not e.Item2).Select(Function(e) New FileInfo(FtpClient, Child(e.Item1))).ToArray()
        End Function
    End Class

    Public Class FileInfo
        Public ReadOnly Property FtpClient As TKFP.Net.FtpClient
        Public ReadOnly Property Path As String
        Public Property TransferType As TKFP.Net.TransferTypes = TKFP.Net.TransferTypes.Binary
        Public Property Permission As Permission
        Public Sub New(ByVal client As TKFP.Net.FtpClient, ByVal path As String)
            FtpClient = client
            Me.Path = path
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return Path.Split("/"c).Last()
            End Get
        End Property

        ''' <summary>Uploads the local file to this remote path.</summary>
        Public Sub ReadFrom(ByVal localPath As String)
            Dim req = FtpClient.Request(Path, System.Net.WebRequestMethods.Ftp.UploadFile)
            req.UseBinary = (TransferType = TKFP.Net.TransferTypes.Binary)
            Dim data = System.IO.File.ReadAllBytes(localPath)
            Using s = req.GetRequestStream()
                s.Write(data, 0, data.Length)
            End Using
            Using res = req.GetResponse()
            End Using
        End Sub
    End Class
End Namespace
