'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsOprAceitarRecusarEncerarGridPrincipal"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsOprAceitarRecusarEncerarGridPrincipal
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable
    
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
            If (Not (ds.Tables("Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable(ds.Tables("Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos")))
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
    Public ReadOnly Property Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos() As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable
        Get
            Return Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos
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
        Dim cln As dsOprAceitarRecusarEncerarGridPrincipal = CType(MyBase.Clone,dsOprAceitarRecusarEncerarGridPrincipal)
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
            If (Not (ds.Tables("Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable(ds.Tables("Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos")))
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
        Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos = CType(MyBase.Tables("Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos"),Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos) Is Nothing) Then
                Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsOprAceitarRecusarEncerarGridPrincipal"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsOprAceitarRecusarEncerarGridPrincipal.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos = New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos() As Boolean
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
        Dim ds As dsOprAceitarRecusarEncerarGridPrincipal = New dsOprAceitarRecusarEncerarGridPrincipal()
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
    Public Delegate Sub Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
        
        Private columnEnvia_Comando As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private _columnGR_Assoc As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnFrota As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnMarca As Global.System.Data.DataColumn
        
        Private columnModelo As Global.System.Data.DataColumn
        
        Private columnStatus_Veículo As Global.System.Data.DataColumn
        
        Private columnStatus_Financeiro As Global.System.Data.DataColumn
        
        Private columnData_de_Solicitação As Global.System.Data.DataColumn
        
        Private columnSeguradora As Global.System.Data.DataColumn
        
        Private columnidVeiculoGerenciadoraRiscoSeguradora As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos"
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
        Public ReadOnly Property Envia_ComandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnvia_Comando
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property _GR_AssocColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnGR_Assoc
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
        Public ReadOnly Property Status_VeículoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus_Veículo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Status_FinanceiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus_Financeiro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_de_SolicitaçãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_de_Solicitação
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SeguradoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeguradora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property idVeiculoGerenciadoraRiscoSeguradoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidVeiculoGerenciadoraRiscoSeguradora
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChanging As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChanged As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowDeleting As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowDeleted As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow(ByVal row As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow(ByVal Envia_Comando As Boolean, ByVal Cliente As String, ByVal _GR_Assoc As String, ByVal Status As String, ByVal Frota As String, ByVal Placa As String, ByVal Marca As String, ByVal Modelo As String, ByVal Status_Veículo As String, ByVal Status_Financeiro As String, ByVal Data_de_Solicitação As Date, ByVal Seguradora As String, ByVal idVeiculoGerenciadoraRiscoSeguradora As Integer) As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow
            Dim rowQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow = CType(Me.NewRow,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
            Dim columnValuesArray() As Object = New Object() {Envia_Comando, Cliente, _GR_Assoc, Status, Frota, Placa, Marca, Modelo, Status_Veículo, Status_Financeiro, Data_de_Solicitação, Seguradora, idVeiculoGerenciadoraRiscoSeguradora}
            rowQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
            Return rowQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable = CType(MyBase.Clone,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnEnvia_Comando = MyBase.Columns("Envia Comando")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me._columnGR_Assoc = MyBase.Columns("GR/Assoc")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnFrota = MyBase.Columns("Frota")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnMarca = MyBase.Columns("Marca")
            Me.columnModelo = MyBase.Columns("Modelo")
            Me.columnStatus_Veículo = MyBase.Columns("Status Veículo")
            Me.columnStatus_Financeiro = MyBase.Columns("Status Financeiro")
            Me.columnData_de_Solicitação = MyBase.Columns("Data de Solicitação")
            Me.columnSeguradora = MyBase.Columns("Seguradora")
            Me.columnidVeiculoGerenciadoraRiscoSeguradora = MyBase.Columns("idVeiculoGerenciadoraRiscoSeguradora")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnEnvia_Comando = New Global.System.Data.DataColumn("Envia Comando", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnvia_Comando)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me._columnGR_Assoc = New Global.System.Data.DataColumn("GR/Assoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columnGR_Assoc.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnGR_Assoc")
            Me._columnGR_Assoc.ExtendedProperties.Add("Generator_UserColumnName", "GR/Assoc")
            MyBase.Columns.Add(Me._columnGR_Assoc)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnFrota = New Global.System.Data.DataColumn("Frota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrota)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnMarca = New Global.System.Data.DataColumn("Marca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarca)
            Me.columnModelo = New Global.System.Data.DataColumn("Modelo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModelo)
            Me.columnStatus_Veículo = New Global.System.Data.DataColumn("Status Veículo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus_Veículo)
            Me.columnStatus_Financeiro = New Global.System.Data.DataColumn("Status Financeiro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus_Financeiro)
            Me.columnData_de_Solicitação = New Global.System.Data.DataColumn("Data de Solicitação", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_de_Solicitação)
            Me.columnSeguradora = New Global.System.Data.DataColumn("Seguradora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeguradora)
            Me.columnidVeiculoGerenciadoraRiscoSeguradora = New Global.System.Data.DataColumn("idVeiculoGerenciadoraRiscoSeguradora", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidVeiculoGerenciadoraRiscoSeguradora)
            Me.columnEnvia_Comando.AllowDBNull = false
            Me.columnCliente.AllowDBNull = false
            Me.columnCliente.MaxLength = 100
            Me._columnGR_Assoc.AllowDBNull = false
            Me._columnGR_Assoc.MaxLength = 100
            Me.columnStatus.AllowDBNull = false
            Me.columnStatus.MaxLength = 100
            Me.columnFrota.AllowDBNull = false
            Me.columnFrota.MaxLength = 100
            Me.columnPlaca.AllowDBNull = false
            Me.columnPlaca.MaxLength = 25
            Me.columnMarca.AllowDBNull = false
            Me.columnMarca.MaxLength = 50
            Me.columnModelo.AllowDBNull = false
            Me.columnModelo.MaxLength = 50
            Me.columnStatus_Veículo.AllowDBNull = false
            Me.columnStatus_Veículo.MaxLength = 50
            Me.columnStatus_Financeiro.MaxLength = 12
            Me.columnSeguradora.MaxLength = 100
            Me.columnidVeiculoGerenciadoraRiscoSeguradora.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow() As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow
            Return CType(Me.NewRow,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChanged(Me, New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEvent(CType(e.Row,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChanging(Me, New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEvent(CType(e.Row,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowDeleted(Me, New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEvent(CType(e.Row,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowDeleting(Me, New Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEvent(CType(e.Row,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow(ByVal row As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsOprAceitarRecusarEncerarGridPrincipal = New dsOprAceitarRecusarEncerarGridPrincipal()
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
            attribute2.FixedValue = "Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable"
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
    Public Class Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos = CType(Me.Table,Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Envia_Comando() As Boolean
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Envia_ComandoColumn),Boolean)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Envia_ComandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cliente() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.ClienteColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property _GR_Assoc() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos._GR_AssocColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos._GR_AssocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Status() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.StatusColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Frota() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.FrotaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.FrotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Placa() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.PlacaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Marca() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.MarcaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.MarcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modelo() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.ModeloColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.ModeloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Status_Veículo() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Status_VeículoColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Status_VeículoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Status_Financeiro() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Status_FinanceiroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status Financeiro' in table 'Qry_Dalredex_Operacao_AceitaRecusaE"& _ 
                            "ncerra_RetornaEspelhamentos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Status_FinanceiroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_de_Solicitação() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Data_de_SolicitaçãoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data de Solicitação' in table 'Qry_Dalredex_Operacao_Aceita"& _ 
                            "RecusaEncerra_RetornaEspelhamentos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Data_de_SolicitaçãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Seguradora() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.SeguradoraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Seguradora' in table 'Qry_Dalredex_Operacao_AceitaRecusaEncerr"& _ 
                            "a_RetornaEspelhamentos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.SeguradoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idVeiculoGerenciadoraRiscoSeguradora() As Integer
            Get
                Return CType(Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.idVeiculoGerenciadoraRiscoSeguradoraColumn),Integer)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.idVeiculoGerenciadoraRiscoSeguradoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStatus_FinanceiroNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Status_FinanceiroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStatus_FinanceiroNull()
            Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Status_FinanceiroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_de_SolicitaçãoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Data_de_SolicitaçãoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_de_SolicitaçãoNull()
            Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.Data_de_SolicitaçãoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSeguradoraNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.SeguradoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSeguradoraNull()
            Me(Me.tableQry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos.SeguradoraColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosRow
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

Namespace dsOprAceitarRecusarEncerarGridPrincipalTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.dsOprAceitarRecusarEncerarGridPrincipal.Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentosDataTable, ByVal idUsuario As Long, ByVal Tipo As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Operacao_AceitaRecusaEncerra_RetornaEspelhamentos")
            command.CommandType = Global.System.Data.CommandType.StoredProcedure
            command.Parameters.AddWithValue("@idUsuario", idUsuario)
            command.Parameters.AddWithValue("@Tipo", Tipo)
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
