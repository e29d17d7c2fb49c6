Option Strict Off
Option Explicit On

Partial Public Class ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_注文情報Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_注文情報 As t_注文情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_注文情報 = CType(Me.Table,t_注文情報DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_注文情報コード() As Integer
            Get
                Return CType(Me(Me.tablet_注文情報.c_注文情報コードColumn),Integer)
            End Get
            Set
                Me(Me.tablet_注文情報.c_注文情報コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_モールコード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_注文情報.c_モールコードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_注文情報' にある列 'c_モールコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_注文情報.c_モールコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_注文者コード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_注文情報.c_注文者コードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_注文情報' にある列 'c_注文者コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_注文情報.c_注文者コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_受注番号() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_注文情報.c_受注番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_注文情報' にある列 'c_受注番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_注文情報.c_受注番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_注文日時() As Date
            Get
                Try 
                    Return CType(Me(Me.tablet_注文情報.c_注文日時Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_注文情報' にある列 'c_注文日時' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_注文情報.c_注文日時Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_支払方法() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_注文情報.c_支払方法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_注文情報' にある列 'c_支払方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_注文情報.c_支払方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property t_モールマスタRow() As t_モールマスタRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_モールマスタ_注文情報")),t_モールマスタRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_モールマスタ_注文情報"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property t_注文者情報Row() As t_注文者情報Row
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_注文者情報_注文情報")),t_注文者情報Row)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_注文者情報_注文情報"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_モールコードNull() As Boolean
            Return Me.IsNull(Me.tablet_注文情報.c_モールコードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_モールコードNull()
            Me(Me.tablet_注文情報.c_モールコードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_注文者コードNull() As Boolean
            Return Me.IsNull(Me.tablet_注文情報.c_注文者コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_注文者コードNull()
            Me(Me.tablet_注文情報.c_注文者コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_受注番号Null() As Boolean
            Return Me.IsNull(Me.tablet_注文情報.c_受注番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_受注番号Null()
            Me(Me.tablet_注文情報.c_受注番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_注文日時Null() As Boolean
            Return Me.IsNull(Me.tablet_注文情報.c_注文日時Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_注文日時Null()
            Me(Me.tablet_注文情報.c_注文日時Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_支払方法Null() As Boolean
            Return Me.IsNull(Me.tablet_注文情報.c_支払方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_支払方法Null()
            Me(Me.tablet_注文情報.c_支払方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Gett_取得失敗メール情報Rows() As t_取得失敗メール情報Row()
            If (Me.Table.ChildRelations("FK_注文情報_取得失敗メール情報") Is Nothing) Then
                Return New t_取得失敗メール情報Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_注文情報_取得失敗メール情報")),t_取得失敗メール情報Row())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Gett_注文詳細Rows() As t_注文詳細Row()
            If (Me.Table.ChildRelations("FK_注文情報_注文詳細") Is Nothing) Then
                Return New t_注文詳細Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_注文情報_注文詳細")),t_注文詳細Row())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class t_メールマスタRow
        Inherits Global.System.Data.DataRow
        
        Private tablet_メールマスタ As t_メールマスタDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_メールマスタ = CType(Me.Table,t_メールマスタDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_サポートメールコード() As Integer
            Get
                Return CType(Me(Me.tablet_メールマスタ.c_サポートメールコードColumn),Integer)
            End Get
            Set
                Me(Me.tablet_メールマスタ.c_サポートメールコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_タイトル() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_メールマスタ.c_タイトルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メールマスタ' にある列 'c_タイトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メールマスタ.c_タイトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_本文() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_メールマスタ.c_本文Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メールマスタ' にある列 'c_本文' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メールマスタ.c_本文Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_メール管理名() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_メールマスタ.c_メール管理名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メールマスタ' にある列 'c_メール管理名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メールマスタ.c_メール管理名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_HTMLフラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_メールマスタ.c_HTMLフラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メールマスタ' にある列 'c_HTMLフラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メールマスタ.c_HTMLフラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_削除フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_メールマスタ.c_削除フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メールマスタ' にある列 'c_削除フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メールマスタ.c_削除フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_タイトルNull() As Boolean
            Return Me.IsNull(Me.tablet_メールマスタ.c_タイトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_タイトルNull()
            Me(Me.tablet_メールマスタ.c_タイトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_本文Null() As Boolean
            Return Me.IsNull(Me.tablet_メールマスタ.c_本文Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_本文Null()
            Me(Me.tablet_メールマスタ.c_本文Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_メール管理名Null() As Boolean
            Return Me.IsNull(Me.tablet_メールマスタ.c_メール管理名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_メール管理名Null()
            Me(Me.tablet_メールマスタ.c_メール管理名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_HTMLフラグNull() As Boolean
            Return Me.IsNull(Me.tablet_メールマスタ.c_HTMLフラグColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_HTMLフラグNull()
            Me(Me.tablet_メールマスタ.c_HTMLフラグColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isc_削除フラグNull() As Boolean
            Return Me.IsNull(Me.tablet_メールマスタ.c_削除フラグColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setc_削除フラグNull()
            Me(Me.tablet_メールマスタ.c_削除フラグColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Gett_メール条件情報Rows() As t_メール条件情報Row()
            If (Me.Table.ChildRelations("FK_メールマスタ_メール条件情報") Is Nothing) Then
                Return New t_メール条件情報Row(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_メールマスタ_メール条件情報")),t_メール条件情報Row())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class t_メール条件情報Row
        Inherits Global.System.Data.DataRow
        
        Private tablet_メール条件情報 As t_メール条件情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablet_メール条件情報 = CType(Me.Table,t_メール条件情報DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_メール条件情報コード() As Integer
            Get
                Return CType(Me(Me.tablet_メール条件情報.c_メール条件情報コードColumn),Integer)
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_メール条件情報コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_メールアドレスコード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_メールアドレスコードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_メールアドレスコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_メールアドレスコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_メールコード() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_メールコードColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_メールコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_メールコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_即返信フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_即返信フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_即返信フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_即返信フラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_フォローメールフラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_フォローメールフラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_フォローメールフラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_フォローメールフラグColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_条件優先度() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_条件優先度Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_条件優先度' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_条件優先度Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_決済方法() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_決済方法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_決済方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_決済方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_リピート回数() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_リピート回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_リピート回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_リピート回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_商品管理番号() As String
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_商品管理番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_商品管理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_商品管理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_注文後日数() As Short
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_注文後日数Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_注文後日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_注文後日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property c_無条件フラグ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablet_メール条件情報.c_無条件フラグColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 't_メール条件情報' にある列 'c_無条件フラグ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablet_メール条件情報.c_無条件フラグColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
