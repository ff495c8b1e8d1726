'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable
    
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid")))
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
    Public ReadOnly Property _Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid() As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable
        Get
            Return Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid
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
        Dim cln As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid = CType(MyBase.Clone,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid)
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable(ds.Tables("Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid")))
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
        Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid = CType(MyBase.Tables("Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid"),Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid) Is Nothing) Then
                Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.xs"& _ 
            "d"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid = New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerialize_Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid() As Boolean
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
        Dim ds As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid = New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid()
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
    Public Delegate Sub Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnFrota As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnMarca As Global.System.Data.DataColumn
        
        Private columnModelo As Global.System.Data.DataColumn
        
        Private columnDataCriacao As Global.System.Data.DataColumn
        
        Private columnFlagComEvento As Global.System.Data.DataColumn
        
        Private columnMonitorarIgn As Global.System.Data.DataColumn
        
        Private columnMonitorarCercaAlvo As Global.System.Data.DataColumn
        
        Private columnMonitorarCercaUF As Global.System.Data.DataColumn
        
        Private columnVoltouComunicar As Global.System.Data.DataColumn
        
        Private columnParouComunicar As Global.System.Data.DataColumn
        
        Private columnBloquearVeiculo As Global.System.Data.DataColumn
        
        Private columnHorarioBloquearVeiculo As Global.System.Data.DataColumn
        
        Private columnDesBloquearVeiculo As Global.System.Data.DataColumn
        
        Private columnHorarioDesbloquearVeiculo As Global.System.Data.DataColumn
        
        Private columnidVeiculo As Global.System.Data.DataColumn
        
        Private columnidVeiculoMonitoramentoDedicado As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid"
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
        Public ReadOnly Property DataCriacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCriacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagComEventoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlagComEvento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MonitorarIgnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonitorarIgn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MonitorarCercaAlvoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonitorarCercaAlvo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MonitorarCercaUFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonitorarCercaUF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VoltouComunicarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVoltouComunicar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ParouComunicarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParouComunicar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BloquearVeiculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBloquearVeiculo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HorarioBloquearVeiculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHorarioBloquearVeiculo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DesBloquearVeiculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesBloquearVeiculo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HorarioDesbloquearVeiculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHorarioDesbloquearVeiculo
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
        Public ReadOnly Property idVeiculoMonitoramentoDedicadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidVeiculoMonitoramentoDedicado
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChanging As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChanged As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowDeleting As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowDeleted As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow(ByVal Cliente As String, ByVal Frota As String, ByVal Placa As String, ByVal Marca As String, ByVal Modelo As String, ByVal DataCriacao As Date, ByVal FlagComEvento As String, ByVal MonitorarIgn As String, ByVal MonitorarCercaAlvo As String, ByVal MonitorarCercaUF As String, ByVal VoltouComunicar As String, ByVal ParouComunicar As String, ByVal BloquearVeiculo As String, ByVal HorarioBloquearVeiculo As String, ByVal DesBloquearVeiculo As String, ByVal HorarioDesbloquearVeiculo As String, ByVal idVeiculo As Long) As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow
            Dim rowQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow = CType(Me.NewRow,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
            Dim columnValuesArray() As Object = New Object() {Cliente, Frota, Placa, Marca, Modelo, DataCriacao, FlagComEvento, MonitorarIgn, MonitorarCercaAlvo, MonitorarCercaUF, VoltouComunicar, ParouComunicar, BloquearVeiculo, HorarioBloquearVeiculo, DesBloquearVeiculo, HorarioDesbloquearVeiculo, idVeiculo, Nothing}
            rowQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
            Return rowQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable = CType(MyBase.Clone,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnFrota = MyBase.Columns("Frota")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnMarca = MyBase.Columns("Marca")
            Me.columnModelo = MyBase.Columns("Modelo")
            Me.columnDataCriacao = MyBase.Columns("DataCriacao")
            Me.columnFlagComEvento = MyBase.Columns("FlagComEvento")
            Me.columnMonitorarIgn = MyBase.Columns("MonitorarIgn")
            Me.columnMonitorarCercaAlvo = MyBase.Columns("MonitorarCercaAlvo")
            Me.columnMonitorarCercaUF = MyBase.Columns("MonitorarCercaUF")
            Me.columnVoltouComunicar = MyBase.Columns("VoltouComunicar")
            Me.columnParouComunicar = MyBase.Columns("ParouComunicar")
            Me.columnBloquearVeiculo = MyBase.Columns("BloquearVeiculo")
            Me.columnHorarioBloquearVeiculo = MyBase.Columns("HorarioBloquearVeiculo")
            Me.columnDesBloquearVeiculo = MyBase.Columns("DesBloquearVeiculo")
            Me.columnHorarioDesbloquearVeiculo = MyBase.Columns("HorarioDesbloquearVeiculo")
            Me.columnidVeiculo = MyBase.Columns("idVeiculo")
            Me.columnidVeiculoMonitoramentoDedicado = MyBase.Columns("idVeiculoMonitoramentoDedicado")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnFrota = New Global.System.Data.DataColumn("Frota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrota)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnMarca = New Global.System.Data.DataColumn("Marca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarca)
            Me.columnModelo = New Global.System.Data.DataColumn("Modelo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModelo)
            Me.columnDataCriacao = New Global.System.Data.DataColumn("DataCriacao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCriacao)
            Me.columnFlagComEvento = New Global.System.Data.DataColumn("FlagComEvento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlagComEvento)
            Me.columnMonitorarIgn = New Global.System.Data.DataColumn("MonitorarIgn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonitorarIgn)
            Me.columnMonitorarCercaAlvo = New Global.System.Data.DataColumn("MonitorarCercaAlvo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonitorarCercaAlvo)
            Me.columnMonitorarCercaUF = New Global.System.Data.DataColumn("MonitorarCercaUF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonitorarCercaUF)
            Me.columnVoltouComunicar = New Global.System.Data.DataColumn("VoltouComunicar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVoltouComunicar)
            Me.columnParouComunicar = New Global.System.Data.DataColumn("ParouComunicar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParouComunicar)
            Me.columnBloquearVeiculo = New Global.System.Data.DataColumn("BloquearVeiculo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloquearVeiculo)
            Me.columnHorarioBloquearVeiculo = New Global.System.Data.DataColumn("HorarioBloquearVeiculo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHorarioBloquearVeiculo)
            Me.columnDesBloquearVeiculo = New Global.System.Data.DataColumn("DesBloquearVeiculo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesBloquearVeiculo)
            Me.columnHorarioDesbloquearVeiculo = New Global.System.Data.DataColumn("HorarioDesbloquearVeiculo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHorarioDesbloquearVeiculo)
            Me.columnidVeiculo = New Global.System.Data.DataColumn("idVeiculo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidVeiculo)
            Me.columnidVeiculoMonitoramentoDedicado = New Global.System.Data.DataColumn("idVeiculoMonitoramentoDedicado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidVeiculoMonitoramentoDedicado)
            Me.columnCliente.AllowDBNull = false
            Me.columnCliente.MaxLength = 100
            Me.columnFrota.AllowDBNull = false
            Me.columnFrota.MaxLength = 100
            Me.columnPlaca.AllowDBNull = false
            Me.columnPlaca.MaxLength = 25
            Me.columnMarca.AllowDBNull = false
            Me.columnMarca.MaxLength = 50
            Me.columnModelo.AllowDBNull = false
            Me.columnModelo.MaxLength = 50
            Me.columnDataCriacao.AllowDBNull = false
            Me.columnFlagComEvento.ReadOnly = true
            Me.columnFlagComEvento.MaxLength = 3
            Me.columnMonitorarIgn.ReadOnly = true
            Me.columnMonitorarIgn.MaxLength = 3
            Me.columnMonitorarCercaAlvo.ReadOnly = true
            Me.columnMonitorarCercaAlvo.MaxLength = 3
            Me.columnMonitorarCercaUF.ReadOnly = true
            Me.columnMonitorarCercaUF.MaxLength = 3
            Me.columnVoltouComunicar.ReadOnly = true
            Me.columnVoltouComunicar.MaxLength = 3
            Me.columnParouComunicar.ReadOnly = true
            Me.columnParouComunicar.MaxLength = 3
            Me.columnBloquearVeiculo.ReadOnly = true
            Me.columnBloquearVeiculo.MaxLength = 3
            Me.columnHorarioBloquearVeiculo.ReadOnly = true
            Me.columnHorarioBloquearVeiculo.MaxLength = 4000
            Me.columnDesBloquearVeiculo.ReadOnly = true
            Me.columnDesBloquearVeiculo.MaxLength = 3
            Me.columnHorarioDesbloquearVeiculo.ReadOnly = true
            Me.columnHorarioDesbloquearVeiculo.MaxLength = 4000
            Me.columnidVeiculo.AllowDBNull = false
            Me.columnidVeiculoMonitoramentoDedicado.AutoIncrement = true
            Me.columnidVeiculoMonitoramentoDedicado.AutoIncrementSeed = -1
            Me.columnidVeiculoMonitoramentoDedicado.AutoIncrementStep = -1
            Me.columnidVeiculoMonitoramentoDedicado.AllowDBNull = false
            Me.columnidVeiculoMonitoramentoDedicado.ReadOnly = true
            Me.ExtendedProperties.Add("Generator_TablePropName", "_Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid")
            Me.ExtendedProperties.Add("Generator_UserTableName", "Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow() As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow
            Return CType(Me.NewRow,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChanged(Me, New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChanging(Me, New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowDeletedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowDeleted(Me, New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowDeletingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowDeleting(Me, New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow(ByVal row As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid = New Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid()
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
            attribute2.FixedValue = "Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable"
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
    Public Class Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid = CType(Me.Table,Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cliente() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ClienteColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Frota() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.FrotaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.FrotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Placa() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.PlacaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Marca() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MarcaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MarcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Modelo() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ModeloColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ModeloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DataCriacao() As Date
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.DataCriacaoColumn),Date)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.DataCriacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FlagComEvento() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.FlagComEventoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FlagComEvento' in table 'Qry_Dalredex_Cadastro_MonitoramentoDe"& _ 
                            "dicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.FlagComEventoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MonitorarIgn() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarIgnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonitorarIgn' in table 'Qry_Dalredex_Cadastro_MonitoramentoDedic"& _ 
                            "ado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarIgnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MonitorarCercaAlvo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaAlvoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonitorarCercaAlvo' in table 'Qry_Dalredex_Cadastro_Monitorame"& _ 
                            "ntoDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaAlvoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property MonitorarCercaUF() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaUFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MonitorarCercaUF' in table 'Qry_Dalredex_Cadastro_Monitorament"& _ 
                            "oDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaUFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VoltouComunicar() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.VoltouComunicarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VoltouComunicar' in table 'Qry_Dalredex_Cadastro_Monitorament"& _ 
                            "oDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.VoltouComunicarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ParouComunicar() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ParouComunicarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParouComunicar' in table 'Qry_Dalredex_Cadastro_Monitorament"& _ 
                            "oDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ParouComunicarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BloquearVeiculo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.BloquearVeiculoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BloquearVeiculo' in table 'Qry_Dalredex_Cadastro_Monitorament"& _ 
                            "oDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.BloquearVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HorarioBloquearVeiculo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioBloquearVeiculoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HorarioBloquearVeiculo' in table 'Qry_Dalredex_Cadastro_Monito"& _ 
                            "ramentoDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioBloquearVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DesBloquearVeiculo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.DesBloquearVeiculoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DesBloquearVeiculo' in table 'Qry_Dalredex_Cadastro_Monitorame"& _ 
                            "ntoDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.DesBloquearVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HorarioDesbloquearVeiculo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioDesbloquearVeiculoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HorarioDesbloquearVeiculo' in table 'Qry_Dalredex_Cadastro_Moni"& _ 
                            "toramentoDedicado_RetornaGrid' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioDesbloquearVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idVeiculo() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.idVeiculoColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.idVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idVeiculoMonitoramentoDedicado() As Integer
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.idVeiculoMonitoramentoDedicadoColumn),Integer)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.idVeiculoMonitoramentoDedicadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFlagComEventoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.FlagComEventoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFlagComEventoNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.FlagComEventoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMonitorarIgnNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarIgnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMonitorarIgnNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarIgnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMonitorarCercaAlvoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaAlvoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMonitorarCercaAlvoNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaAlvoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsMonitorarCercaUFNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaUFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetMonitorarCercaUFNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.MonitorarCercaUFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsVoltouComunicarNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.VoltouComunicarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetVoltouComunicarNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.VoltouComunicarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsParouComunicarNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ParouComunicarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetParouComunicarNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.ParouComunicarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsBloquearVeiculoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.BloquearVeiculoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetBloquearVeiculoNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.BloquearVeiculoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHorarioBloquearVeiculoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioBloquearVeiculoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHorarioBloquearVeiculoNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioBloquearVeiculoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDesBloquearVeiculoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.DesBloquearVeiculoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDesBloquearVeiculoNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.DesBloquearVeiculoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsHorarioDesbloquearVeiculoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioDesbloquearVeiculoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetHorarioDesbloquearVeiculoNull()
            Me(Me.tableQry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.HorarioDesbloquearVeiculoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridRow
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

Namespace Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid.Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGridDataTable, ByVal idOrganizacao As Long, ByVal idUsuario As Long, ByVal idRegistro As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Cadastro_MonitoramentoDedicado_RetornaGrid")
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
