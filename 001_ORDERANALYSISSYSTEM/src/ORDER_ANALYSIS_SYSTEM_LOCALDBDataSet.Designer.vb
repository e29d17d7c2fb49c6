'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablet_メールアドレスマスタ As t_メールアドレスマスタDataTable
    
    Private tablet_注文情報 As t_注文情報DataTable
    
    Private tablet_メールマスタ As t_メールマスタDataTable
    
    Private tablet_メール条件情報 As t_メール条件情報DataTable
    
    Private tablet_メール履歴 As t_メール履歴DataTable
    
    Private tablet_モールマスタ As t_モールマスタDataTable
    
    Private tablet_取得失敗メール情報 As t_取得失敗メール情報DataTable
    
    Private tablet_商品マスタ As t_商品マスタDataTable
    
    Private tablet_注文者情報 As t_注文者情報DataTable
    
    Private tablet_注文詳細 As t_注文詳細DataTable
    
    Private relationFK_モールマスタ_注文情報 As Global.System.Data.DataRelation
    
    Private relationFK_注文者情報_注文情報 As Global.System.Data.DataRelation
    
    Private relationFK_アドレスマスタ_メール条件情報 As Global.System.Data.DataRelation
    
    Private relationFK_メールマスタ_メール条件情報 As Global.System.Data.DataRelation
    
    Private relationFK_アドレスマスタ_メール履歴 As Global.System.Data.DataRelation
    
    Private relationFK_注文情報_取得失敗メール情報 As Global.System.Data.DataRelation
    
    Private relationFK_商品マスタ_注文詳細 As Global.System.Data.DataRelation
    
    Private relationFK_注文情報_注文詳細 As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("t_メールアドレスマスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_メールアドレスマスタDataTable(ds.Tables("t_メールアドレスマスタ")))
            End If
            If (Not (ds.Tables("t_注文情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_注文情報DataTable(ds.Tables("t_注文情報")))
            End If
            If (Not (ds.Tables("t_メールマスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_メールマスタDataTable(ds.Tables("t_メールマスタ")))
            End If
            If (Not (ds.Tables("t_メール条件情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_メール条件情報DataTable(ds.Tables("t_メール条件情報")))
            End If
            If (Not (ds.Tables("t_メール履歴")) Is Nothing) Then
                MyBase.Tables.Add(New t_メール履歴DataTable(ds.Tables("t_メール履歴")))
            End If
            If (Not (ds.Tables("t_モールマスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_モールマスタDataTable(ds.Tables("t_モールマスタ")))
            End If
            If (Not (ds.Tables("t_取得失敗メール情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_取得失敗メール情報DataTable(ds.Tables("t_取得失敗メール情報")))
            End If
            If (Not (ds.Tables("t_商品マスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_商品マスタDataTable(ds.Tables("t_商品マスタ")))
            End If
            If (Not (ds.Tables("t_注文者情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_注文者情報DataTable(ds.Tables("t_注文者情報")))
            End If
            If (Not (ds.Tables("t_注文詳細")) Is Nothing) Then
                MyBase.Tables.Add(New t_注文詳細DataTable(ds.Tables("t_注文詳細")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_メールアドレスマスタ() As t_メールアドレスマスタDataTable
        Get
            Return Me.tablet_メールアドレスマスタ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_注文情報() As t_注文情報DataTable
        Get
            Return Me.tablet_注文情報
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_メールマスタ() As t_メールマスタDataTable
        Get
            Return Me.tablet_メールマスタ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_メール条件情報() As t_メール条件情報DataTable
        Get
            Return Me.tablet_メール条件情報
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_メール履歴() As t_メール履歴DataTable
        Get
            Return Me.tablet_メール履歴
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_モールマスタ() As t_モールマスタDataTable
        Get
            Return Me.tablet_モールマスタ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_取得失敗メール情報() As t_取得失敗メール情報DataTable
        Get
            Return Me.tablet_取得失敗メール情報
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_商品マスタ() As t_商品マスタDataTable
        Get
            Return Me.tablet_商品マスタ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_注文者情報() As t_注文者情報DataTable
        Get
            Return Me.tablet_注文者情報
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property t_注文詳細() As t_注文詳細DataTable
        Get
            Return Me.tablet_注文詳細
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet = CType(MyBase.Clone,ORDER_ANALYSIS_SYSTEM_LOCALDBDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("t_メールアドレスマスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_メールアドレスマスタDataTable(ds.Tables("t_メールアドレスマスタ")))
            End If
            If (Not (ds.Tables("t_注文情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_注文情報DataTable(ds.Tables("t_注文情報")))
            End If
            If (Not (ds.Tables("t_メールマスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_メールマスタDataTable(ds.Tables("t_メールマスタ")))
            End If
            If (Not (ds.Tables("t_メール条件情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_メール条件情報DataTable(ds.Tables("t_メール条件情報")))
            End If
            If (Not (ds.Tables("t_メール履歴")) Is Nothing) Then
                MyBase.Tables.Add(New t_メール履歴DataTable(ds.Tables("t_メール履歴")))
            End If
            If (Not (ds.Tables("t_モールマスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_モールマスタDataTable(ds.Tables("t_モールマスタ")))
            End If
            If (Not (ds.Tables("t_取得失敗メール情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_取得失敗メール情報DataTable(ds.Tables("t_取得失敗メール情報")))
            End If
            If (Not (ds.Tables("t_商品マスタ")) Is Nothing) Then
                MyBase.Tables.Add(New t_商品マスタDataTable(ds.Tables("t_商品マスタ")))
            End If
            If (Not (ds.Tables("t_注文者情報")) Is Nothing) Then
                MyBase.Tables.Add(New t_注文者情報DataTable(ds.Tables("t_注文者情報")))
            End If
            If (Not (ds.Tables("t_注文詳細")) Is Nothing) Then
                MyBase.Tables.Add(New t_注文詳細DataTable(ds.Tables("t_注文詳細")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablet_メールアドレスマスタ = CType(MyBase.Tables("t_メールアドレスマスタ"),t_メールアドレスマスタDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_メールアドレスマスタ) Is Nothing) Then
                Me.tablet_メールアドレスマスタ.InitVars
            End If
        End If
        Me.tablet_注文情報 = CType(MyBase.Tables("t_注文情報"),t_注文情報DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_注文情報) Is Nothing) Then
                Me.tablet_注文情報.InitVars
            End If
        End If
        Me.tablet_メールマスタ = CType(MyBase.Tables("t_メールマスタ"),t_メールマスタDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_メールマスタ) Is Nothing) Then
                Me.tablet_メールマスタ.InitVars
            End If
        End If
        Me.tablet_メール条件情報 = CType(MyBase.Tables("t_メール条件情報"),t_メール条件情報DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_メール条件情報) Is Nothing) Then
                Me.tablet_メール条件情報.InitVars
            End If
        End If
        Me.tablet_メール履歴 = CType(MyBase.Tables("t_メール履歴"),t_メール履歴DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_メール履歴) Is Nothing) Then
                Me.tablet_メール履歴.InitVars
            End If
        End If
        Me.tablet_モールマスタ = CType(MyBase.Tables("t_モールマスタ"),t_モールマスタDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_モールマスタ) Is Nothing) Then
                Me.tablet_モールマスタ.InitVars
            End If
        End If
        Me.tablet_取得失敗メール情報 = CType(MyBase.Tables("t_取得失敗メール情報"),t_取得失敗メール情報DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_取得失敗メール情報) Is Nothing) Then
                Me.tablet_取得失敗メール情報.InitVars
            End If
        End If
        Me.tablet_商品マスタ = CType(MyBase.Tables("t_商品マスタ"),t_商品マスタDataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_商品マスタ) Is Nothing) Then
                Me.tablet_商品マスタ.InitVars
            End If
        End If
        Me.tablet_注文者情報 = CType(MyBase.Tables("t_注文者情報"),t_注文者情報DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_注文者情報) Is Nothing) Then
                Me.tablet_注文者情報.InitVars
            End If
        End If
        Me.tablet_注文詳細 = CType(MyBase.Tables("t_注文詳細"),t_注文詳細DataTable)
        If (initTable = true) Then
            If (Not (Me.tablet_注文詳細) Is Nothing) Then
                Me.tablet_注文詳細.InitVars
            End If
        End If
        Me.relationFK_モールマスタ_注文情報 = Me.Relations("FK_モールマスタ_注文情報")
        Me.relationFK_注文者情報_注文情報 = Me.Relations("FK_注文者情報_注文情報")
        Me.relationFK_アドレスマスタ_メール条件情報 = Me.Relations("FK_アドレスマスタ_メール条件情報")
        Me.relationFK_メールマスタ_メール条件情報 = Me.Relations("FK_メールマスタ_メール条件情報")
        Me.relationFK_アドレスマスタ_メール履歴 = Me.Relations("FK_アドレスマスタ_メール履歴")
        Me.relationFK_注文情報_取得失敗メール情報 = Me.Relations("FK_注文情報_取得失敗メール情報")
        Me.relationFK_商品マスタ_注文詳細 = Me.Relations("FK_商品マスタ_注文詳細")
        Me.relationFK_注文情報_注文詳細 = Me.Relations("FK_注文情報_注文詳細")
    End Sub
    
End Class
