' Moves table data from SQL Server into XML files and back out of XML, and pulls element text out
' of XML strings. dataset_out_xml and table_out_xml ask the user for a folder, refill DataSet
' tables with select * queries through a SqlDataAdapter on the given connection string, and write
' each table to folder\table.xml with its schema, dataset_out_xml doing so through table_out.
' xmlSerializer and xmlDeSerializer round-trip arrays of T through XmlSerializer. getElement calls
' serchString with a rising occurrence number until it gets the failure text, collecting each
' element's content.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Windows.Forms

Public Class hs_xml

    ''' <summary>
    ''' xmlのファイル名とデータセット（ds）を渡してDB化
    ''' </summary>
    ''' <param name="ds_name_byhs"></param>
    ''' <param name="cn_byhs"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function dataset_out_xml(ByVal ds_name_byhs As DataSet, ByVal cn_byhs As String) As Integer
        Dim myda As System.Data.SqlClient.SqlDataAdapter
        Dim mycn As System.Data.SqlClient.SqlConnection
        Dim myds As DataSet
        Dim i As Integer
        Dim myterourn As String
        Dim out_file_name As String
        ' Any exception in the dialog, the fills or the file writes lands in the Catch and returns
        ' -1; cancelling the dialog skips everything and returns 0.
        Try


            Using fbd As New FolderBrowserDialog()
                '上部に表示する説明テキストを指定する
                fbd.Description = "保存先指定"
                'ルートフォルダを指定する
                'デフォルトでDesktop
                fbd.RootFolder = Environment.SpecialFolder.Desktop
                '初期フォルダを指定する
                'デフォルトでルートフォルダ
                fbd.SelectedPath = "C:\"
                'ダイアログを表示する
                If fbd.ShowDialog() = DialogResult.OK Then
                    'OKボタンがクリックされたとき
                    'ユーザーが選択したフォルダを取得する
                    '例）C:\Windows
                    myds = ds_name_byhs
                    ' The connection is never opened here; SqlDataAdapter.Fill opens and closes a
                    ' closed connection itself.
                    mycn = New System.Data.SqlClient.SqlConnection
                    mycn.ConnectionString = cn_byhs

                    ' Each table name already in the DataSet is sent as the SQL table name; Fill
                    ' adds rows to that table, refreshing matching rows instead when it has a
                    ' primary key.
                    For i = 0 To myds.Tables.Count - 1
                        myterourn = myds.Tables(i).TableName
                        myda = New System.Data.SqlClient.SqlDataAdapter("select * from " & myterourn, mycn)

                        myda.Fill(myds, myterourn)

                    Next i

                    ' Writing runs in a second loop, so a failing fill stops before any file is
                    ' created.
                    For i = 0 To myds.Tables.Count - 1

                        ' Files are named after their tables and replace any existing file of that
                        ' name.
                        out_file_name = fbd.SelectedPath & "\" & myds.Tables(i).TableName & ".xml"
                        'ただし、存在するドライブからパスを指定すること。

                        Call table_out(i, out_file_name, myds)

                    Next i


                End If
            End Using

        Catch ex As Exception
            Return -1
        End Try
        Return 0

    End Function

    ''' <summary>
    ''' Writes table i as UTF-8 XML with an inline schema, so column types survive reading it back
    ''' with ReadXml, and returns i; the False argument makes StreamWriter overwrite an existing
    ''' file.
    ''' </summary>
    Protected Shared Function table_out(ByVal i As Integer, ByVal filePath As String, ByVal ds As DataSet)
        Dim enc As System.Text.Encoding =
            System.Text.Encoding.GetEncoding("shift_jis")
        Dim s As String = ""
        Dim writer As New System.IO.StreamWriter(filePath, False, System.Text.Encoding.UTF8)
        'DataSetの情報書き込み
        'UTF-8でXML書き込み
        ds.Tables(i).WriteXml(writer, System.Data.XmlWriteMode.WriteSchema)
        writer.Close()
        Return i
    End Function

    ''' <summary>
    ''' xmlのファイル名とデータセット（ds）を渡してDB化
    ''' </summary>
    ''' <param name="ds_name_byhs"></param>
    ''' <param name="cn_byhs"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function table_out_xml(ByVal ds_name_byhs As DataSet, ByVal cn_byhs As String, ByVal table_name As String)
        ' Unlike dataset_out_xml there is no Try, so errors reach the caller; the result is 2 when
        ' table_name is not in the DataSet and 0 otherwise, including when the dialog is
        ' cancelled.
        Dim myda As System.Data.SqlClient.SqlDataAdapter
        Dim mycn As System.Data.SqlClient.SqlConnection
        Dim myds As DataSet
        Dim i As Integer
        Dim myterourn As String
        Dim out_file_name As String

        Using fbd As New FolderBrowserDialog()
            '上部に表示する説明テキストを指定する
            fbd.Description = "保存先指定"
            'ルートフォルダを指定する
            'デフォルトでDesktop
            fbd.RootFolder = Environment.SpecialFolder.Desktop
            '初期フォルダを指定する
            'デフォルトでルートフォルダ
            fbd.SelectedPath = "C:\"
            'ダイアログを表示する
            If fbd.ShowDialog() = DialogResult.OK Then
                'OKボタンがクリックされたとき
                'ユーザーが選択したフォルダを取得する
                '例）C:\Windows
                myds = ds_name_byhs
                Dim tableFound As Integer = 0
                mycn = New System.Data.SqlClient.SqlConnection
                mycn.ConnectionString = cn_byhs
                myterourn = table_name

                '指定テーブルの存在確認
                For i = 0 To myds.Tables.Count - 1
                    ' The loop keeps scanning after a match; only whether any table name equals
                    ' table_name matters.
                    If myterourn = myds.Tables(i).TableName Then
                        tableFound = 1
                    End If
                Next i

                If tableFound = 0 Then
                    MsgBox("指定されたテーブルはデータセット内に存在しません。", MsgBoxStyle.OkOnly)
                    Return 2
                End If

                ' Only the named table is refilled and written.
                myda = New System.Data.SqlClient.SqlDataAdapter("select * from " & myterourn, mycn)
                myda.Fill(myds, myterourn)

                out_file_name = fbd.SelectedPath & "\" & myterourn & ".xml"

                Dim enc As System.Text.Encoding =
                    System.Text.Encoding.GetEncoding("shift_jis")
                Dim s As String = ""
                Dim writer As New System.IO.StreamWriter(out_file_name, False, System.Text.Encoding.UTF8)
                'DataSetの情報書き込み
                'UTF-8でXML書き込み
                myds.Tables(myterourn).WriteXml(writer, System.Data.XmlWriteMode.WriteSchema)
                writer.Close()
            End If
        End Using
        Return 0
    End Function

    ''' <summary>
    ''' テーブル名と
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function xmlSerializer(Of T)(ByVal obj() As T, ByVal hozonFileFullPath As String) As Boolean
        Try
            ' The serializer targets the array type, so the file's root wraps all elements and
            ' xmlDeSerializer must be called with the same T. FileMode.Create truncates an
            ' existing file, and any failure returns False.
            Dim serializer As New XmlSerializer(GetType(T()))
            '書き込むファイルを開く
            Using writer As New FileStream(hozonFileFullPath, FileMode.Create)
                'シリアル化し、XMLファイルに書き込む
                serializer.Serialize(writer, obj)
                '閉じる
                writer.Close()
            End Using
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    Public Shared Function xmlDeSerializer(Of T)(ByVal readFileFullPath As String) As T()
        Try
            Dim serializer2 As New XmlSerializer(GetType(T()))
            ' A missing or malformed file, or a type mismatch, ends in the Catch and returns
            ' Nothing instead of throwing.
            Using reader As New FileStream(readFileFullPath, _
                    FileMode.Open)

                '逆シリアル化し、オブジェクトに格納する
                Dim obj2 = DirectCast(serializer2.Deserialize(reader), T())
                reader.Close()
                Return obj2
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' xmlファイルより交換
    ''' </summary>
    ''' <param name="sorce">交換対象string</param>
    ''' <param name="kaisi">交換前</param>
    ''' <param name="syuuryou">交換後</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function serchString(sorce As String, kaisi As String, syuuryou As String, jyun As Integer) As String
        '定数宣言
        Dim Func As String = "取得失敗"
        '開始位置
        Dim StStrt As Integer
        '終了位置
        Dim EdStrt As Integer
        '開始位置(どこの開始しから探すか)
        Dim intStrt As Integer
        'ループ用
        Dim i As Integer
        ' The Like test requires kaisi followed later by syuuryou somewhere in sorce; characters
        ' such as ?, # and [ in the markers act as Like wildcards here.
        If sorce Like "*" & kaisi & "*" & syuuryou & "*" Then

            ' InStr positions are 1-based, and 0 means not found.
            intStrt = InStr(1, sorce, kaisi) '初期化
            '開始位置取得
            For i = 1 To jyun - 1
                intStrt = InStr(intStrt + 1, sorce, kaisi)
            Next

            ' When the last search finds nothing, the failure text is returned unchanged.
            If intStrt = 0 Then Return Func

            '開始位置
            StStrt = InStr(intStrt, sorce, kaisi)
            '終了位置
            EdStrt = InStr(StStrt, sorce, syuuryou)
            '返す値
            Func = Mid(sorce, StStrt + Len(kaisi), EdStrt - StStrt - Len(syuuryou) + 1)
        End If

        ' Callers detect failure by comparing the result with this exact text.
        Return Func
    End Function

    ''' <summary>
    ''' getString
    ''' </summary>
    ''' <param name="xml"></param>
    ''' <param name="element"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getElement(xml As String, element As String) As String()
        '定数
        '開始と終了
        '開始位置(どこの開始しから探すか)
        '値
        '値群

        Dim kaisi As String = "<" & element & ">"
        ' Tags are built without attributes, so only elements written exactly as <name> are found.
        Dim syuuryou As String = "</" & element & ">"
        Dim jyun As Integer = 1
        Dim getValue As String = ""
        Dim allGetValue As String = ""

        Do

            ' Each call rescans xml from the start for occurrence jyun, so the loop returns the
            ' first, second and later elements in document order.
            getValue = serchString(xml, kaisi, syuuryou, jyun)
            jyun += 1

            '取得できなくなった時
            If getValue = "取得失敗" Then Exit Do

            Call hs_var.cnvDelimString(allGetValue, getValue, ",")

        Loop

        ''戻り値
        If allGetValue <> "" Then
            Return Split(allGetValue, ",")
        Else
            ' Nothing, not an empty array, comes back when no element is found, so callers must
            ' check for it.
            Return Nothing
        End If
    End Function

End Class
