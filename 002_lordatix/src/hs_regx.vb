Imports System.Text.RegularExpressions

Public Class hs_regx

    ''' <summary>
    ''' テキストからマッチしたのを返す。
    ''' </summary>
    Public Shared Function maches(ByVal sorce As String, ByVal regx As String, Optional opti As System.Text.RegularExpressions.RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Compiled) As Dictionary(Of String, String)

        ' Keys are match start offsets turned into text, so "abcab" with pattern "ab" gives {"0":
        ' "ab", "3": "ab"}.
        Dim mc As Match = Regex.Match(sorce, regx, opti)
        Dim retnD As New Dictionary(Of String, String)
        While mc.Success
            ' Two matches starting at the same offset share one key, so the later one replaces the
            ' earlier.
            retnD(mc.Index) = mc.Value
            mc = mc.NextMatch
        End While
        Return retnD
    End Function

    ''' <summary>
    ''' テキストからマッチしたのを返す。 第２引数に正規表現を書く。
    ''' </summary>
    Public Shared Function maches_all_list(ByVal sorce As String, ByVal regx As String, Optional opti As System.Text.RegularExpressions.RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Compiled) As List(Of String)

        Dim mc As Match = Regex.Match(sorce, regx, opti)
        Dim retnD As New List(Of String)
        While mc.Success
            retnD.Add(mc.Value)
            mc = mc.NextMatch
        End While
        Return retnD
    End Function

    ''' <summary>
    ''' テキストからマッチしたのを返す。 第２引数に正規表現を書く。
    ''' </summary>
    Public Shared Function maches_allGroups(ByVal sorce As String, ByVal regx As String, Optional opti As System.Text.RegularExpressions.RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Compiled) As Dictionary(Of String, String)

        Dim mc As Match = Regex.Match(sorce, regx, opti)
        Dim retnD As New Dictionary(Of String, String)
        While mc.Success
            Dim i As Integer = 0
            For i = 0 To mc.Groups.Count - 1
                ' Keyed by the match's offset and the group number: "(a)b" on "ab" gives "0:0" = "ab"
                ' and "0:1" = "a".
                If mc.Groups(i).Success Then retnD(mc.Index & ":" & i) = mc.Groups(i).Value
            Next
            mc = mc.NextMatch
        End While
        Return retnD
    End Function

    ''' <summary>
    ''' テキストからマッチしたグループネームの値を取得する。 第２引数に正規表現を書く。
    ''' </summary>
    Public Shared Function maches_GroupName(ByVal sorce As String, ByVal regx As String, ByVal grouupName As String, Optional opti As System.Text.RegularExpressions.RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Compiled) As String

        Dim mc As Match = Regex.Match(sorce, regx, opti)
        Dim retnD As New Dictionary(Of String, String)

        ' No match gives an empty string, not Nothing. An unknown group name also yields ""
        ' because Groups(name) returns an unsuccessful group.
        If mc.Success = False Then Return ""

        Return mc.Groups(grouupName).Value

    End Function

    ''' <summary>
    ''' テキストからマッチしたグループネームネームの値を全て取得する。 第２引数に正規表現を書く。
    ''' </summary>
    Public Shared Function maches_allGroupName(ByVal sorce As String, ByVal regx As String, ByVal grouupName As String, Optional opti As System.Text.RegularExpressions.RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Compiled) As Dictionary(Of String, String)

        Dim mc As Match = Regex.Match(sorce, regx, opti)
        Dim retnD As New Dictionary(Of String, String)
        While mc.Success

            ' Keyed by the group's own start offset, so the whole match is not stored and only the
            ' named group's text is kept.
            If mc.Groups(grouupName).Success Then retnD(mc.Groups(grouupName).Index) = mc.Groups(grouupName).Value
            mc = mc.NextMatch
        End While
        Return retnD
    End Function
    ''' <summary>
    ''' 正規表現にマッチが行くか。
    ''' </summary>
    Public Shared Function isMaches(ByVal sorce As String, ByVal regx As String, Optional opti As System.Text.RegularExpressions.RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Compiled) As Boolean
        Return Regex.IsMatch(sorce, regx, opti)
    End Function

    ''' <summary>
    ''' 置き換え
    ''' </summary>
    ''' <param name="sorce">置き換え対象</param>
    ''' <param name="regx">元の文字列</param>
    ''' <param name="repPatern">置き換えする文字列</param>
    Public Shared Function replace(ByVal sorce As String, ByVal regx As String, repPatern As String, Optional opti As System.Text.RegularExpressions.RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Compiled) As String
        Return Regex.Replace(sorce, regx, repPatern, opti)
    End Function
End Class
