' Lists the files directly inside a folder and returns their full paths as one comma-separated
' string, optionally keeping only paths that contain given substrings. The match text is split on
' "+" into words, and only the length of match_word_position, not its values, decides how many
' leading words are tested. A comma is added for every file after the first before any test runs,
' so the result keeps one slot per file, empty for each rejected one. A folder with no files
' returns Nothing, since the result is only assigned inside the loop.
Imports System.Text.RegularExpressions

Public Class hs_getFileName

    ''' <summary>
    ''' フォルダーよりMatch条件と_ex(exepted)条件でマッチング
    ''' </summary>
    ''' <param name="target">ターゲットフォルダー</param>
    ''' <param name="match">任意の一箇所のマッチング条件を示す文字列(ビルトインプロパティを使う場合ビルトインプロパティの２つ位置に設定)</param>
    ''' <param name="exep">マッチング除外ワード</param>
    ''' <param name="match_word_position">マッチングワードが複合の時と表す「+」で示された箇所をint型配列の当該箇所に設定</param>
    ''' <returns>target下のマッチングファイルのパス</returns>
    ''' <remarks></remarks>
    Public Shared Function get_fileOKNG(ByVal target As String, ByVal match As String, ByVal exep As String, ByVal match_word_position() As Integer) As String
        Dim str_day_OK, out_put_file() As String
        ' For example match "abc+.csv" gives the words "abc" and ".csv"; with a two-element
        ' match_word_position both must appear in the path.
        Dim match_word() As String = Split(match, "+")

        ' Paths come back prefixed with target, so the substring tests below also see folder
        ' names, and Contains is case-sensitive.
        out_put_file = IO.Directory.GetFiles(target, "*")

        For i1 As Integer = 0 To UBound(out_put_file)

            If i1 = 0 Then str_day_OK = "" Else str_day_OK = str_day_OK & ","
            If match_word_position.Length > 1 Then
                ' Words 0 to n-2, where n is match_word_position.Length, must all be present;
                ' jumping to go_n skips the append, but the comma is already written.
                For i2 As Integer = 0 To match_word_position.Length - 2
                    If out_put_file(i1).Contains(match_word(i2)) = False Then
                        GoTo go_n
                    End If
                Next
            End If

            ' Word n-1 is tested here; an empty match_word_position indexes -1, and an array
            ' longer than the word list throws IndexOutOfRangeException.
            If out_put_file(i1).Contains(match_word(match_word_position.Length - 1)) = False Then
                GoTo go_n
            End If

            ' The exclusion is one plain substring, not split on "+", and is ignored when empty.
            If exep <> "" Then
                If out_put_file(i1).Contains(exep) = True Then
                    GoTo go_n
                End If
            End If
            ' Example: files abc1.csv, x.txt and abc2.csv give "…\abc1.csv,,…\abc2.csv", with the
            ' middle slot empty.
            str_day_OK = str_day_OK & out_put_file(i1)
go_n:
        Next
        Return (str_day_OK)
    End Function
    ''' <summary>
    ''' フォルダーよりMatch条件でマッチング
    ''' </summary>
    ''' <param name="target">ターゲットフォルダー</param>
    ''' <param name="match">任意の一箇所のマッチング条件を示す文字列</param>
    ''' <param name="match_word_position">マッチングワードが複合の時と表す「+」で示された箇所をint型配列の当該箇所に設定</param>
    ''' <returns>target下のマッチングファイルのパス</returns>
    ''' <remarks></remarks>
    Public Shared Function get_fileOK(ByVal target As String, ByVal match As String, ByVal match_word_position() As Integer) As String
        Dim str_day_OK, out_put_file() As String
        Dim match_word() As String = Split(match, "+")

        out_put_file = IO.Directory.GetFiles(target, "*")

        For i1 As Integer = 0 To UBound(out_put_file)

            If i1 = 0 Then str_day_OK = "" Else str_day_OK = str_day_OK & ","
            ' Same word tests as get_fileOKNG, without the exclusion check.
            If match_word_position.Length > 1 Then
                For i2 As Integer = 0 To match_word_position.Length - 2
                    If out_put_file(i1).Contains(match_word(i2)) = False Then
                        GoTo go_n
                    End If
                Next
            End If

            If out_put_file(i1).Contains(match_word(match_word_position.Length - 1)) = False Then
                GoTo go_n
            End If

            str_day_OK = str_day_OK & out_put_file(i1)
go_n:
        Next
        Return (str_day_OK)
    End Function
    ''' <summary>
    ''' フォルダーより全てのファイルを返す
    ''' </summary>
    ''' <param name="target"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function get_fileOK(target As String) As String
        Dim str_day_OK, out_put_file() As String


        out_put_file = IO.Directory.GetFiles(target, "*")

        ' Every file is appended, so this string has no empty slots.
        For i1 As Integer = 0 To UBound(out_put_file)

            If i1 = 0 Then str_day_OK = "" Else str_day_OK = str_day_OK & ","
            str_day_OK = str_day_OK & out_put_file(i1)

        Next
        Return (str_day_OK)
    End Function

End Class
