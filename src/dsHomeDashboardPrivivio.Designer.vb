'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsHomeDashboardPrivivio"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsHomeDashboardPrivivio
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable
    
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
            If (Not (ds.Tables("Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable(ds.Tables("Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos")))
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
    Public ReadOnly Property Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos() As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable
        Get
            Return Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos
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
        Dim cln As dsHomeDashboardPrivivio = CType(MyBase.Clone,dsHomeDashboardPrivivio)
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
            If (Not (ds.Tables("Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable(ds.Tables("Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos")))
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
        Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos = CType(MyBase.Tables("Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos"),Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos) Is Nothing) Then
                Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsHomeDashboardPrivivio"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsHomeDashboardPrivivio.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos = New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos() As Boolean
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
        Dim ds As dsHomeDashboardPrivivio = New dsHomeDashboardPrivivio()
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
    Public Delegate Sub Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
        
        Private columnBateria As Global.System.Data.DataColumn
        
        Private columnFrota As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnTempo As Global.System.Data.DataColumn
        
        Private columnTempo_Estimado As Global.System.Data.DataColumn
        
        Private columnDestino As Global.System.Data.DataColumn
        
        Private columnLocalização As Global.System.Data.DataColumn
        
        Private columnFlagCor As Global.System.Data.DataColumn
        
        Private columnLatitude As Global.System.Data.DataColumn
        
        Private columnLongitude As Global.System.Data.DataColumn
        
        Private columnTempoOriginal As Global.System.Data.DataColumn
        
        Private columnTempoFaixa1 As Global.System.Data.DataColumn
        
        Private columnTempoFaixa2 As Global.System.Data.DataColumn
        
        Private columnTempoSemComunicacao As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoTotal As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoMovimento As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoParado As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoInativo As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoIndisponivel As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoIndoProdutor As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoIndoPrivivio As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoCarregando As Global.System.Data.DataColumn
        
        Private columnQtdeVeiculoDescarregando As Global.System.Data.DataColumn
        
        Private columnFlagCorVeiculoIndoProdutor As Global.System.Data.DataColumn
        
        Private columnFlagCorVeiculoIndoPrivivio As Global.System.Data.DataColumn
        
        Private columnFlagCorVeiculoCarregando As Global.System.Data.DataColumn
        
        Private columnFlagCorVeiculoDescarregando As Global.System.Data.DataColumn
        
        Private columnidVeiculo As Global.System.Data.DataColumn
        
        Private columnBateriaOriginal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos"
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
        Public ReadOnly Property BateriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBateria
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
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TempoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Tempo_EstimadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempo_Estimado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DestinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDestino
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LocalizaçãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalização
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagCorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagCor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LatitudeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LongitudeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitude
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TempoOriginalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempoOriginal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TempoFaixa1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempoFaixa1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TempoFaixa2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempoFaixa2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TempoSemComunicacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempoSemComunicacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoMovimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoMovimento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoParadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoParado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoInativoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoInativo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoIndisponivelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoIndisponivel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoIndoProdutorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoIndoProdutor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoIndoPrivivioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoIndoPrivivio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoCarregandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoCarregando
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtdeVeiculoDescarregandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeVeiculoDescarregando
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagCorVeiculoIndoProdutorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagCorVeiculoIndoProdutor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagCorVeiculoIndoPrivivioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagCorVeiculoIndoPrivivio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagCorVeiculoCarregandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagCorVeiculoCarregando
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagCorVeiculoDescarregandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagCorVeiculoDescarregando
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property idVeiculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidVeiculo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BateriaOriginalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBateriaOriginal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChanging As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChanged As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowDeleting As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowDeleted As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow(ByVal row As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow( _
                    ByVal Bateria As String,  _
                    ByVal Frota As String,  _
                    ByVal Placa As String,  _
                    ByVal Status As String,  _
                    ByVal Tempo As String,  _
                    ByVal Tempo_Estimado As String,  _
                    ByVal Destino As String,  _
                    ByVal Localização As String,  _
                    ByVal FlagCor As Integer,  _
                    ByVal Latitude As Double,  _
                    ByVal Longitude As Double,  _
                    ByVal TempoOriginal As Double,  _
                    ByVal TempoFaixa1 As Integer,  _
                    ByVal TempoFaixa2 As Integer,  _
                    ByVal TempoSemComunicacao As Integer,  _
                    ByVal QtdeVeiculoTotal As Integer,  _
                    ByVal QtdeVeiculoMovimento As Integer,  _
                    ByVal QtdeVeiculoParado As Integer,  _
                    ByVal QtdeVeiculoInativo As Integer,  _
                    ByVal QtdeVeiculoIndisponivel As Integer,  _
                    ByVal QtdeVeiculoIndoProdutor As Integer,  _
                    ByVal QtdeVeiculoIndoPrivivio As Integer,  _
                    ByVal QtdeVeiculoCarregando As Integer,  _
                    ByVal QtdeVeiculoDescarregando As Integer,  _
                    ByVal FlagCorVeiculoIndoProdutor As Byte,  _
                    ByVal FlagCorVeiculoIndoPrivivio As Byte,  _
                    ByVal FlagCorVeiculoCarregando As Byte,  _
                    ByVal FlagCorVeiculoDescarregando As Byte,  _
                    ByVal idVeiculo As Long,  _
                    ByVal BateriaOriginal As Byte) As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
            Dim rowQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow = CType(Me.NewRow,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
            Dim columnValuesArray() As Object = New Object() {Bateria, Frota, Placa, Status, Tempo, Tempo_Estimado, Destino, Localização, FlagCor, Latitude, Longitude, TempoOriginal, TempoFaixa1, TempoFaixa2, TempoSemComunicacao, QtdeVeiculoTotal, QtdeVeiculoMovimento, QtdeVeiculoParado, QtdeVeiculoInativo, QtdeVeiculoIndisponivel, QtdeVeiculoIndoProdutor, QtdeVeiculoIndoPrivivio, QtdeVeiculoCarregando, QtdeVeiculoDescarregando, FlagCorVeiculoIndoProdutor, FlagCorVeiculoIndoPrivivio, FlagCorVeiculoCarregando, FlagCorVeiculoDescarregando, idVeiculo, BateriaOriginal}
            rowQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
            Return rowQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByidVeiculo(ByVal idVeiculo As Long) As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
            Return CType(Me.Rows.Find(New Object() {idVeiculo}),Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable = CType(MyBase.Clone,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBateria = MyBase.Columns("Bateria")
            Me.columnFrota = MyBase.Columns("Frota")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnTempo = MyBase.Columns("Tempo")
            Me.columnTempo_Estimado = MyBase.Columns("Tempo Estimado")
            Me.columnDestino = MyBase.Columns("Destino")
            Me.columnLocalização = MyBase.Columns("Localização")
            Me.columnFlagCor = MyBase.Columns("FlagCor")
            Me.columnLatitude = MyBase.Columns("Latitude")
            Me.columnLongitude = MyBase.Columns("Longitude")
            Me.columnTempoOriginal = MyBase.Columns("TempoOriginal")
            Me.columnTempoFaixa1 = MyBase.Columns("TempoFaixa1")
            Me.columnTempoFaixa2 = MyBase.Columns("TempoFaixa2")
            Me.columnTempoSemComunicacao = MyBase.Columns("TempoSemComunicacao")
            Me.columnQtdeVeiculoTotal = MyBase.Columns("QtdeVeiculoTotal")
            Me.columnQtdeVeiculoMovimento = MyBase.Columns("QtdeVeiculoMovimento")
            Me.columnQtdeVeiculoParado = MyBase.Columns("QtdeVeiculoParado")
            Me.columnQtdeVeiculoInativo = MyBase.Columns("QtdeVeiculoInativo")
            Me.columnQtdeVeiculoIndisponivel = MyBase.Columns("QtdeVeiculoIndisponivel")
            Me.columnQtdeVeiculoIndoProdutor = MyBase.Columns("QtdeVeiculoIndoProdutor")
            Me.columnQtdeVeiculoIndoPrivivio = MyBase.Columns("QtdeVeiculoIndoPrivivio")
            Me.columnQtdeVeiculoCarregando = MyBase.Columns("QtdeVeiculoCarregando")
            Me.columnQtdeVeiculoDescarregando = MyBase.Columns("QtdeVeiculoDescarregando")
            Me.columnFlagCorVeiculoIndoProdutor = MyBase.Columns("FlagCorVeiculoIndoProdutor")
            Me.columnFlagCorVeiculoIndoPrivivio = MyBase.Columns("FlagCorVeiculoIndoPrivivio")
            Me.columnFlagCorVeiculoCarregando = MyBase.Columns("FlagCorVeiculoCarregando")
            Me.columnFlagCorVeiculoDescarregando = MyBase.Columns("FlagCorVeiculoDescarregando")
            Me.columnidVeiculo = MyBase.Columns("idVeiculo")
            Me.columnBateriaOriginal = MyBase.Columns("BateriaOriginal")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBateria = New Global.System.Data.DataColumn("Bateria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBateria)
            Me.columnFrota = New Global.System.Data.DataColumn("Frota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrota)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnTempo = New Global.System.Data.DataColumn("Tempo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempo)
            Me.columnTempo_Estimado = New Global.System.Data.DataColumn("Tempo Estimado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempo_Estimado)
            Me.columnDestino = New Global.System.Data.DataColumn("Destino", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDestino)
            Me.columnLocalização = New Global.System.Data.DataColumn("Localização", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalização)
            Me.columnFlagCor = New Global.System.Data.DataColumn("FlagCor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagCor)
            Me.columnLatitude = New Global.System.Data.DataColumn("Latitude", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude)
            Me.columnLongitude = New Global.System.Data.DataColumn("Longitude", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude)
            Me.columnTempoOriginal = New Global.System.Data.DataColumn("TempoOriginal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempoOriginal)
            Me.columnTempoFaixa1 = New Global.System.Data.DataColumn("TempoFaixa1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempoFaixa1)
            Me.columnTempoFaixa2 = New Global.System.Data.DataColumn("TempoFaixa2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempoFaixa2)
            Me.columnTempoSemComunicacao = New Global.System.Data.DataColumn("TempoSemComunicacao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempoSemComunicacao)
            Me.columnQtdeVeiculoTotal = New Global.System.Data.DataColumn("QtdeVeiculoTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoTotal)
            Me.columnQtdeVeiculoMovimento = New Global.System.Data.DataColumn("QtdeVeiculoMovimento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoMovimento)
            Me.columnQtdeVeiculoParado = New Global.System.Data.DataColumn("QtdeVeiculoParado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoParado)
            Me.columnQtdeVeiculoInativo = New Global.System.Data.DataColumn("QtdeVeiculoInativo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoInativo)
            Me.columnQtdeVeiculoIndisponivel = New Global.System.Data.DataColumn("QtdeVeiculoIndisponivel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoIndisponivel)
            Me.columnQtdeVeiculoIndoProdutor = New Global.System.Data.DataColumn("QtdeVeiculoIndoProdutor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoIndoProdutor)
            Me.columnQtdeVeiculoIndoPrivivio = New Global.System.Data.DataColumn("QtdeVeiculoIndoPrivivio", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoIndoPrivivio)
            Me.columnQtdeVeiculoCarregando = New Global.System.Data.DataColumn("QtdeVeiculoCarregando", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoCarregando)
            Me.columnQtdeVeiculoDescarregando = New Global.System.Data.DataColumn("QtdeVeiculoDescarregando", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeVeiculoDescarregando)
            Me.columnFlagCorVeiculoIndoProdutor = New Global.System.Data.DataColumn("FlagCorVeiculoIndoProdutor", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagCorVeiculoIndoProdutor)
            Me.columnFlagCorVeiculoIndoPrivivio = New Global.System.Data.DataColumn("FlagCorVeiculoIndoPrivivio", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagCorVeiculoIndoPrivivio)
            Me.columnFlagCorVeiculoCarregando = New Global.System.Data.DataColumn("FlagCorVeiculoCarregando", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagCorVeiculoCarregando)
            Me.columnFlagCorVeiculoDescarregando = New Global.System.Data.DataColumn("FlagCorVeiculoDescarregando", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagCorVeiculoDescarregando)
            Me.columnidVeiculo = New Global.System.Data.DataColumn("idVeiculo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidVeiculo)
            Me.columnBateriaOriginal = New Global.System.Data.DataColumn("BateriaOriginal", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBateriaOriginal)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidVeiculo}, true))
            Me.columnBateria.ReadOnly = true
            Me.columnBateria.MaxLength = 6
            Me.columnFrota.MaxLength = 100
            Me.columnPlaca.MaxLength = 50
            Me.columnStatus.MaxLength = 100
            Me.columnTempo.ReadOnly = true
            Me.columnTempo.MaxLength = 8000
            Me.columnTempo_Estimado.ReadOnly = true
            Me.columnTempo_Estimado.MaxLength = 8000
            Me.columnDestino.MaxLength = 150
            Me.columnLocalização.MaxLength = 500
            Me.columnFlagCor.ReadOnly = true
            Me.columnTempoFaixa1.ReadOnly = true
            Me.columnTempoFaixa2.ReadOnly = true
            Me.columnTempoSemComunicacao.ReadOnly = true
            Me.columnQtdeVeiculoTotal.ReadOnly = true
            Me.columnQtdeVeiculoMovimento.ReadOnly = true
            Me.columnQtdeVeiculoParado.ReadOnly = true
            Me.columnQtdeVeiculoInativo.ReadOnly = true
            Me.columnQtdeVeiculoIndisponivel.ReadOnly = true
            Me.columnQtdeVeiculoIndoProdutor.ReadOnly = true
            Me.columnQtdeVeiculoIndoPrivivio.ReadOnly = true
            Me.columnQtdeVeiculoCarregando.ReadOnly = true
            Me.columnQtdeVeiculoDescarregando.ReadOnly = true
            Me.columnFlagCorVeiculoIndoProdutor.ReadOnly = true
            Me.columnFlagCorVeiculoIndoPrivivio.ReadOnly = true
            Me.columnFlagCorVeiculoCarregando.ReadOnly = true
            Me.columnFlagCorVeiculoDescarregando.ReadOnly = true
            Me.columnidVeiculo.AllowDBNull = false
            Me.columnidVeiculo.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow() As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
            Return CType(Me.NewRow,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChanged(Me, New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEvent(CType(e.Row,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChanging(Me, New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEvent(CType(e.Row,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowDeletedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowDeleted(Me, New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEvent(CType(e.Row,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowDeletingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowDeleting(Me, New Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEvent(CType(e.Row,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow(ByVal row As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsHomeDashboardPrivivio = New dsHomeDashboardPrivivio()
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
            attribute2.FixedValue = "Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable"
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
    Partial Public Class Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos = CType(Me.Table,Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Bateria() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bateria' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusV"& _ 
                            "eiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Frota() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FrotaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Frota' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeic"& _ 
                            "ulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FrotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Placa() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.PlacaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Placa' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeicu"& _ 
                            "los' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusVei"& _ 
                            "culos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tempo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tempo' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeic"& _ 
                            "ulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Tempo_Estimado() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.Tempo_EstimadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tempo Estimado' in table 'Qry_Dalredex_DashBoard_Privivio_Retorna"& _ 
                            "StatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.Tempo_EstimadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Destino() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.DestinoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Destino' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusV"& _ 
                            "eiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.DestinoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Localização() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LocalizaçãoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Localização' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaSta"& _ 
                            "tusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LocalizaçãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagCor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlagCor' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusVei"& _ 
                            "culos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Latitude() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LatitudeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusV"& _ 
                            "eiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LatitudeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Longitude() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LongitudeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Longitude' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStatusV"& _ 
                            "eiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LongitudeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TempoOriginal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoOriginalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TempoOriginal' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaSt"& _ 
                            "atusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoOriginalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TempoFaixa1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TempoFaixa1' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStat"& _ 
                            "usVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TempoFaixa2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TempoFaixa2' in table 'Qry_Dalredex_DashBoard_Privivio_RetornaStat"& _ 
                            "usVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TempoSemComunicacao() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoSemComunicacaoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TempoSemComunicacao' in table 'Qry_Dalredex_DashBoard_Privivio_Ret"& _ 
                            "ornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoSemComunicacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoTotal' in table 'Qry_Dalredex_DashBoard_Privivio_Retorna"& _ 
                            "StatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoMovimento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoMovimentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoMovimento' in table 'Qry_Dalredex_DashBoard_Privivio_Re"& _ 
                            "tornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoMovimentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoParado() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoParadoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoParado' in table 'Qry_Dalredex_DashBoard_Privivio_Retor"& _ 
                            "naStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoParadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoInativo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoInativoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoInativo' in table 'Qry_Dalredex_DashBoard_Privivio_Retor"& _ 
                            "naStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoInativoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoIndisponivel() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndisponivelColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoIndisponivel' in table 'Qry_Dalredex_DashBoard_Privivio"& _ 
                            "_RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndisponivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoIndoProdutor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoProdutorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoIndoProdutor' in table 'Qry_Dalredex_DashBoard_Privivio"& _ 
                            "_RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoProdutorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoIndoPrivivio() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoPrivivioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoIndoPrivivio' in table 'Qry_Dalredex_DashBoard_Privivio_Ret"& _ 
                            "ornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoPrivivioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoCarregando() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoCarregandoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoCarregando' in table 'Qry_Dalredex_DashBoard_Privivio_"& _ 
                            "RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoCarregandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property QtdeVeiculoDescarregando() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoDescarregandoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeVeiculoDescarregando' in table 'Qry_Dalredex_DashBoard_Privivio"& _ 
                            "_RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoDescarregandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagCorVeiculoIndoProdutor() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoProdutorColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlagCorVeiculoIndoProdutor' in table 'Qry_Dalredex_DashBoard_He"& _ 
                            "inz_RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoProdutorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagCorVeiculoIndoPrivivio() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoPrivivioColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlagCorVeiculoIndoPrivivio' in table 'Qry_Dalredex_DashBoard_Privivio"& _ 
                            "_RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoPrivivioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagCorVeiculoCarregando() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoCarregandoColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlagCorVeiculoCarregando' in table 'Qry_Dalredex_DashBoard_Privivio"& _ 
                            "_RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoCarregandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagCorVeiculoDescarregando() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoDescarregandoColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlagCorVeiculoDescarregando' in table 'Qry_Dalredex_DashBoard_"& _ 
                            "Privivio_RetornaStatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoDescarregandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idVeiculo() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.idVeiculoColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.idVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BateriaOriginal() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaOriginalColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BateriaOriginal' in table 'Qry_Dalredex_DashBoard_Privivio_Retorna"& _ 
                            "StatusVeiculos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaOriginalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBateriaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBateriaNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFrotaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FrotaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFrotaNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FrotaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPlacaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.PlacaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPlacaNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.PlacaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStatusNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTempoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTempoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTempo_EstimadoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.Tempo_EstimadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTempo_EstimadoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.Tempo_EstimadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDestinoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.DestinoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDestinoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.DestinoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLocalizaçãoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LocalizaçãoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLocalizaçãoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LocalizaçãoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagCorNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagCorNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLatitudeNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LatitudeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLatitudeNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LatitudeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLongitudeNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LongitudeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLongitudeNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.LongitudeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTempoOriginalNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoOriginalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTempoOriginalNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoOriginalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTempoFaixa1Null() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTempoFaixa1Null()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTempoFaixa2Null() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTempoFaixa2Null()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoFaixa2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsTempoSemComunicacaoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoSemComunicacaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetTempoSemComunicacaoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.TempoSemComunicacaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoTotalNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoTotalNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoMovimentoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoMovimentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoMovimentoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoMovimentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoParadoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoParadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoParadoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoParadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoInativoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoInativoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoInativoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoInativoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoIndisponivelNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndisponivelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoIndisponivelNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndisponivelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoIndoProdutorNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoProdutorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoIndoProdutorNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoProdutorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoIndoPrivivioNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoPrivivioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoIndoPrivivioNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoIndoPrivivioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoCarregandoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoCarregandoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoCarregandoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoCarregandoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsQtdeVeiculoDescarregandoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoDescarregandoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetQtdeVeiculoDescarregandoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.QtdeVeiculoDescarregandoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagCorVeiculoIndoProdutorNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoProdutorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagCorVeiculoIndoProdutorNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoProdutorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagCorVeiculoIndoPrivivioNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoPrivivioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagCorVeiculoIndoPrivivioNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoIndoPrivivioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagCorVeiculoCarregandoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoCarregandoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagCorVeiculoCarregandoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoCarregandoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagCorVeiculoDescarregandoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoDescarregandoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagCorVeiculoDescarregandoNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.FlagCorVeiculoDescarregandoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBateriaOriginalNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaOriginalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBateriaOriginalNull()
            Me(Me.tableQry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos.BateriaOriginalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosRow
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

Namespace dsHomeDashboardPrivivioTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculos and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_DashBoard_Privivio_RetornaStatusVeiculosTableAdapter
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
    End Class
End Namespace
