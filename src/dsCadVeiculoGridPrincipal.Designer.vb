Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsCadVeiculoGridPrincipal"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsCadVeiculoGridPrincipal
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid As Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable
    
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_Veiculo_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_Veiculo_RetornaGrid")))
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
    Public ReadOnly Property Qry_Dalredex_Cadastro_Veiculo_RetornaGrid() As Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable
        Get
            Return Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid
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
        Dim cln As dsCadVeiculoGridPrincipal = CType(MyBase.Clone,dsCadVeiculoGridPrincipal)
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_Veiculo_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_Veiculo_RetornaGrid")))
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
        Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid = CType(MyBase.Tables("Qry_Dalredex_Cadastro_Veiculo_RetornaGrid"),Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid) Is Nothing) Then
                Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCadVeiculoGridPrincipal"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCadVeiculoGridPrincipal.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid = New Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeQry_Dalredex_Cadastro_Veiculo_RetornaGrid() As Boolean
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
        Dim ds As dsCadVeiculoGridPrincipal = New dsCadVeiculoGridPrincipal()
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
    Public Delegate Sub Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnSegmento As Global.System.Data.DataColumn
        
        Private columnProprietário As Global.System.Data.DataColumn
        
        Private columnEspelhado As Global.System.Data.DataColumn
        
        Private columnFrota As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnMarca As Global.System.Data.DataColumn
        
        Private columnModelo As Global.System.Data.DataColumn
        
        Private columnCor As Global.System.Data.DataColumn
        
        Private columnChassi As Global.System.Data.DataColumn
        
        Private columnRenavam As Global.System.Data.DataColumn
        
        Private columnAno_Fabricação As Global.System.Data.DataColumn
        
        Private columnAno_Modelo As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnProduto As Global.System.Data.DataColumn
        
        Private columnVersão_Imobilizador As Global.System.Data.DataColumn
        
        Private columnConfiguração As Global.System.Data.DataColumn
        
        Private columnEquipamento As Global.System.Data.DataColumn
        
        Private columnNumSerie As Global.System.Data.DataColumn
        
        Private columnOperadora As Global.System.Data.DataColumn
        
        Private columnTelefone As Global.System.Data.DataColumn
        
        Private columnSIM_Card As Global.System.Data.DataColumn
        
        Private columnPendenciaFinanc As Global.System.Data.DataColumn
        
        Private columnidEquipamento As Global.System.Data.DataColumn
        
        Private columnidSistema As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Cadastro_Veiculo_RetornaGrid"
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
        Public ReadOnly Property SegmentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSegmento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProprietárioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProprietário
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EspelhadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEspelhado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FrotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PlacaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlaca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModelo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ChassiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChassi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RenavamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenavam
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ano_FabricaçãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAno_Fabricação
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ano_ModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAno_Modelo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProdutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Versão_ImobilizadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersão_Imobilizador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ConfiguraçãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfiguração
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EquipamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEquipamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NumSerieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumSerie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OperadoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperadora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TelefoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SIM_CardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIM_Card
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PendenciaFinancColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPendenciaFinanc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property idEquipamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidEquipamento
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChanging As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChanged As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowDeleting As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowDeleted As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_Cadastro_Veiculo_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_Cadastro_Veiculo_RetornaGridRow(ByVal Cliente As String, ByVal Segmento As String, ByVal Proprietário As String, ByVal Espelhado As String, ByVal Frota As String, ByVal Placa As String, ByVal Marca As String, ByVal Modelo As String, ByVal Cor As String, ByVal Chassi As String, ByVal Renavam As Long, ByVal Ano_Fabricação As Short, ByVal Ano_Modelo As Short, ByVal Status As String, ByVal Produto As String, ByVal Versão_Imobilizador As String, ByVal Configuração As String, ByVal Equipamento As String, ByVal NumSerie As Long, ByVal Operadora As String, ByVal Telefone As String, ByVal SIM_Card As String, ByVal PendenciaFinanc As String, ByVal idEquipamento As Long, ByVal idSistema As Long) As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow
            Dim rowQry_Dalredex_Cadastro_Veiculo_RetornaGridRow As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow = CType(Me.NewRow,Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
            Dim columnValuesArray() As Object = New Object() {Cliente, Segmento, Proprietário, Espelhado, Frota, Placa, Marca, Modelo, Cor, Chassi, Renavam, Ano_Fabricação, Ano_Modelo, Status, Produto, Versão_Imobilizador, Configuração, Equipamento, NumSerie, Operadora, Telefone, SIM_Card, PendenciaFinanc, idEquipamento, idSistema}
            rowQry_Dalredex_Cadastro_Veiculo_RetornaGridRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
            Return rowQry_Dalredex_Cadastro_Veiculo_RetornaGridRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByidSistema(ByVal idSistema As Long) As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow
            Return CType(Me.Rows.Find(New Object() {idSistema}),Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable = CType(MyBase.Clone,Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnSegmento = MyBase.Columns("Segmento")
            Me.columnProprietário = MyBase.Columns("Proprietário")
            Me.columnEspelhado = MyBase.Columns("Espelhado")
            Me.columnFrota = MyBase.Columns("Frota")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnMarca = MyBase.Columns("Marca")
            Me.columnModelo = MyBase.Columns("Modelo")
            Me.columnCor = MyBase.Columns("Cor")
            Me.columnChassi = MyBase.Columns("Chassi")
            Me.columnRenavam = MyBase.Columns("Renavam")
            Me.columnAno_Fabricação = MyBase.Columns("Ano Fabricação")
            Me.columnAno_Modelo = MyBase.Columns("Ano Modelo")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnProduto = MyBase.Columns("Produto")
            Me.columnVersão_Imobilizador = MyBase.Columns("Versão Imobilizador")
            Me.columnConfiguração = MyBase.Columns("Configuração")
            Me.columnEquipamento = MyBase.Columns("Equipamento")
            Me.columnNumSerie = MyBase.Columns("NumSerie")
            Me.columnOperadora = MyBase.Columns("Operadora")
            Me.columnTelefone = MyBase.Columns("Telefone")
            Me.columnSIM_Card = MyBase.Columns("SIM Card")
            Me.columnPendenciaFinanc = MyBase.Columns("PendenciaFinanc")
            Me.columnidEquipamento = MyBase.Columns("idEquipamento")
            Me.columnidSistema = MyBase.Columns("idSistema")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnSegmento = New Global.System.Data.DataColumn("Segmento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSegmento)
            Me.columnProprietário = New Global.System.Data.DataColumn("Proprietário", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProprietário)
            Me.columnEspelhado = New Global.System.Data.DataColumn("Espelhado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEspelhado)
            Me.columnFrota = New Global.System.Data.DataColumn("Frota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrota)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnMarca = New Global.System.Data.DataColumn("Marca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarca)
            Me.columnModelo = New Global.System.Data.DataColumn("Modelo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModelo)
            Me.columnCor = New Global.System.Data.DataColumn("Cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCor)
            Me.columnChassi = New Global.System.Data.DataColumn("Chassi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChassi)
            Me.columnRenavam = New Global.System.Data.DataColumn("Renavam", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenavam)
            Me.columnAno_Fabricação = New Global.System.Data.DataColumn("Ano Fabricação", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAno_Fabricação)
            Me.columnAno_Modelo = New Global.System.Data.DataColumn("Ano Modelo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAno_Modelo)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnProduto = New Global.System.Data.DataColumn("Produto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProduto)
            Me.columnVersão_Imobilizador = New Global.System.Data.DataColumn("Versão Imobilizador", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersão_Imobilizador)
            Me.columnConfiguração = New Global.System.Data.DataColumn("Configuração", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfiguração)
            Me.columnEquipamento = New Global.System.Data.DataColumn("Equipamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquipamento)
            Me.columnNumSerie = New Global.System.Data.DataColumn("NumSerie", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumSerie)
            Me.columnOperadora = New Global.System.Data.DataColumn("Operadora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperadora)
            Me.columnTelefone = New Global.System.Data.DataColumn("Telefone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefone)
            Me.columnSIM_Card = New Global.System.Data.DataColumn("SIM Card", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIM_Card)
            Me.columnPendenciaFinanc = New Global.System.Data.DataColumn("PendenciaFinanc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPendenciaFinanc)
            Me.columnidEquipamento = New Global.System.Data.DataColumn("idEquipamento", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidEquipamento)
            Me.columnidSistema = New Global.System.Data.DataColumn("idSistema", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidSistema)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidSistema}, true))
            Me.columnCliente.AllowDBNull = false
            Me.columnCliente.MaxLength = 100
            Me.columnSegmento.ReadOnly = true
            Me.columnSegmento.MaxLength = 100
            Me.columnProprietário.AllowDBNull = false
            Me.columnProprietário.MaxLength = 100
            Me.columnEspelhado.ReadOnly = true
            Me.columnEspelhado.MaxLength = 3
            Me.columnFrota.AllowDBNull = false
            Me.columnFrota.MaxLength = 100
            Me.columnPlaca.AllowDBNull = false
            Me.columnPlaca.MaxLength = 25
            Me.columnMarca.AllowDBNull = false
            Me.columnMarca.MaxLength = 50
            Me.columnModelo.AllowDBNull = false
            Me.columnModelo.MaxLength = 50
            Me.columnCor.AllowDBNull = false
            Me.columnCor.MaxLength = 50
            Me.columnChassi.AllowDBNull = false
            Me.columnChassi.MaxLength = 50
            Me.columnRenavam.AllowDBNull = false
            Me.columnAno_Fabricação.AllowDBNull = false
            Me.columnAno_Modelo.AllowDBNull = false
            Me.columnStatus.AllowDBNull = false
            Me.columnStatus.MaxLength = 50
            Me.columnProduto.AllowDBNull = false
            Me.columnProduto.MaxLength = 50
            Me.columnVersão_Imobilizador.ReadOnly = true
            Me.columnVersão_Imobilizador.MaxLength = 10
            Me.columnConfiguração.AllowDBNull = false
            Me.columnConfiguração.MaxLength = 50
            Me.columnEquipamento.AllowDBNull = false
            Me.columnEquipamento.MaxLength = 30
            Me.columnNumSerie.AllowDBNull = false
            Me.columnOperadora.AllowDBNull = false
            Me.columnOperadora.MaxLength = 15
            Me.columnTelefone.AllowDBNull = false
            Me.columnTelefone.MaxLength = 15
            Me.columnSIM_Card.MaxLength = 50
            Me.columnPendenciaFinanc.ReadOnly = true
            Me.columnPendenciaFinanc.MaxLength = 100
            Me.columnidEquipamento.AllowDBNull = false
            Me.columnidSistema.AllowDBNull = false
            Me.columnidSistema.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_Cadastro_Veiculo_RetornaGridRow() As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow
            Return CType(Me.NewRow,Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChanged(Me, New Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChanging(Me, New Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowDeletedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowDeleted(Me, New Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowDeletingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowDeleting(Me, New Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_Cadastro_Veiculo_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsCadVeiculoGridPrincipal = New dsCadVeiculoGridPrincipal()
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
            attribute2.FixedValue = "Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable"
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
    Public Class Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid As Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid = CType(Me.Table,Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cliente() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ClienteColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Segmento() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SegmentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Segmento' in table 'Qry_Dalredex_Cadastro_Veiculo_RetornaGrid"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SegmentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Proprietário() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ProprietárioColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ProprietárioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Espelhado() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.EspelhadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Espelhado' in table 'Qry_Dalredex_Cadastro_Veiculo_RetornaGrid"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.EspelhadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Frota() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.FrotaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.FrotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Placa() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.PlacaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Marca() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.MarcaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.MarcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modelo() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ModeloColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ModeloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cor() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.CorColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.CorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Chassi() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ChassiColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ChassiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Renavam() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.RenavamColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.RenavamColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ano_Fabricação() As Short
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Ano_FabricaçãoColumn),Short)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Ano_FabricaçãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ano_Modelo() As Short
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Ano_ModeloColumn),Short)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Ano_ModeloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Status() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.StatusColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Produto() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ProdutoColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ProdutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Versão_Imobilizador() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Versão_ImobilizadorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Versão Imobilizador' in table 'Qry_Dalredex_Cadastro_Veiculo_R"& _ 
                            "etornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Versão_ImobilizadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Configuração() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ConfiguraçãoColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.ConfiguraçãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Equipamento() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.EquipamentoColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.EquipamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NumSerie() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.NumSerieColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.NumSerieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Operadora() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.OperadoraColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.OperadoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Telefone() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.TelefoneColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.TelefoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SIM_Card() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SIM_CardColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SIM Card' in table 'Qry_Dalredex_Cadastro_Veiculo_RetornaGrid"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SIM_CardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PendenciaFinanc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.PendenciaFinancColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PendenciaFinanc' in table 'Qry_Dalredex_Cadastro_Veiculo_Retorn"& _ 
                            "aGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.PendenciaFinancColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idEquipamento() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.idEquipamentoColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.idEquipamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idSistema() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.idSistemaColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.idSistemaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSegmentoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SegmentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSegmentoNull()
            Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SegmentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEspelhadoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.EspelhadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEspelhadoNull()
            Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.EspelhadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVersão_ImobilizadorNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Versão_ImobilizadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVersão_ImobilizadorNull()
            Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.Versão_ImobilizadorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSIM_CardNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SIM_CardColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSIM_CardNull()
            Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.SIM_CardColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPendenciaFinancNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.PendenciaFinancColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPendenciaFinancNull()
            Me(Me.tableQry_Dalredex_Cadastro_Veiculo_RetornaGrid.PendenciaFinancColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_Cadastro_Veiculo_RetornaGridRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_Cadastro_Veiculo_RetornaGridRow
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

Namespace dsCadVeiculoGridPrincipalTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Cadastro_Veiculo_RetornaGrid and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Cadastro_Veiculo_RetornaGridTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.dsCadVeiculoGridPrincipal.Qry_Dalredex_Cadastro_Veiculo_RetornaGridDataTable, ByVal idOrganizacao As Long, ByVal idUsuario As Long, ByVal idRegistro As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Cadastro_Veiculo_RetornaGrid")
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
