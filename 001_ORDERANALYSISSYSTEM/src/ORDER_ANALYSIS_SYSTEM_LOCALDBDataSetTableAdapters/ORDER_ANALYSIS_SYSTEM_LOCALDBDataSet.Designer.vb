Namespace ORDER_ANALYSIS_SYSTEM_LOCALDBDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class t_メールアドレスマスタTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "t_メールアドレスマスタ"
            tableMapping.ColumnMappings.Add("c_メールアドレスコード", "c_メールアドレスコード")
            tableMapping.ColumnMappings.Add("c_管理名", "c_管理名")
            tableMapping.ColumnMappings.Add("c_メールアドレス", "c_メールアドレス")
            tableMapping.ColumnMappings.Add("c_SMTPサーバー", "c_SMTPサーバー")
            tableMapping.ColumnMappings.Add("c_POPサーバー", "c_POPサーバー")
            tableMapping.ColumnMappings.Add("c_アカウント", "c_アカウント")
            tableMapping.ColumnMappings.Add("c_パスワード", "c_パスワード")
            tableMapping.ColumnMappings.Add("c_送信アカウント", "c_送信アカウント")
            tableMapping.ColumnMappings.Add("c_送信パスワード", "c_送信パスワード")
            tableMapping.ColumnMappings.Add("c_受信ポート", "c_受信ポート")
            tableMapping.ColumnMappings.Add("c_送信ポート", "c_送信ポート")
            tableMapping.ColumnMappings.Add("c_認証要否フラグ", "c_認証要否フラグ")
            tableMapping.ColumnMappings.Add("c_受信と同じフラグ", "c_受信と同じフラグ")
            tableMapping.ColumnMappings.Add("c_送信前に受信フラグ", "c_送信前に受信フラグ")
            tableMapping.ColumnMappings.Add("c_SPA認証フラグ", "c_SPA認証フラグ")
            tableMapping.ColumnMappings.Add("c_削除フラグ", "c_削除フラグ")
            tableMapping.ColumnMappings.Add("c_受信用メールフラグ", "c_受信用メールフラグ")
            tableMapping.ColumnMappings.Add("c_POP_SSlフラグ", "c_POP_SSlフラグ")
            tableMapping.ColumnMappings.Add("c_POP_APOPフラグ", "c_POP_APOPフラグ")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[t_メールアドレスマスタ] WHERE (([c_メールアドレスコード] = @Origina"& _ 
                "l_c_メールアドレスコード) AND ((@IsNull_c_管理名 = 1 AND [c_管理名] IS NULL) OR ([c_管理"& _ 
                "名] = @Original_c_管理名)) AND ((@IsNull_c_メールアドレス = 1 AND [c_メールアドレス] IS NULL) O"& _ 
                "R ([c_メールアドレス] = @Original_c_メールアドレス)) AND ((@IsNull_c_SMTPサーバー = 1 AND ["& _ 
                "c_SMTPサーバー] IS NULL) OR ([c_SMTPサーバー] = @Original_c_SMTPサーバー)) AND ((@IsNull_c"& _ 
                "_POPサーバー = 1 AND [c_POPサーバー] IS NULL) OR ([c_POPサーバー] = @Original_c_POPサーバ"& _ 
                "ー)) AND ((@IsNull_c_アカウント = 1 AND [c_アカウント] IS NULL) OR ([c_アカウント"& _ 
                "] = @Original_c_アカウント)) AND ((@IsNull_c_パスワード = 1 AND [c_パスワード] IS NUL"& _ 
                "L) OR ([c_パスワード] = @Original_c_パスワード)) AND ((@IsNull_c_送信アカウント = 1 AND [c_"& _ 
                "送信アカウント] IS NULL) OR ([c_送信アカウント] = @Original_c_送信アカウント)) AND ((@IsNul"& _ 
                "l_c_送信パスワード = 1 AND [c_送信パスワード] IS NULL) OR ([c_送信パスワード] = @Original_c_"& _ 
                "送信パスワード)) AND ([c_受信ポート] = @Original_c_受信ポート) AND ((@IsNull_c_送信ポート = 1 "& _ 
                "AND [c_送信ポート] IS NULL) OR ([c_送信ポート] = @Original_c_送信ポート)) AND ((@IsNull_c_認証要"& _ 
                "否フラグ = 1 AND [c_認証要否フラグ] IS NULL) OR ([c_認証要否フラグ] = @Original_c_認証要否フ"& _ 
                "ラグ)) AND ((@IsNull_c_受信と同じフラグ = 1 AND [c_受信と同じフラグ] IS NULL) OR ([c_受信と同じフラグ] "& _ 
                "= @Original_c_受信と同じフラグ)) AND ((@IsNull_c_送信前に受信フラグ = 1 AND [c_送信前に受信フラグ] "& _ 
                "IS NULL) OR ([c_送信前に受信フラグ] = @Original_c_送信前に受信フラグ)) AND ((@IsNull_c_SPA認証フラグ = "& _ 
                "1 AND [c_SPA認証フラグ] IS NULL) OR ([c_SPA認証フラグ] = @Original_c_SPA認証フラグ)) AND ((@Is"& _ 
                "Null_c_削除フラグ = 1 AND [c_削除フラグ] IS NULL) OR ([c_削除フラグ] = @Original_c_削除フラグ)) AND "& _ 
                "((@IsNull_c_受信用メールフラグ = 1 AND [c_受信用メールフラグ] IS NULL) OR ([c_受信用メールフラグ] = "& _ 
                "@Original_c_受信用メールフラグ)) AND ((@IsNull_c_POP_SSlフラグ = 1 AND [c_POP_SSlフラグ] IS NULL) OR ([c"& _ 
                "_POP_SSlフラグ] = @Original_c_POP_SSlフラグ)) AND ((@IsNull_c_POP_APOPフラグ = 1 AND [c_PO"& _ 
                "P_APOPフラグ] IS NULL) OR ([c_POP_APOPフラグ] = @Original_c_POP_APOPフラグ)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_メールアドレスコード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレスコード", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_管理名", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_管理名", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_管理名", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_管理名", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_メールアドレス", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレス", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_メールアドレス", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレス", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_SMTPサーバー", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SMTPサーバー", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_SMTPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SMTPサーバー", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_POPサーバー", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POPサーバー", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_POPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POPサーバー", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_アカウント", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_アカウント", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_アカウント", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_パスワード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_パスワード", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_パスワード", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信アカウント", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信アカウント", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信アカウント", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信パスワード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信パスワード", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信パスワード", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_受信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信ポート", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信ポート", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信ポート", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信ポート", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_認証要否フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_認証要否フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_認証要否フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_認証要否フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_受信と同じフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信と同じフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_受信と同じフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信と同じフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信前に受信フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信前に受信フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信前に受信フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信前に受信フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_SPA認証フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SPA認証フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_SPA認証フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SPA認証フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_削除フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_削除フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_削除フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_削除フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_受信用メールフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信用メールフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_受信用メールフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信用メールフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_POP_SSlフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_SSlフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_POP_SSlフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_SSlフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_POP_APOPフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_APOPフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_POP_APOPフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_APOPフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[t_メールアドレスマスタ] ([c_メールアドレスコード], [c_管理名], [c_メールアド"& _ 
                "レス], [c_SMTPサーバー], [c_POPサーバー], [c_アカウント], [c_パスワード], [c_送信アカウント"& _ 
                "], [c_送信パスワード], [c_受信ポート], [c_送信ポート], [c_認証要否フラグ], [c_受信と同じフラグ], [c_送信前に受信"& _ 
                "フラグ], [c_SPA認証フラグ], [c_削除フラグ], [c_受信用メールフラグ], [c_POP_SSlフラグ], [c_POP_APOPフラグ]) VALUES (@c"& _ 
                "_メールアドレスコード, @c_管理名, @c_メールアドレス, @c_SMTPサーバー, @c_POPサーバー, @c_アカウント, @c_パスワード,"& _ 
                " @c_送信アカウント, @c_送信パスワード, @c_受信ポート, @c_送信ポート, @c_認証要否フラグ, @c_受信と同じフラグ, @c_送信前に受信フラグ, "& _ 
                "@c_SPA認証フラグ, @c_削除フラグ, @c_受信用メールフラグ, @c_POP_SSlフラグ, @c_POP_APOPフラグ);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT c_メールアドレスコード, c_管理名, c_メールアドレス, c_SMTPサーバー, c_POPサーバー"& _ 
                ", c_アカウント, c_パスワード, c_送信アカウント, c_送信パスワード, c_受信ポート, c_送信ポート, c_"& _ 
                "認証要否フラグ, c_受信と同じフラグ, c_送信前に受信フラグ, c_SPA認証フラグ, c_削除フラグ, c_受信用メールフラグ, c_POP_"& _ 
                "SSlフラグ, c_POP_APOPフラグ FROM t_メールアドレスマスタ WHERE (c_メールアドレスコード = @c_メールアドレスコード)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_メールアドレスコード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレスコード", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_管理名", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_管理名", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_メールアドレス", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレス", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_SMTPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SMTPサーバー", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_POPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POPサーバー", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_アカウント", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_パスワード", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信アカウント", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信パスワード", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_受信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信ポート", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信ポート", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_認証要否フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_認証要否フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_受信と同じフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信と同じフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信前に受信フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信前に受信フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_SPA認証フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SPA認証フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_削除フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_削除フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_受信用メールフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信用メールフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_POP_SSlフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_SSlフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_POP_APOPフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_APOPフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[t_メールアドレスマスタ] SET [c_メールアドレスコード] = @c_メールアドレスコード, [c_管理名] = @c_管理名, "& _ 
                "[c_メールアドレス] = @c_メールアドレス, [c_SMTPサーバー] = @c_SMTPサーバー, [c_POPサーバー] = @c_POPサーバー, [c_アカウント] = @c_アカ"& _ 
                "ウント, [c_パスワード] = @c_パスワード, [c_送信アカウント] = @c_送信アカウント, [c_送信パスワード] = @c_送信パスワード, [c_受"& _ 
                "信ポート] = @c_受信ポート, [c_送信ポート] = @c_送信ポート, [c_認証要否フラグ] = @c_認証要否フラグ, [c_受信と同じフラグ] = @c_受信と同じフラグ"& _ 
                ", [c_送信前に受信フラグ] = @c_送信前に受信フラグ, [c_SPA認証フラグ] = @c_SPA認証フラグ, [c_削除フラグ] = @c_削除フラグ, [c_受信用メールフラ"& _ 
                "グ] = @c_受信用メールフラグ, [c_POP_SSlフラグ] = @c_POP_SSlフラグ, [c_POP_APOPフラグ] = @c_POP_APOPフラグ WHERE (("& _ 
                "[c_メールアドレスコード] = @Original_c_メールアドレスコード) AND ((@IsNull_c_管理名 = 1 AND [c_管理名] IS NULL) OR ([c_管理名] = "& _ 
                "@Original_c_管理名)) AND ((@IsNull_c_メールアドレス = 1 AND [c_メールアドレス] IS NULL) OR ([c_メールアドレス] = @Original_c_メールアドレス))"& _ 
                " AND ((@IsNull_c_SMTPサーバー = 1 AND [c_SMTPサーバー] IS NULL) OR ([c_SMTPサーバー] = @Original_c_SMTPサーバー)) AND"& _ 
                " ((@IsNull_c_POPサーバー = 1 AND [c_POPサーバー] IS NULL) OR ([c_POPサーバー] = @Original_c_POPサーバー)) AND ((@IsNu"& _ 
                "ll_c_アカウント = 1 AND [c_アカウント] IS NULL) OR ([c_アカウント] = @Original_c_アカウント)) AND ((@IsNull_c_パ"& _ 
                "スワード = 1 AND [c_パスワード] IS NULL) OR ([c_パスワード] = @Original_c_パスワード)) AND ((@IsNull_c_送信アカウント ="& _ 
                " 1 AND [c_送信アカウント] IS NULL) OR ([c_送信アカウント] = @Original_c_送信アカウント)) AND ((@IsNull_c_送信パス"& _ 
                "ワード = 1 AND [c_送信パスワード] IS NULL) OR ([c_送信パスワード] = @Original_c_送信パスワード)) AND ([c_受信ポート] "& _ 
                "= @Original_c_受信ポート) AND ((@IsNull_c_送信ポート = 1 AND [c_送信ポート] IS NULL) OR ([c_送信ポート] = @Original_c"& _ 
                "_送信ポート)) AND ((@IsNull_c_認証要否フラグ = 1 AND [c_認証要否フラグ] IS NULL) OR ([c_認証要否フラグ] = @Original_c_認証要否フラグ)"& _ 
                ") AND ((@IsNull_c_受信と同じフラグ = 1 AND [c_受信と同じフラグ] IS NULL) OR ([c_受信と同じフラグ] = @Original_c_受信と同じフラグ)) A"& _ 
                "ND ((@IsNull_c_送信前に受信フラグ = 1 AND [c_送信前に受信フラグ] IS NULL) OR ([c_送信前に受信フラグ] = @Original_c_送信前に受信フラグ)) "& _ 
                "AND ((@IsNull_c_SPA認証フラグ = 1 AND [c_SPA認証フラグ] IS NULL) OR ([c_SPA認証フラグ] = @Original_c_SPA認証フ"& _ 
                "ラグ)) AND ((@IsNull_c_削除フラグ = 1 AND [c_削除フラグ] IS NULL) OR ([c_削除フラグ] = @Original_c_削除フラグ))"& _ 
                " AND ((@IsNull_c_受信用メールフラグ = 1 AND [c_受信用メールフラグ] IS NULL) OR ([c_受信用メールフラグ] = @Original_c_受信用メールフラグ)"& _ 
                ") AND ((@IsNull_c_POP_SSlフラグ = 1 AND [c_POP_SSlフラグ] IS NULL) OR ([c_POP_SSlフラグ] = @Original_c_POP_SSlフラグ)) "& _ 
                "AND ((@IsNull_c_POP_APOPフラグ = 1 AND [c_POP_APOPフラグ] IS NULL) OR ([c_POP_APOPフラグ] = @Original_c_POP_APOPフラグ)));"& _ 
                ""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT c_メールアドレスコード, c_管理名, c_メールアドレス, c_SMTPサーバー, c_POPサーバー, c_アカウ"& _ 
                "ント, c_パスワード, c_送信アカウント, c_送信パスワード, c_受信ポート, c_送信ポート, c_認証要否フラグ, c_受信と同じフラグ, c_送信前に受信フラグ, c_SPA認証フラグ, c_削"& _ 
                "除フラグ, c_受信用メールフラグ, c_POP_SSlフラグ, c_POP_APOPフラグ FROM t_メールアドレスマスタ WHER"& _ 
                "E (c_メールアドレスコード = @c_メールアドレスコード)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_メールアドレスコード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレスコード", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_管理名", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_管理名", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_メールアドレス", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレス", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_SMTPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SMTPサーバー", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_POPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POPサーバー", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_アカウント", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_パスワード", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信アカウント", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信パスワード", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_受信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信ポート", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信ポート", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_認証要否フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_認証要否フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_受信と同じフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信と同じフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_送信前に受信フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信前に受信フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_SPA認証フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SPA認証フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_削除フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_削除フラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_受信用メールフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信用メールフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_POP_SSlフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_SSlフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@c_POP_APOPフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_APOPフラグ", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_メールアドレスコード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレスコード", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_管理名", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_管理名", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_管理名", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_管理名", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_メールアドレス", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレス", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_メールアドレス", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_メールアドレス", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_SMTPサーバー", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SMTPサーバー", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_SMTPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SMTPサーバー", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_POPサーバー", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POPサーバー", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_POPサーバー", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POPサーバー", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_アカウント", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_アカウント", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_アカウント", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_パスワード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_パスワード", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_パスワード", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信アカウント", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信アカウント", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信アカウント", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信アカウント", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信パスワード", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信パスワード", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信パスワード", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信パスワード", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_受信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信ポート", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信ポート", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信ポート", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信ポート", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信ポート", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_認証要否フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_認証要否フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_認証要否フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_認証要否フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_受信と同じフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信と同じフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_受信と同じフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信と同じフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_送信前に受信フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信前に受信フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_送信前に受信フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_送信前に受信フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_SPA認証フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SPA認証フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_SPA認証フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_SPA認証フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_削除フラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_削除フラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_削除フラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_削除フラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_受信用メールフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信用メールフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_受信用メールフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_受信用メールフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_POP_SSlフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_SSlフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_POP_SSlフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_SSlフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_c_POP_APOPフラグ", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_APOPフラグ", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_c_POP_APOPフラグ", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "c_POP_APOPフラグ", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.CONSTRING_LOCALDB
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT c_メールアドレスコード, c_管理名, c_メールアドレス, c_SMTPサーバー, c_POPサーバー"& _ 
                ", c_アカウント, c_パスワード, c_送信アカウント, c_送信パスワード, c_受信ポート, c_送信ポート, c_"& _ 
                "認証要否フラグ, c_受信と同じフラグ, c_送信前に受信フラグ, c_SPA認証フラグ, c_削除フラグ, c_受信用メールフラグ, c_POP_"& _ 
                "SSlフラグ, c_POP_APOPフラグ FROM dbo.t_メールアドレスマスタ"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.t_メールアドレスマスタDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.t_メールアドレスマスタDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.t_メールアドレスマスタDataTable = New ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.t_メールアドレスマスタDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.t_メールアドレスマスタDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "t_メールアドレスマスタ")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete( _
                    ByVal Original_c_メールアドレスコード As Integer,  _
                    ByVal Original_c_管理名 As String,  _
                    ByVal Original_c_メールアドレス As String,  _
                    ByVal Original_c_SMTPサーバー As String,  _
                    ByVal Original_c_POPサーバー As String,  _
                    ByVal Original_c_アカウント As String,  _
                    ByVal Original_c_パスワード As String,  _
                    ByVal Original_c_送信アカウント As String,  _
                    ByVal Original_c_送信パスワード As String,  _
                    ByVal Original_c_受信ポート As Short,  _
                    ByVal Original_c_送信ポート As Global.System.Nullable(Of Short),  _
                    ByVal Original_c_認証要否フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_受信と同じフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_送信前に受信フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_SPA認証フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_削除フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_受信用メールフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_POP_SSlフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_POP_APOPフラグ As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_c_メールアドレスコード,Integer)
            If (Original_c_管理名 Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_c_管理名,String)
            End If
            If (Original_c_メールアドレス Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_c_メールアドレス,String)
            End If
            If (Original_c_SMTPサーバー Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_c_SMTPサーバー,String)
            End If
            If (Original_c_POPサーバー Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_c_POPサーバー,String)
            End If
            If (Original_c_アカウント Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_c_アカウント,String)
            End If
            If (Original_c_パスワード Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_c_パスワード,String)
            End If
            If (Original_c_送信アカウント Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_c_送信アカウント,String)
            End If
            If (Original_c_送信パスワード Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_c_送信パスワード,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_c_受信ポート,Short)
            If (Original_c_送信ポート.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_c_送信ポート.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_c_認証要否フラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_c_認証要否フラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Original_c_受信と同じフラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_c_受信と同じフラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (Original_c_送信前に受信フラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = CType(Original_c_送信前に受信フラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_c_SPA認証フラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = CType(Original_c_SPA認証フラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Original_c_削除フラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = CType(Original_c_削除フラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Original_c_受信用メールフラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(Original_c_受信用メールフラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Original_c_POP_SSlフラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(Original_c_POP_SSlフラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Original_c_POP_APOPフラグ.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(Original_c_POP_APOPフラグ.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal c_メールアドレスコード As Integer,  _
                    ByVal c_管理名 As String,  _
                    ByVal c_メールアドレス As String,  _
                    ByVal c_SMTPサーバー As String,  _
                    ByVal c_POPサーバー As String,  _
                    ByVal c_アカウント As String,  _
                    ByVal c_パスワード As String,  _
                    ByVal c_送信アカウント As String,  _
                    ByVal c_送信パスワード As String,  _
                    ByVal c_受信ポート As Short,  _
                    ByVal c_送信ポート As Global.System.Nullable(Of Short),  _
                    ByVal c_認証要否フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_受信と同じフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_送信前に受信フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_SPA認証フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_削除フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_受信用メールフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_POP_SSlフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_POP_APOPフラグ As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(c_メールアドレスコード,Integer)
            If (c_管理名 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(c_管理名,String)
            End If
            If (c_メールアドレス Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(c_メールアドレス,String)
            End If
            If (c_SMTPサーバー Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(c_SMTPサーバー,String)
            End If
            If (c_POPサーバー Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(c_POPサーバー,String)
            End If
            If (c_アカウント Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(c_アカウント,String)
            End If
            If (c_パスワード Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(c_パスワード,String)
            End If
            If (c_送信アカウント Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(c_送信アカウント,String)
            End If
            If (c_送信パスワード Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(c_送信パスワード,String)
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(c_受信ポート,Short)
            If (c_送信ポート.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(c_送信ポート.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (c_認証要否フラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(c_認証要否フラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (c_受信と同じフラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(c_受信と同じフラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (c_送信前に受信フラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(c_送信前に受信フラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (c_SPA認証フラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(c_SPA認証フラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (c_削除フラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(c_削除フラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (c_受信用メールフラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(c_受信用メールフラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (c_POP_SSlフラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(c_POP_SSlフラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (c_POP_APOPフラグ.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(c_POP_APOPフラグ.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal c_メールアドレスコード As Integer,  _
                    ByVal c_管理名 As String,  _
                    ByVal c_メールアドレス As String,  _
                    ByVal c_SMTPサーバー As String,  _
                    ByVal c_POPサーバー As String,  _
                    ByVal c_アカウント As String,  _
                    ByVal c_パスワード As String,  _
                    ByVal c_送信アカウント As String,  _
                    ByVal c_送信パスワード As String,  _
                    ByVal c_受信ポート As Short,  _
                    ByVal c_送信ポート As Global.System.Nullable(Of Short),  _
                    ByVal c_認証要否フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_受信と同じフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_送信前に受信フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_SPA認証フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_削除フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_受信用メールフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_POP_SSlフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_POP_APOPフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_メールアドレスコード As Integer,  _
                    ByVal Original_c_管理名 As String,  _
                    ByVal Original_c_メールアドレス As String,  _
                    ByVal Original_c_SMTPサーバー As String,  _
                    ByVal Original_c_POPサーバー As String,  _
                    ByVal Original_c_アカウント As String,  _
                    ByVal Original_c_パスワード As String,  _
                    ByVal Original_c_送信アカウント As String,  _
                    ByVal Original_c_送信パスワード As String,  _
                    ByVal Original_c_受信ポート As Short,  _
                    ByVal Original_c_送信ポート As Global.System.Nullable(Of Short),  _
                    ByVal Original_c_認証要否フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_受信と同じフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_送信前に受信フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_SPA認証フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_削除フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_受信用メールフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_POP_SSlフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_POP_APOPフラグ As Global.System.Nullable(Of Boolean)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(c_メールアドレスコード,Integer)
            If (c_管理名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(c_管理名,String)
            End If
            If (c_メールアドレス Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(c_メールアドレス,String)
            End If
            If (c_SMTPサーバー Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(c_SMTPサーバー,String)
            End If
            If (c_POPサーバー Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(c_POPサーバー,String)
            End If
            If (c_アカウント Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(c_アカウント,String)
            End If
            If (c_パスワード Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(c_パスワード,String)
            End If
            If (c_送信アカウント Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(c_送信アカウント,String)
            End If
            If (c_送信パスワード Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(c_送信パスワード,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(c_受信ポート,Short)
            If (c_送信ポート.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(c_送信ポート.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (c_認証要否フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(c_認証要否フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (c_受信と同じフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(c_受信と同じフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (c_送信前に受信フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(c_送信前に受信フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (c_SPA認証フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(c_SPA認証フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (c_削除フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(c_削除フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (c_受信用メールフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(c_受信用メールフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (c_POP_SSlフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(c_POP_SSlフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (c_POP_APOPフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(c_POP_APOPフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_c_メールアドレスコード,Integer)
            If (Original_c_管理名 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_c_管理名,String)
            End If
            If (Original_c_メールアドレス Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_c_メールアドレス,String)
            End If
            If (Original_c_SMTPサーバー Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_c_SMTPサーバー,String)
            End If
            If (Original_c_POPサーバー Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_c_POPサーバー,String)
            End If
            If (Original_c_アカウント Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_c_アカウント,String)
            End If
            If (Original_c_パスワード Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_c_パスワード,String)
            End If
            If (Original_c_送信アカウント Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_c_送信アカウント,String)
            End If
            If (Original_c_送信パスワード Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_c_送信パスワード,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_c_受信ポート,Short)
            If (Original_c_送信ポート.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_c_送信ポート.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Original_c_認証要否フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_c_認証要否フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Original_c_受信と同じフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_c_受信と同じフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Original_c_送信前に受信フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_c_送信前に受信フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Original_c_SPA認証フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_c_SPA認証フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_c_削除フラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_c_削除フラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Original_c_受信用メールフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_c_受信用メールフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Original_c_POP_SSlフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_c_POP_SSlフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Original_c_POP_APOPフラグ.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_c_POP_APOPフラグ.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal c_管理名 As String,  _
                    ByVal c_メールアドレス As String,  _
                    ByVal c_SMTPサーバー As String,  _
                    ByVal c_POPサーバー As String,  _
                    ByVal c_アカウント As String,  _
                    ByVal c_パスワード As String,  _
                    ByVal c_送信アカウント As String,  _
                    ByVal c_送信パスワード As String,  _
                    ByVal c_受信ポート As Short,  _
                    ByVal c_送信ポート As Global.System.Nullable(Of Short),  _
                    ByVal c_認証要否フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_受信と同じフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_送信前に受信フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_SPA認証フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_削除フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_受信用メールフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_POP_SSlフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal c_POP_APOPフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_メールアドレスコード As Integer,  _
                    ByVal Original_c_管理名 As String,  _
                    ByVal Original_c_メールアドレス As String,  _
                    ByVal Original_c_SMTPサーバー As String,  _
                    ByVal Original_c_POPサーバー As String,  _
                    ByVal Original_c_アカウント As String,  _
                    ByVal Original_c_パスワード As String,  _
                    ByVal Original_c_送信アカウント As String,  _
                    ByVal Original_c_送信パスワード As String,  _
                    ByVal Original_c_受信ポート As Short,  _
                    ByVal Original_c_送信ポート As Global.System.Nullable(Of Short),  _
                    ByVal Original_c_認証要否フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_受信と同じフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_送信前に受信フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_SPA認証フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_削除フラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_受信用メールフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_POP_SSlフラグ As Global.System.Nullable(Of Boolean),  _
                    ByVal Original_c_POP_APOPフラグ As Global.System.Nullable(Of Boolean)) As Integer
            Return Me.Update(Original_c_メールアドレスコード, c_管理名, c_メールアドレス, c_SMTPサーバー, c_POPサーバー, c_アカウント, c_パスワード, c_送信アカウント, c_送信パスワード, c_受信ポート, c_送信ポート, c_認証要否フラグ, c_受信と同じフラグ, c_送信前に受信フラグ, c_SPA認証フラグ, c_削除フラグ, c_受信用メールフラグ, c_POP_SSlフラグ, c_POP_APOPフラグ, Original_c_メールアドレスコード, Original_c_管理名, Original_c_メールアドレス, Original_c_SMTPサーバー, Original_c_POPサーバー, Original_c_アカウント, Original_c_パスワード, Original_c_送信アカウント, Original_c_送信パスワード, Original_c_受信ポート, Original_c_送信ポート, Original_c_認証要否フラグ, Original_c_受信と同じフラグ, Original_c_送信前に受信フラグ, Original_c_SPA認証フラグ, Original_c_削除フラグ, Original_c_受信用メールフラグ, Original_c_POP_SSlフラグ, Original_c_POP_APOPフラグ)
        End Function
    End Class
    
End Namespace
