Partial Public Class ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class t_メールマスタDataTable
        Inherits Global.System.Data.TypedTableBase(Of t_メールマスタRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent t_メールマスタRowDeleted(Me, New t_メールマスタRowChangeEvent(CType(e.Row,t_メールマスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent t_メールマスタRowDeleting(Me, New t_メールマスタRowChangeEvent(CType(e.Row,t_メールマスタRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removet_メールマスタRow(ByVal row As t_メールマスタRow)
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
            attribute2.FixedValue = "t_メールマスタDataTable"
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
    Partial Public Class t_メール条件情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of t_メール条件情報Row)
        
        Private columnc_メール条件情報コード As Global.System.Data.DataColumn
        
        Private columnc_メールアドレスコード As Global.System.Data.DataColumn
        
        Private columnc_メールコード As Global.System.Data.DataColumn
        
        Private columnc_即返信フラグ As Global.System.Data.DataColumn
        
        Private columnc_フォローメールフラグ As Global.System.Data.DataColumn
        
        Private columnc_条件優先度 As Global.System.Data.DataColumn
        
        Private columnc_決済方法 As Global.System.Data.DataColumn
        
        Private columnc_リピート回数 As Global.System.Data.DataColumn
        
        Private columnc_商品管理番号 As Global.System.Data.DataColumn
        
        Private columnc_注文後日数 As Global.System.Data.DataColumn
        
        Private columnc_無条件フラグ As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "t_メール条件情報"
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
        Public ReadOnly Property c_メール条件情報コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_メール条件情報コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_メールアドレスコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_メールアドレスコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_メールコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_メールコード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_即返信フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_即返信フラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_フォローメールフラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_フォローメールフラグ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_条件優先度Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_条件優先度
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_決済方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_決済方法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_リピート回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_リピート回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_商品管理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_商品管理番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_注文後日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_注文後日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property c_無条件フラグColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnc_無条件フラグ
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As t_メール条件情報Row
            Get
                Return CType(Me.Rows(index),t_メール条件情報Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メール条件情報RowChanging As t_メール条件情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メール条件情報RowChanged As t_メール条件情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メール条件情報RowDeleting As t_メール条件情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event t_メール条件情報RowDeleted As t_メール条件情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addt_メール条件情報Row(ByVal row As t_メール条件情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addt_メール条件情報Row(ByVal parentt_メールアドレスマスタRowByFK_アドレスマスタ_メール条件情報 As t_メールアドレスマスタRow, ByVal parentt_メールマスタRowByFK_メールマスタ_メール条件情報 As t_メールマスタRow, ByVal c_即返信フラグ As Boolean, ByVal c_フォローメールフラグ As Boolean, ByVal c_条件優先度 As Short, ByVal c_決済方法 As String, ByVal c_リピート回数 As String, ByVal c_商品管理番号 As String, ByVal c_注文後日数 As Short, ByVal c_無条件フラグ As Boolean) As t_メール条件情報Row
            Dim rowt_メール条件情報Row As t_メール条件情報Row = CType(Me.NewRow,t_メール条件情報Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Nothing, c_即返信フラグ, c_フォローメールフラグ, c_条件優先度, c_決済方法, c_リピート回数, c_商品管理番号, c_注文後日数, c_無条件フラグ}
            If (Not (parentt_メールアドレスマスタRowByFK_アドレスマスタ_メール条件情報) Is Nothing) Then
                columnValuesArray(1) = parentt_メールアドレスマスタRowByFK_アドレスマスタ_メール条件情報(0)
            End If
            If (Not (parentt_メールマスタRowByFK_メールマスタ_メール条件情報) Is Nothing) Then
                columnValuesArray(2) = parentt_メールマスタRowByFK_メールマスタ_メール条件情報(0)
            End If
            rowt_メール条件情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowt_メール条件情報Row)
            Return rowt_メール条件情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByc_メール条件情報コード(ByVal c_メール条件情報コード As Integer) As t_メール条件情報Row
            Return CType(Me.Rows.Find(New Object() {c_メール条件情報コード}),t_メール条件情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As t_メール条件情報DataTable = CType(MyBase.Clone,t_メール条件情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New t_メール条件情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnc_メール条件情報コード = MyBase.Columns("c_メール条件情報コード")
            Me.columnc_メールアドレスコード = MyBase.Columns("c_メールアドレスコード")
            Me.columnc_メールコード = MyBase.Columns("c_メールコード")
            Me.columnc_即返信フラグ = MyBase.Columns("c_即返信フラグ")
            Me.columnc_フォローメールフラグ = MyBase.Columns("c_フォローメールフラグ")
            Me.columnc_条件優先度 = MyBase.Columns("c_条件優先度")
            Me.columnc_決済方法 = MyBase.Columns("c_決済方法")
            Me.columnc_リピート回数 = MyBase.Columns("c_リピート回数")
            Me.columnc_商品管理番号 = MyBase.Columns("c_商品管理番号")
            Me.columnc_注文後日数 = MyBase.Columns("c_注文後日数")
            Me.columnc_無条件フラグ = MyBase.Columns("c_無条件フラグ")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnc_メール条件情報コード = New Global.System.Data.DataColumn("c_メール条件情報コード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_メール条件情報コード)
            Me.columnc_メールアドレスコード = New Global.System.Data.DataColumn("c_メールアドレスコード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_メールアドレスコード)
            Me.columnc_メールコード = New Global.System.Data.DataColumn("c_メールコード", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_メールコード)
            Me.columnc_即返信フラグ = New Global.System.Data.DataColumn("c_即返信フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_即返信フラグ)
            Me.columnc_フォローメールフラグ = New Global.System.Data.DataColumn("c_フォローメールフラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_フォローメールフラグ)
            Me.columnc_条件優先度 = New Global.System.Data.DataColumn("c_条件優先度", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_条件優先度)
            Me.columnc_決済方法 = New Global.System.Data.DataColumn("c_決済方法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_決済方法)
            Me.columnc_リピート回数 = New Global.System.Data.DataColumn("c_リピート回数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_リピート回数)
            Me.columnc_商品管理番号 = New Global.System.Data.DataColumn("c_商品管理番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_商品管理番号)
            Me.columnc_注文後日数 = New Global.System.Data.DataColumn("c_注文後日数", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_注文後日数)
            Me.columnc_無条件フラグ = New Global.System.Data.DataColumn("c_無条件フラグ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnc_無条件フラグ)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnc_メール条件情報コード}, true))
            Me.columnc_メール条件情報コード.AutoIncrement = true
            Me.columnc_メール条件情報コード.AutoIncrementSeed = 1
            Me.columnc_メール条件情報コード.AllowDBNull = false
            Me.columnc_メール条件情報コード.Unique = true
            Me.columnc_決済方法.MaxLength = 255
            Me.columnc_リピート回数.MaxLength = 255
            Me.columnc_商品管理番号.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newt_メール条件情報Row() As t_メール条件情報Row
            Return CType(Me.NewRow,t_メール条件情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New t_メール条件情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(t_メール条件情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent t_メール条件情報RowChanged(Me, New t_メール条件情報RowChangeEvent(CType(e.Row,t_メール条件情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent t_メール条件情報RowChanging(Me, New t_メール条件情報RowChangeEvent(CType(e.Row,t_メール条件情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent t_メール条件情報RowDeleted(Me, New t_メール条件情報RowChangeEvent(CType(e.Row,t_メール条件情報Row), e.Action))
        End Sub
        
    End Class
    
End Class
