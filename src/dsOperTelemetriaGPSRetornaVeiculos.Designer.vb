Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsOperTelemetriaGPSRetornaVeiculos"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsOperTelemetriaGPSRetornaVeiculos
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable
    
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid")))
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
    Public ReadOnly Property Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid() As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable
        Get
            Return Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid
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
        Dim cln As dsOperTelemetriaGPSRetornaVeiculos = CType(MyBase.Clone,dsOperTelemetriaGPSRetornaVeiculos)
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid")))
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
        Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid = CType(MyBase.Tables("Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid"),Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid) Is Nothing) Then
                Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsOperTelemetriaGPSRetornaVeiculos"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsOperTelemetriaGPSRetornaVeiculos.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid = New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid() As Boolean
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
        Dim ds As dsOperTelemetriaGPSRetornaVeiculos = New dsOperTelemetriaGPSRetornaVeiculos()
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
    Public Delegate Sub Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
        
        Private columnidCalcTelemetria As Global.System.Data.DataColumn
        
        Private columnidProfile As Global.System.Data.DataColumn
        
        Private columnVelocidadeSeco As Global.System.Data.DataColumn
        
        Private columnVelocidadeChuva As Global.System.Data.DataColumn
        
        Private columnAceleracaoBrusca As Global.System.Data.DataColumn
        
        Private columnFreadaBrusca As Global.System.Data.DataColumn
        
        Private columnOdômetro As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnidVeiculo As Global.System.Data.DataColumn
        
        Private columnDataTransmissao As Global.System.Data.DataColumn
        
        Private columnModelo As Global.System.Data.DataColumn
        
        Private columnidEquipamento As Global.System.Data.DataColumn
        
        Private columnidCliente As Global.System.Data.DataColumn
        
        Private columnToleranciaSeco As Global.System.Data.DataColumn
        
        Private columnToleranciaChuva As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid"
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
        Public ReadOnly Property idCalcTelemetriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidCalcTelemetria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property idProfileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidProfile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VelocidadeSecoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelocidadeSeco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VelocidadeChuvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelocidadeChuva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AceleracaoBruscaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAceleracaoBrusca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FreadaBruscaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreadaBrusca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OdômetroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOdômetro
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
        Public ReadOnly Property idVeiculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidVeiculo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataTransmissaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataTransmissao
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
        Public ReadOnly Property idEquipamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidEquipamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property idClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ToleranciaSecoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToleranciaSeco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ToleranciaChuvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToleranciaChuva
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChanging As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChanged As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowDeleting As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowDeleted As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow( _
                    ByVal idProfile As Long,  _
                    ByVal VelocidadeSeco As Double,  _
                    ByVal VelocidadeChuva As Double,  _
                    ByVal AceleracaoBrusca As Double,  _
                    ByVal FreadaBrusca As Double,  _
                    ByVal Odômetro As Double,  _
                    ByVal Placa As String,  _
                    ByVal idVeiculo As Long,  _
                    ByVal DataTransmissao As Date,  _
                    ByVal Modelo As String,  _
                    ByVal idEquipamento As Long,  _
                    ByVal idCliente As Long,  _
                    ByVal ToleranciaSeco As Integer,  _
                    ByVal ToleranciaChuva As Integer) As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow
            Dim rowQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow = CType(Me.NewRow,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, idProfile, VelocidadeSeco, VelocidadeChuva, AceleracaoBrusca, FreadaBrusca, Odômetro, Placa, idVeiculo, DataTransmissao, Modelo, idEquipamento, idCliente, ToleranciaSeco, ToleranciaChuva}
            rowQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
            Return rowQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable = CType(MyBase.Clone,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnidCalcTelemetria = MyBase.Columns("idCalcTelemetria")
            Me.columnidProfile = MyBase.Columns("idProfile")
            Me.columnVelocidadeSeco = MyBase.Columns("VelocidadeSeco")
            Me.columnVelocidadeChuva = MyBase.Columns("VelocidadeChuva")
            Me.columnAceleracaoBrusca = MyBase.Columns("AceleracaoBrusca")
            Me.columnFreadaBrusca = MyBase.Columns("FreadaBrusca")
            Me.columnOdômetro = MyBase.Columns("Odômetro")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnidVeiculo = MyBase.Columns("idVeiculo")
            Me.columnDataTransmissao = MyBase.Columns("DataTransmissao")
            Me.columnModelo = MyBase.Columns("Modelo")
            Me.columnidEquipamento = MyBase.Columns("idEquipamento")
            Me.columnidCliente = MyBase.Columns("idCliente")
            Me.columnToleranciaSeco = MyBase.Columns("ToleranciaSeco")
            Me.columnToleranciaChuva = MyBase.Columns("ToleranciaChuva")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnidCalcTelemetria = New Global.System.Data.DataColumn("idCalcTelemetria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidCalcTelemetria)
            Me.columnidProfile = New Global.System.Data.DataColumn("idProfile", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidProfile)
            Me.columnVelocidadeSeco = New Global.System.Data.DataColumn("VelocidadeSeco", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelocidadeSeco)
            Me.columnVelocidadeChuva = New Global.System.Data.DataColumn("VelocidadeChuva", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelocidadeChuva)
            Me.columnAceleracaoBrusca = New Global.System.Data.DataColumn("AceleracaoBrusca", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAceleracaoBrusca)
            Me.columnFreadaBrusca = New Global.System.Data.DataColumn("FreadaBrusca", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreadaBrusca)
            Me.columnOdômetro = New Global.System.Data.DataColumn("Odômetro", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOdômetro)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnidVeiculo = New Global.System.Data.DataColumn("idVeiculo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidVeiculo)
            Me.columnDataTransmissao = New Global.System.Data.DataColumn("DataTransmissao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataTransmissao)
            Me.columnModelo = New Global.System.Data.DataColumn("Modelo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModelo)
            Me.columnidEquipamento = New Global.System.Data.DataColumn("idEquipamento", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidEquipamento)
            Me.columnidCliente = New Global.System.Data.DataColumn("idCliente", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidCliente)
            Me.columnToleranciaSeco = New Global.System.Data.DataColumn("ToleranciaSeco", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToleranciaSeco)
            Me.columnToleranciaChuva = New Global.System.Data.DataColumn("ToleranciaChuva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToleranciaChuva)
            Me.columnidCalcTelemetria.AutoIncrement = true
            Me.columnidCalcTelemetria.AllowDBNull = false
            Me.columnidCalcTelemetria.ReadOnly = true
            Me.columnidProfile.AllowDBNull = false
            Me.columnVelocidadeSeco.ReadOnly = true
            Me.columnVelocidadeChuva.ReadOnly = true
            Me.columnAceleracaoBrusca.ReadOnly = true
            Me.columnFreadaBrusca.ReadOnly = true
            Me.columnOdômetro.ReadOnly = true
            Me.columnPlaca.MaxLength = 25
            Me.columnidVeiculo.AllowDBNull = false
            Me.columnModelo.AllowDBNull = false
            Me.columnModelo.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow() As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow
            Return CType(Me.NewRow,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChanged(Me, New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChanging(Me, New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowDeletedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowDeleted(Me, New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowDeletingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowDeleting(Me, New Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsOperTelemetriaGPSRetornaVeiculos = New dsOperTelemetriaGPSRetornaVeiculos()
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
            attribute2.FixedValue = "Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable"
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
    Partial Public Class Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid = CType(Me.Table,Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idCalcTelemetria() As Integer
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idCalcTelemetriaColumn),Integer)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idCalcTelemetriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idProfile() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idProfileColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idProfileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VelocidadeSeco() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeSecoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VelocidadeSeco' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_Re"& _ 
                            "tornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeSecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VelocidadeChuva() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeChuvaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VelocidadeChuva' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_R"& _ 
                            "etornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeChuvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AceleracaoBrusca() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.AceleracaoBruscaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AceleracaoBrusca' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_R"& _ 
                            "etornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.AceleracaoBruscaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FreadaBrusca() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.FreadaBruscaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FreadaBrusca' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_Retor"& _ 
                            "naGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.FreadaBruscaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Odômetro() As Double
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.OdômetroColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Odômetro' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGri"& _ 
                            "d' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.OdômetroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Placa() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.PlacaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Placa' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idVeiculo() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idVeiculoColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataTransmissao() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.DataTransmissaoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataTransmissao' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_R"& _ 
                            "etornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.DataTransmissaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modelo() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ModeloColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ModeloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idEquipamento() As Long
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idEquipamentoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idEquipamento' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_Ret"& _ 
                            "ornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idEquipamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idCliente() As Long
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idClienteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idCliente' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_Retorna"& _ 
                            "Grid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ToleranciaSeco() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaSecoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToleranciaSeco' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_Ret"& _ 
                            "ornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaSecoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ToleranciaChuva() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaChuvaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ToleranciaChuva' in table 'Qry_Dalredex_Cadastro_TelemetriaGPS_R"& _ 
                            "etornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaChuvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVelocidadeSecoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeSecoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVelocidadeSecoNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeSecoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVelocidadeChuvaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeChuvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVelocidadeChuvaNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.VelocidadeChuvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAceleracaoBruscaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.AceleracaoBruscaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAceleracaoBruscaNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.AceleracaoBruscaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFreadaBruscaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.FreadaBruscaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFreadaBruscaNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.FreadaBruscaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsOdômetroNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.OdômetroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetOdômetroNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.OdômetroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPlacaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.PlacaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPlacaNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.PlacaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDataTransmissaoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.DataTransmissaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDataTransmissaoNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.DataTransmissaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsidEquipamentoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idEquipamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetidEquipamentoNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idEquipamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsidClienteNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetidClienteNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.idClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsToleranciaSecoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaSecoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetToleranciaSecoNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaSecoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsToleranciaChuvaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaChuvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetToleranciaChuvaNull()
            Me(Me.tableQry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid.ToleranciaChuvaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridRow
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

Namespace dsOperTelemetriaGPSRetornaVeiculosTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.dsOperTelemetriaGPSRetornaVeiculos.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable, ByVal idUsuario As Long) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGrid")
            command.CommandType = Global.System.Data.CommandType.StoredProcedure
            command.Parameters.AddWithValue("@idUsuario", idUsuario)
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
