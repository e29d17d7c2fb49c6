Option Strict Off
Option Explicit On

Partial Public Class ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_メールアドレスマスタDataTable
        Inherits Global.System.Data.TypedTableBase(Of t_メールアドレスマスタRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByc_メールアドレスコード(ByVal c_メールアドレスコード As Integer) As t_メールアドレスマスタRow
            Return CType(Me.Rows.Find(New Object() {c_メールアドレスコード}),t_メールアドレスマスタRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_メールアドレスマスタDataTable = CType(MyBase.Clone,t_メールアドレスマスタDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_メールアドレスマスタDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnc_メールアドレスコード = MyBase.Columns("c_メールアドレスコード")
            Me.columnc_管理名 = MyBase.Columns("c_管理名")
            Me.columnc_メールアドレス = MyBase.Columns("c_メールアドレス")
            Me.columnc_SMTPサーバー = MyBase.Columns("c_SMTPサーバー")
            Me.columnc_POPサーバー = MyBase.Columns("c_POPサーバー")
            Me.columnc_アカウント = MyBase.Columns("c_アカウント")
            Me.columnc_パスワード = MyBase.Columns("c_パスワード")
            Me.columnc_送信アカウント = MyBase.Columns("c_送信アカウント")
            Me.columnc_送信パスワード = MyBase.Columns("c_送信パスワード")
            Me.columnc_受信ポート = MyBase.Columns("c_受信ポート")
            Me.columnc_送信ポート = MyBase.Columns("c_送信ポート")
            Me.columnc_認証要否フラグ = MyBase.Columns("c_認証要否フラグ")
            Me.columnc_受信と同じフラグ = MyBase.Columns("c_受信と同じフラグ")
            Me.columnc_送信前に受信フラグ = MyBase.Columns("c_送信前に受信フラグ")
            Me.columnc_SPA認証フラグ = MyBase.Columns("c_SPA認証フラグ")
            Me.columnc_削除フラグ = MyBase.Columns("c_削除フラグ")
            Me.columnc_受信用メールフラグ = MyBase.Columns("c_受信用メールフラグ")
            Me.columnc_POP_SSlフラグ = MyBase.Columns("c_POP_SSlフラグ")
            Me.columnc_POP_APOPフラグ = MyBase.Columns("c_POP_APOPフラグ")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnc_メールアドレスコード = New Global.System.Data.DataColumn("c_メールアドレスコード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_メールアドレスコード)
            Me.columnc_管理名 = New Global.System.Data.DataColumn("c_管理名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_管理名)
            Me.columnc_メールアドレス = New Global.System.Data.DataColumn("c_メールアドレス", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_メールアドレス)
            Me.columnc_SMTPサーバー = New Global.System.Data.DataColumn("c_SMTPサーバー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_SMTPサーバー)
            Me.columnc_POPサーバー = New Global.System.Data.DataColumn("c_POPサーバー", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_POPサーバー)
            Me.columnc_アカウント = New Global.System.Data.DataColumn("c_アカウント", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_アカウント)
            Me.columnc_パスワード = New Global.System.Data.DataColumn("c_パスワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_パスワード)
            Me.columnc_送信アカウント = New Global.System.Data.DataColumn("c_送信アカウント", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_送信アカウント)
            Me.columnc_送信パスワード = New Global.System.Data.DataColumn("c_送信パスワード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_送信パスワード)
            Me.columnc_受信ポート = New Global.System.Data.DataColumn("c_受信ポート", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_受信ポート)
            Me.columnc_送信ポート = New Global.System.Data.DataColumn("c_送信ポート", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_送信ポート)
            Me.columnc_認証要否フラグ = New Global.System.Data.DataColumn("c_認証要否フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_認証要否フラグ)
            Me.columnc_受信と同じフラグ = New Global.System.Data.DataColumn("c_受信と同じフラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_受信と同じフラグ)
            Me.columnc_送信前に受信フラグ = New Global.System.Data.DataColumn("c_送信前に受信フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_送信前に受信フラグ)
            Me.columnc_SPA認証フラグ = New Global.System.Data.DataColumn("c_SPA認証フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_SPA認証フラグ)
            Me.columnc_削除フラグ = New Global.System.Data.DataColumn("c_削除フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_削除フラグ)
            Me.columnc_受信用メールフラグ = New Global.System.Data.DataColumn("c_受信用メールフラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_受信用メールフラグ)
            Me.columnc_POP_SSlフラグ = New Global.System.Data.DataColumn("c_POP_SSlフラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_POP_SSlフラグ)
            Me.columnc_POP_APOPフラグ = New Global.System.Data.DataColumn("c_POP_APOPフラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_POP_APOPフラグ)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnc_メールアドレスコード}, true))
            Me.columnc_メールアドレスコード.AutoIncrement = true
            Me.columnc_メールアドレスコード.AutoIncrementSeed = 1
            Me.columnc_メールアドレスコード.AllowDBNull = false
            Me.columnc_メールアドレスコード.Unique = true
            Me.columnc_管理名.MaxLength = 255
            Me.columnc_メールアドレス.MaxLength = 70
            Me.columnc_SMTPサーバー.MaxLength = 255
            Me.columnc_POPサーバー.MaxLength = 255
            Me.columnc_アカウント.MaxLength = 128
            Me.columnc_パスワード.MaxLength = 128
            Me.columnc_送信アカウント.MaxLength = 128
            Me.columnc_送信パスワード.MaxLength = 128
            Me.columnc_受信ポート.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newt_メールアドレスマスタRow() As t_メールアドレスマスタRow
            Return CType(Me.NewRow,t_メールアドレスマスタRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_メールアドレスマスタRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_メールアドレスマスタRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent t_メールアドレスマスタRowChanged(Me, New t_メールアドレスマスタRowChangeEvent(CType(e.Row,t_メールアドレスマスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent t_メールアドレスマスタRowChanging(Me, New t_メールアドレスマスタRowChangeEvent(CType(e.Row,t_メールアドレスマスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent t_メールアドレスマスタRowDeleted(Me, New t_メールアドレスマスタRowChangeEvent(CType(e.Row,t_メールアドレスマスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent t_メールアドレスマスタRowDeleting(Me, New t_メールアドレスマスタRowChangeEvent(CType(e.Row,t_メールアドレスマスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removet_メールアドレスマスタRow(ByVal row As t_メールアドレスマスタRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet = New ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "t_メールアドレスマスタDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class t_注文情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_注文情報Row)
        
        Private columnc_注文情報コード As Global.System.Data.DataColumn
        
        Private columnc_モールコード As Global.System.Data.DataColumn
        
        Private columnc_注文者コード As Global.System.Data.DataColumn
        
        Private columnc_受注番号 As Global.System.Data.DataColumn
        
        Private columnc_注文日時 As Global.System.Data.DataColumn
        
        Private columnc_支払方法 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_注文情報"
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
        Public ReadOnly Property c_注文情報コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_注文情報コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_モールコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_モールコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_注文者コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_注文者コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_受注番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_受注番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_注文日時Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_注文日時
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_支払方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_支払方法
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_注文情報Row
            Get
                Return CType(Me.Rows(index),t_注文情報Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_注文情報RowChanging As t_注文情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_注文情報RowChanged As t_注文情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_注文情報RowDeleting As t_注文情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_注文情報RowDeleted As t_注文情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addt_注文情報Row(ByVal row As t_注文情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addt_注文情報Row(ByVal parentt_モールマスタRowByFK_モールマスタ_注文情報 As t_モールマスタRow, ByVal parentt_注文者情報RowByFK_注文者情報_注文情報 As t_注文者情報Row, ByVal c_受注番号 As String, ByVal c_注文日時 As Date, ByVal c_支払方法 As String) As t_注文情報Row
            Dim rowt_注文情報Row As t_注文情報Row = CType(Me.NewRow,t_注文情報Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, c_受注番号, c_注文日時, c_支払方法}
            If (Not (parentt_モールマスタRowByFK_モールマスタ_注文情報) Is Nothing) Then
                columnValuesArray(1) = parentt_モールマスタRowByFK_モールマスタ_注文情報(0)
            End If
            If (Not (parentt_注文者情報RowByFK_注文者情報_注文情報) Is Nothing) Then
                columnValuesArray(2) = parentt_注文者情報RowByFK_注文者情報_注文情報(0)
            End If
            rowt_注文情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_注文情報Row)
            Return rowt_注文情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByc_注文情報コード(ByVal c_注文情報コード As Integer) As t_注文情報Row
            Return CType(Me.Rows.Find(New Object() {c_注文情報コード}),t_注文情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_注文情報DataTable = CType(MyBase.Clone,t_注文情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
