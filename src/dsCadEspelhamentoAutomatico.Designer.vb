'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsCadEspelhamentoAutomatico"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsCadEspelhamentoAutomatico
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid() As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable
        Get
            Return Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsCadEspelhamentoAutomatico = CType(MyBase.Clone,dsCadEspelhamentoAutomatico)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid = CType(MyBase.Tables("Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid"),Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable)
        If (initTable = true) AndAlso (Not (Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid) Is Nothing) Then
            Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCadEspelhamentoAutomatico"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCadEspelhamentoAutomatico.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid = New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsCadEspelhamentoAutomatico = New dsCadEspelhamentoAutomatico()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnGR_ASsoc As Global.System.Data.DataColumn
        
        Private columnPermiteControle As Global.System.Data.DataColumn
        
        Private columnEnviaComando As Global.System.Data.DataColumn
        
        Private columnDataCriacao As Global.System.Data.DataColumn
        
        Private columnDuracao As Global.System.Data.DataColumn
        
        Private columnDataInicio As Global.System.Data.DataColumn
        
        Private columnDataFim As Global.System.Data.DataColumn
        
        Private columnAtivo As Global.System.Data.DataColumn
        
        Private columnCriadoPor As Global.System.Data.DataColumn
        
        Private columnIPOrigem As Global.System.Data.DataColumn
        
        Private columnidSistema As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GR_ASsocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGR_ASsoc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PermiteControleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermiteControle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EnviaComandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnviaComando
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataCriacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCriacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DuracaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuracao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataInicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataFimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AtivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAtivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CriadoPorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriadoPor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IPOrigemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPOrigem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property idSistemaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidSistema
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChanging As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChanged As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowDeleting As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowDeleted As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow(ByVal Cliente As String, ByVal GR_ASsoc As String, ByVal PermiteControle As String, ByVal EnviaComando As String, ByVal DataCriacao As Date, ByVal Duracao As String, ByVal DataInicio As Date, ByVal DataFim As String, ByVal Ativo As String, ByVal CriadoPor As String, ByVal IPOrigem As String) As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
            Dim rowQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow = CType(Me.NewRow,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
            Dim columnValuesArray() As Object = New Object() {Cliente, GR_ASsoc, PermiteControle, EnviaComando, DataCriacao, Duracao, DataInicio, DataFim, Ativo, CriadoPor, IPOrigem, Nothing}
            rowQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
            Return rowQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByidSistema(ByVal idSistema As Integer) As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
            Return CType(Me.Rows.Find(New Object() {idSistema}),Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable = CType(MyBase.Clone,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnGR_ASsoc = MyBase.Columns("GR_ASsoc")
            Me.columnPermiteControle = MyBase.Columns("PermiteControle")
            Me.columnEnviaComando = MyBase.Columns("EnviaComando")
            Me.columnDataCriacao = MyBase.Columns("DataCriacao")
            Me.columnDuracao = MyBase.Columns("Duracao")
            Me.columnDataInicio = MyBase.Columns("DataInicio")
            Me.columnDataFim = MyBase.Columns("DataFim")
            Me.columnAtivo = MyBase.Columns("Ativo")
            Me.columnCriadoPor = MyBase.Columns("CriadoPor")
            Me.columnIPOrigem = MyBase.Columns("IPOrigem")
            Me.columnidSistema = MyBase.Columns("idSistema")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnGR_ASsoc = New Global.System.Data.DataColumn("GR_ASsoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGR_ASsoc)
            Me.columnPermiteControle = New Global.System.Data.DataColumn("PermiteControle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermiteControle)
            Me.columnEnviaComando = New Global.System.Data.DataColumn("EnviaComando", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnviaComando)
            Me.columnDataCriacao = New Global.System.Data.DataColumn("DataCriacao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCriacao)
            Me.columnDuracao = New Global.System.Data.DataColumn("Duracao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuracao)
            Me.columnDataInicio = New Global.System.Data.DataColumn("DataInicio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInicio)
            Me.columnDataFim = New Global.System.Data.DataColumn("DataFim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFim)
            Me.columnAtivo = New Global.System.Data.DataColumn("Ativo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAtivo)
            Me.columnCriadoPor = New Global.System.Data.DataColumn("CriadoPor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriadoPor)
            Me.columnIPOrigem = New Global.System.Data.DataColumn("IPOrigem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPOrigem)
            Me.columnidSistema = New Global.System.Data.DataColumn("idSistema", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidSistema)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidSistema}, true))
            Me.columnCliente.MaxLength = 100
            Me.columnGR_ASsoc.AllowDBNull = false
            Me.columnGR_ASsoc.MaxLength = 100
            Me.columnPermiteControle.ReadOnly = true
            Me.columnPermiteControle.MaxLength = 3
            Me.columnEnviaComando.ReadOnly = true
            Me.columnEnviaComando.MaxLength = 3
            Me.columnDataCriacao.AllowDBNull = false
            Me.columnDuracao.ReadOnly = true
            Me.columnDuracao.MaxLength = 10
            Me.columnDataInicio.AllowDBNull = false
            Me.columnDataFim.ReadOnly = true
            Me.columnDataFim.MaxLength = 21
            Me.columnAtivo.ReadOnly = true
            Me.columnAtivo.MaxLength = 3
            Me.columnCriadoPor.AllowDBNull = false
            Me.columnCriadoPor.MaxLength = 50
            Me.columnIPOrigem.AllowDBNull = false
            Me.columnIPOrigem.MaxLength = 20
            Me.columnidSistema.AutoIncrement = true
            Me.columnidSistema.AutoIncrementSeed = -1
            Me.columnidSistema.AutoIncrementStep = -1
            Me.columnidSistema.AllowDBNull = false
            Me.columnidSistema.ReadOnly = true
            Me.columnidSistema.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow() As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
            Return CType(Me.NewRow,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChanged(Me, New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChanging(Me, New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowDeleted(Me, New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowDeleting(Me, New Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsCadEspelhamentoAutomatico = New dsCadEspelhamentoAutomatico()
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
            attribute2.FixedValue = "Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid = CType(Me.Table,Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cliente' in table 'Qry_Dalredex_Cadastro_EspelhamentoAutoma"& _ 
                            "tico_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GR_ASsoc() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.GR_ASsocColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.GR_ASsocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PermiteControle() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.PermiteControleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PermiteControle' in table 'Qry_Dalredex_Cadastro_Espelhamen"& _ 
                            "toAutomatico_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.PermiteControleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EnviaComando() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.EnviaComandoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnviaComando' in table 'Qry_Dalredex_Cadastro_Espelhamento"& _ 
                            "Automatico_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.EnviaComandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataCriacao() As Date
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataCriacaoColumn),Date)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataCriacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Duracao() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DuracaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duracao' in table 'Qry_Dalredex_Cadastro_EspelhamentoAutoma"& _ 
                            "tico_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DuracaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataInicio() As Date
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataInicioColumn),Date)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataInicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataFim() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataFimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataFim' in table 'Qry_Dalredex_Cadastro_EspelhamentoAutomat"& _ 
                            "ico_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataFimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ativo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.AtivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ativo' in table 'Qry_Dalredex_Cadastro_EspelhamentoAutomatic"& _ 
                            "o_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.AtivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CriadoPor() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.CriadoPorColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.CriadoPorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IPOrigem() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.IPOrigemColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.IPOrigemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idSistema() As Integer
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.idSistemaColumn),Integer)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.idSistemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetClienteNull()
            Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPermiteControleNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.PermiteControleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPermiteControleNull()
            Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.PermiteControleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEnviaComandoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.EnviaComandoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEnviaComandoNull()
            Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.EnviaComandoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDuracaoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DuracaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDuracaoNull()
            Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DuracaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataFimNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataFimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataFimNull()
            Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.DataFimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAtivoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.AtivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAtivoNull()
            Me(Me.tableQry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid.AtivoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

Namespace dsCadEspelhamentoAutomaticoTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _clearBeforeFill As Boolean
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.dsCadEspelhamentoAutomatico.Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGridDataTable, ByVal idOrganizacao As Long, ByVal idUsuario As Long, ByVal idRegistro As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Cadastro_EspelhamentoAutomatico_RetornaGrid")
            command.CommandType = Global.System.Data.CommandType.StoredProcedure
            command.Parameters.AddWithValue("@idOrganizacao", idOrganizacao)
            command.Parameters.AddWithValue("@idUsuario", idUsuario)
            command.Parameters.AddWithValue("@idRegistro", idRegistro)
            Return Me.ExecutaFill(command, dataTable)
        End Function
        
        '''<summary>
        '''Runs the command on the connection the program holds after login (Main.strConexao when the
        '''setting has not been set).
        '''</summary>
        Private Function ExecutaFill(ByVal command As Global.System.Data.SqlClient.SqlCommand, ByVal dataTable As Global.System.Data.DataTable) As Integer
            Dim strConexao As String = Global.Dalredex.My.MySettings.Default._3SConnectionString
            If String.IsNullOrEmpty(strConexao) Then
                strConexao = Global.Dalredex.Main.strConexao
            End If
            For Each parameter As Global.System.Data.SqlClient.SqlParameter In command.Parameters
                If parameter.Value Is Nothing Then
                    parameter.Value = Global.System.DBNull.Value
                End If
            Next
            Using connection As New Global.System.Data.SqlClient.SqlConnection(strConexao)
                command.Connection = connection
                Using adapter As New Global.System.Data.SqlClient.SqlDataAdapter(command)
                    If (Me.ClearBeforeFill = true) Then
                        dataTable.Clear
                    End If
                    Return adapter.Fill(dataTable)
                End Using
            End Using
        End Function
    End Class
End Namespace
