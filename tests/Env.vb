Imports lordatix

''' <summary>Connections, settings and mailboxes of the test machine.</summary>
Public Module Env
    Public ReadOnly LocalDb As String = System.Configuration.ConfigurationManager.ConnectionStrings("ORDER_ANALYSIS_SYSTEM.My.MySettings.CONSTRING_LOCALDB").ConnectionString
    Public ReadOnly RemDb As String = ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.CONSTRING_REMDB

    Public Function Local(ByVal sql As String) As Integer
        Using c As New hs_sql_ins_var(LocalDb)
            c.sql(sql)
        End Using
        Return 0
    End Function

    Public Function LocalRows(ByVal table As String, ByVal cols As String(), Optional ByVal where As String = "") As String(,)
        Using c As New hs_sql_ins_var(LocalDb)
            Return c.sql_dr_return(table, cols, where)
        End Using
    End Function

    Public Function Remote(ByVal sql As String) As Integer
        Using c As New hs_mySql_ins_var(RemDb)
            c.sql(sql)
        End Using
        Return 0
    End Function

    ''' <summary>Mails delivered to an address by the local mail server (maildir new/ and cur/).</summary>
    Public Function Maildir(ByVal address As String) As List(Of String)
        Dim p = address.Split("@"c)
        Dim dir = IO.Path.Combine("/var/mail/vhosts", p(1), p(0))
        Dim res As New List(Of String)
        For Each sd In {"new", "cur"}
            Dim d = IO.Path.Combine(dir, sd)
            If IO.Directory.Exists(d) Then res.AddRange(IO.Directory.GetFiles(d).Select(Function(f) IO.File.ReadAllText(f)))
        Next
        Return res
    End Function

    Public Sub ClearMaildir(ByVal address As String)
        Dim p = address.Split("@"c)
        Dim dir = IO.Path.Combine("/var/mail/vhosts", p(1), p(0))
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
    End Sub

    ''' <summary>Decodes a stored mail (headers and body) to text.</summary>
    Public Function MailText(ByVal raw As String) As String
        Dim m = MimeKit.MimeMessage.Load(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes(raw)))
        Return m.Subject & vbLf & m.TextBody
    End Function
End Module
