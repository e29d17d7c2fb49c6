Option Strict Off
Option Explicit On

Partial Public Class ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablet_メールアドレスマスタ = New t_メールアドレスマスタDataTable()
        MyBase.Tables.Add(Me.tablet_メールアドレスマスタ)
        Me.tablet_注文情報 = New t_注文情報DataTable()
        MyBase.Tables.Add(Me.tablet_注文情報)
        Me.tablet_メールマスタ = New t_メールマスタDataTable()
        MyBase.Tables.Add(Me.tablet_メールマスタ)
        Me.tablet_メール条件情報 = New t_メール条件情報DataTable()
        MyBase.Tables.Add(Me.tablet_メール条件情報)
        Me.tablet_メール履歴 = New t_メール履歴DataTable()
        MyBase.Tables.Add(Me.tablet_メール履歴)
        Me.tablet_モールマスタ = New t_モールマスタDataTable()
        MyBase.Tables.Add(Me.tablet_モールマスタ)
        Me.tablet_取得失敗メール情報 = New t_取得失敗メール情報DataTable()
        MyBase.Tables.Add(Me.tablet_取得失敗メール情報)
        Me.tablet_商品マスタ = New t_商品マスタDataTable()
        MyBase.Tables.Add(Me.tablet_商品マスタ)
        Me.tablet_注文者情報 = New t_注文者情報DataTable()
        MyBase.Tables.Add(Me.tablet_注文者情報)
        Me.tablet_注文詳細 = New t_注文詳細DataTable()
        MyBase.Tables.Add(Me.tablet_注文詳細)
        Me.relationFK_モールマスタ_注文情報 = New Global.System.Data.DataRelation("FK_モールマスタ_注文情報", New Global.System.Data.DataColumn() {Me.tablet_モールマスタ.c_モールコードColumn}, New Global.System.Data.DataColumn() {Me.tablet_注文情報.c_モールコードColumn}, false)
        Me.Relations.Add(Me.relationFK_モールマスタ_注文情報)
        Me.relationFK_注文者情報_注文情報 = New Global.System.Data.DataRelation("FK_注文者情報_注文情報", New Global.System.Data.DataColumn() {Me.tablet_注文者情報.c_注文者コードColumn}, New Global.System.Data.DataColumn() {Me.tablet_注文情報.c_注文者コードColumn}, false)
        Me.Relations.Add(Me.relationFK_注文者情報_注文情報)
        Me.relationFK_アドレスマスタ_メール条件情報 = New Global.System.Data.DataRelation("FK_アドレスマスタ_メール条件情報", New Global.System.Data.DataColumn() {Me.tablet_メールアドレスマスタ.c_メールアドレスコードColumn}, New Global.System.Data.DataColumn() {Me.tablet_メール条件情報.c_メールアドレスコードColumn}, false)
        Me.Relations.Add(Me.relationFK_アドレスマスタ_メール条件情報)
        Me.relationFK_メールマスタ_メール条件情報 = New Global.System.Data.DataRelation("FK_メールマスタ_メール条件情報", New Global.System.Data.DataColumn() {Me.tablet_メールマスタ.c_サポートメールコードColumn}, New Global.System.Data.DataColumn() {Me.tablet_メール条件情報.c_メールコードColumn}, false)
        Me.Relations.Add(Me.relationFK_メールマスタ_メール条件情報)
        Me.relationFK_アドレスマスタ_メール履歴 = New Global.System.Data.DataRelation("FK_アドレスマスタ_メール履歴", New Global.System.Data.DataColumn() {Me.tablet_メールアドレスマスタ.c_メールアドレスコードColumn}, New Global.System.Data.DataColumn() {Me.tablet_メール履歴.c_メールアドレスコードColumn}, false)
        Me.Relations.Add(Me.relationFK_アドレスマスタ_メール履歴)
        Me.relationFK_注文情報_取得失敗メール情報 = New Global.System.Data.DataRelation("FK_注文情報_取得失敗メール情報", New Global.System.Data.DataColumn() {Me.tablet_注文情報.c_注文情報コードColumn}, New Global.System.Data.DataColumn() {Me.tablet_取得失敗メール情報.c_注文情報コードColumn}, false)
        Me.Relations.Add(Me.relationFK_注文情報_取得失敗メール情報)
        Me.relationFK_商品マスタ_注文詳細 = New Global.System.Data.DataRelation("FK_商品マスタ_注文詳細", New Global.System.Data.DataColumn() {Me.tablet_商品マスタ.c_商品コードColumn}, New Global.System.Data.DataColumn() {Me.tablet_注文詳細.c_商品コードColumn}, false)
        Me.Relations.Add(Me.relationFK_商品マスタ_注文詳細)
        Me.relationFK_注文情報_注文詳細 = New Global.System.Data.DataRelation("FK_注文情報_注文詳細", New Global.System.Data.DataColumn() {Me.tablet_注文情報.c_注文情報コードColumn}, New Global.System.Data.DataColumn() {Me.tablet_注文詳細.c_注文情報コードColumn}, false)
        Me.Relations.Add(Me.relationFK_注文情報_注文詳細)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_メールアドレスマスタ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_注文情報() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_メールマスタ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_メール条件情報() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_メール履歴() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_モールマスタ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_取得失敗メール情報() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_商品マスタ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_注文者情報() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializet_注文詳細() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet = New ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class t_メールアドレスマスタDataTable
        Inherits Global.System.Data.TypedTableBase(Of t_メールアドレスマスタRow)
        
        Private columnc_メールアドレスコード As Global.System.Data.DataColumn
        
        Private columnc_管理名 As Global.System.Data.DataColumn
        
        Private columnc_メールアドレス As Global.System.Data.DataColumn
        
        Private columnc_SMTPサーバー As Global.System.Data.DataColumn
        
        Private columnc_POPサーバー As Global.System.Data.DataColumn
        
        Private columnc_アカウント As Global.System.Data.DataColumn
        
        Private columnc_パスワード As Global.System.Data.DataColumn
        
        Private columnc_送信アカウント As Global.System.Data.DataColumn
        
        Private columnc_送信パスワード As Global.System.Data.DataColumn
        
        Private columnc_受信ポート As Global.System.Data.DataColumn
        
        Private columnc_送信ポート As Global.System.Data.DataColumn
        
        Private columnc_認証要否フラグ As Global.System.Data.DataColumn
        
        Private columnc_受信と同じフラグ As Global.System.Data.DataColumn
        
        Private columnc_送信前に受信フラグ As Global.System.Data.DataColumn
        
        Private columnc_SPA認証フラグ As Global.System.Data.DataColumn
        
        Private columnc_削除フラグ As Global.System.Data.DataColumn
        
        Private columnc_受信用メールフラグ As Global.System.Data.DataColumn
        
        Private columnc_POP_SSlフラグ As Global.System.Data.DataColumn
        
        Private columnc_POP_APOPフラグ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_メールアドレスマスタ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_メールアドレスコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_メールアドレスコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_管理名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_管理名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_メールアドレスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_メールアドレス
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_SMTPサーバーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_SMTPサーバー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_POPサーバーColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_POPサーバー
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_アカウントColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_アカウント
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_パスワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_パスワード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_送信アカウントColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_送信アカウント
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_送信パスワードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_送信パスワード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_受信ポートColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_受信ポート
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_送信ポートColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_送信ポート
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_認証要否フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_認証要否フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_受信と同じフラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_受信と同じフラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_送信前に受信フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_送信前に受信フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_SPA認証フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_SPA認証フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_削除フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_削除フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_受信用メールフラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_受信用メールフラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_POP_SSlフラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_POP_SSlフラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_POP_APOPフラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_POP_APOPフラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_メールアドレスマスタRow
            Get
                Return CType(Me.Rows(index),t_メールアドレスマスタRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メールアドレスマスタRowChanging As t_メールアドレスマスタRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メールアドレスマスタRowChanged As t_メールアドレスマスタRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メールアドレスマスタRowDeleting As t_メールアドレスマスタRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メールアドレスマスタRowDeleted As t_メールアドレスマスタRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addt_メールアドレスマスタRow(ByVal row As t_メールアドレスマスタRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addt_メールアドレスマスタRow(ByVal c_管理名 As String, ByVal c_メールアドレス As String, ByVal c_SMTPサーバー As String, ByVal c_POPサーバー As String, ByVal c_アカウント As String, ByVal c_パスワード As String, ByVal c_送信アカウント As String, ByVal c_送信パスワード As String, ByVal c_受信ポート As Short, ByVal c_送信ポート As Short, ByVal c_認証要否フラグ As Boolean, ByVal c_受信と同じフラグ As Boolean, ByVal c_送信前に受信フラグ As Boolean, ByVal c_SPA認証フラグ As Boolean, ByVal c_削除フラグ As Boolean, ByVal c_受信用メールフラグ As Boolean, ByVal c_POP_SSlフラグ As Boolean, ByVal c_POP_APOPフラグ As Boolean) As t_メールアドレスマスタRow
            Dim rowt_メールアドレスマスタRow As t_メールアドレスマスタRow = CType(Me.NewRow,t_メールアドレスマスタRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, c_管理名, c_メールアドレス, c_SMTPサーバー, c_POPサーバー, c_アカウント, c_パスワード, c_送信アカウント, c_送信パスワード, c_受信ポート, c_送信ポート, c_認証要否フラグ, c_受信と同じフラグ, c_送信前に受信フラグ, c_SPA認証フラグ, c_削除フラグ, c_受信用メールフラグ, c_POP_SSlフラグ, c_POP_APOPフラグ}
            rowt_メールアドレスマスタRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_メールアドレスマスタRow)
            Return rowt_メールアドレスマスタRow
        End Function
        
    End Class
    
End Class
