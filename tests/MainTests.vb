Imports lordatix
Imports ORDER_ANALYSIS_SYSTEM

' J1 start-up, J2 log viewer, J13 data management, J14 error report, J15 hide and show: the main
' window as the program starts it (f_main's default instance).
<Collection("db")>
Public Class MainTests

    Private Shared Function StartMain() As f_main
        Dim m As f_main = ORDER_ANALYSIS_SYSTEM.My.MyProject.Forms.f_main
        m.Show()
        Return m
    End Function

    Private Shared Sub EndMain(ByVal m As f_main)
        If m._serviceFrom.cli_mailClient IsNot Nothing Then m._serviceFrom.cli_mailClient.stopGetOrderMailAnaly()
        m.isEnd = True
        m._serviceFrom.Close()
        m.Close()
    End Sub

    <Fact>
    Public Sub J1_startup_patches_a_fresh_local_db_and_reads_master_data()
        Try : Local("DROP TABLE t_計算済みデータ") : Catch : End Try
        Try : Local("ALTER TABLE t_注文情報 DROP COLUMN c_キャンセルフラグ, DROP COLUMN c_キャリア") : Catch : End Try
        ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.dbPachVer = 0
        Ui.Run(Sub(u)
                   Dim m = StartMain()
                   Assert.Equal(3, ORDER_ANALYSIS_SYSTEM.My.MySettings.Default.dbPachVer)
                   Assert.Equal("リピート分析", m.cli_rootData.rp_funcCodeToFuncNameDic("1"))
                   Assert.Equal("楽天市場", m.cli_rootData.rp_mallTypeMasData(1, CInt(m.cli_rootData.rp_mallTypeMasDataDic("1"))))
                   Assert.True(m._serviceFrom.Visible)
                   EndMain(m)
               End Sub)
        Assert.Equal(33, CountColumns("t_計算済みデータ"))
        Assert.Equal(8, CountColumns("t_注文情報"))
    End Sub

    Private Shared Function CountColumns(ByVal table As String) As Integer
        Using cn As New System.Data.SqlClient.SqlConnection(LocalDb)
            cn.Open()
            Using r = New System.Data.SqlClient.SqlCommand("SELECT * FROM " & table & " WHERE 1=0", cn).ExecuteReader
                Return r.FieldCount
            End Using
        End Using
    End Function
End Class
