'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsCadAgendamentoRelatorioGidPrincipal"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DsCadAgendamentoRelatorioGidPrincipal
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable
    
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable(ds.Tables("Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal")))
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
    Public ReadOnly Property Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal() As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable
        Get
            Return Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal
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
        Dim cln As DsCadAgendamentoRelatorioGidPrincipal = CType(MyBase.Clone,DsCadAgendamentoRelatorioGidPrincipal)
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable(ds.Tables("Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal")))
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
        Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal = CType(MyBase.Tables("Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal"),Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal) Is Nothing) Then
                Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DsCadAgendamentoRelatorioGidPrincipal"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DsCadAgendamentoRelatorioGidPrincipal.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal = New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal() As Boolean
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
        Dim ds As DsCadAgendamentoRelatorioGidPrincipal = New DsCadAgendamentoRelatorioGidPrincipal()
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
    Public Delegate Sub Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
        
        Private columnIdAgendamentoRelatorio As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnidCliente As Global.System.Data.DataColumn
        
        Private columnidVeiculo As Global.System.Data.DataColumn
        
        Private columnFrota As Global.System.Data.DataColumn
        
        Private columnPlaca As Global.System.Data.DataColumn
        
        Private columnRelatório As Global.System.Data.DataColumn
        
        Private columnData_Solicitação As Global.System.Data.DataColumn
        
        Private columnData_Previsão As Global.System.Data.DataColumn
        
        Private columnData_Inicio As Global.System.Data.DataColumn
        
        Private columnData_Fim As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnData_Execução As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnUsuarioSolicitacao As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal"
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
        Public ReadOnly Property IdAgendamentoRelatorioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdAgendamentoRelatorio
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
        Public ReadOnly Property idClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidCliente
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
        Public ReadOnly Property RelatórioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRelatório
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_SolicitaçãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Solicitação
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_PrevisãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Previsão
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_InicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Inicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_FimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Fim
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
        Public ReadOnly Property Data_ExecuçãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Execução
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UsuarioSolicitacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuarioSolicitacao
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChanging As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChanged As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowDeleting As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowDeleted As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow(ByVal row As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow(ByVal Cliente As String, ByVal idCliente As Long, ByVal idVeiculo As Long, ByVal Frota As String, ByVal Placa As String, ByVal Relatório As String, ByVal Data_Solicitação As Date, ByVal Data_Previsão As Date, ByVal Data_Inicio As Date, ByVal Data_Fim As Date, ByVal Status As String, ByVal Data_Execução As Date, ByVal Email As String, ByVal UsuarioSolicitacao As String) As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow
            Dim rowQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow = CType(Me.NewRow,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Cliente, idCliente, idVeiculo, Frota, Placa, Relatório, Data_Solicitação, Data_Previsão, Data_Inicio, Data_Fim, Status, Data_Execução, Email, UsuarioSolicitacao}
            rowQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
            Return rowQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable = CType(MyBase.Clone,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdAgendamentoRelatorio = MyBase.Columns("IdAgendamentoRelatorio")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnidCliente = MyBase.Columns("idCliente")
            Me.columnidVeiculo = MyBase.Columns("idVeiculo")
            Me.columnFrota = MyBase.Columns("Frota")
            Me.columnPlaca = MyBase.Columns("Placa")
            Me.columnRelatório = MyBase.Columns("Relatório")
            Me.columnData_Solicitação = MyBase.Columns("Data Solicitação")
            Me.columnData_Previsão = MyBase.Columns("Data Previsão")
            Me.columnData_Inicio = MyBase.Columns("Data Inicio")
            Me.columnData_Fim = MyBase.Columns("Data Fim")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnData_Execução = MyBase.Columns("Data Execução")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnUsuarioSolicitacao = MyBase.Columns("UsuarioSolicitacao")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdAgendamentoRelatorio = New Global.System.Data.DataColumn("IdAgendamentoRelatorio", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdAgendamentoRelatorio)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnidCliente = New Global.System.Data.DataColumn("idCliente", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidCliente)
            Me.columnidVeiculo = New Global.System.Data.DataColumn("idVeiculo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidVeiculo)
            Me.columnFrota = New Global.System.Data.DataColumn("Frota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrota)
            Me.columnPlaca = New Global.System.Data.DataColumn("Placa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlaca)
            Me.columnRelatório = New Global.System.Data.DataColumn("Relatório", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRelatório)
            Me.columnData_Solicitação = New Global.System.Data.DataColumn("Data Solicitação", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Solicitação)
            Me.columnData_Previsão = New Global.System.Data.DataColumn("Data Previsão", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Previsão)
            Me.columnData_Inicio = New Global.System.Data.DataColumn("Data Inicio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Inicio)
            Me.columnData_Fim = New Global.System.Data.DataColumn("Data Fim", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Fim)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnData_Execução = New Global.System.Data.DataColumn("Data Execução", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Execução)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnUsuarioSolicitacao = New Global.System.Data.DataColumn("UsuarioSolicitacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsuarioSolicitacao)
            Me.columnIdAgendamentoRelatorio.AutoIncrement = true
            Me.columnIdAgendamentoRelatorio.AutoIncrementSeed = -1
            Me.columnIdAgendamentoRelatorio.AutoIncrementStep = -1
            Me.columnIdAgendamentoRelatorio.AllowDBNull = false
            Me.columnIdAgendamentoRelatorio.ReadOnly = true
            Me.columnCliente.AllowDBNull = false
            Me.columnCliente.MaxLength = 100
            Me.columnidCliente.AllowDBNull = false
            Me.columnidVeiculo.AllowDBNull = false
            Me.columnFrota.AllowDBNull = false
            Me.columnFrota.MaxLength = 100
            Me.columnPlaca.AllowDBNull = false
            Me.columnPlaca.MaxLength = 25
            Me.columnRelatório.MaxLength = 50
            Me.columnStatus.ReadOnly = true
            Me.columnStatus.MaxLength = 10
            Me.columnEmail.MaxLength = 200
            Me.columnUsuarioSolicitacao.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow() As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow
            Return CType(Me.NewRow,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChanged(Me, New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChanging(Me, New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowDeletedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowDeleted(Me, New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowDeletingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowDeleting(Me, New Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow(ByVal row As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsCadAgendamentoRelatorioGidPrincipal = New DsCadAgendamentoRelatorioGidPrincipal()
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
            attribute2.FixedValue = "Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable"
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
    Public Class Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal = CType(Me.Table,Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IdAgendamentoRelatorio() As Integer
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.IdAgendamentoRelatorioColumn),Integer)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.IdAgendamentoRelatorioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Cliente() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.ClienteColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idCliente() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.idClienteColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.idClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idVeiculo() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.idVeiculoColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.idVeiculoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Frota() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.FrotaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.FrotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Placa() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.PlacaColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.PlacaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Relatório() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.RelatórioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Relatório' in table 'Qry_Dalredex_Cadastro_AgendamentoRelatorio"& _ 
                            "_GridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.RelatórioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Solicitação() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_SolicitaçãoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data Solicitação' in table 'Qry_Dalredex_Cadastro_Agendamento"& _ 
                            "Relatorio_GridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_SolicitaçãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Previsão() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_PrevisãoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data Previsão' in table 'Qry_Dalredex_Cadastro_AgendamentoRela"& _ 
                            "torio_GridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_PrevisãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Inicio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_InicioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data Inicio' in table 'Qry_Dalredex_Cadastro_AgendamentoRelato"& _ 
                            "rio_GridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_InicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Fim() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_FimColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data Fim' in table 'Qry_Dalredex_Cadastro_AgendamentoRelatorio_"& _ 
                            "GridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_FimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'Qry_Dalredex_Cadastro_AgendamentoRelatorio_G"& _ 
                            "ridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_Execução() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_ExecuçãoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data Execução' in table 'Qry_Dalredex_Cadastro_AgendamentoRela"& _ 
                            "torio_GridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_ExecuçãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Email' in table 'Qry_Dalredex_Cadastro_AgendamentoRelatorio_Gr"& _ 
                            "idPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UsuarioSolicitacao() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.UsuarioSolicitacaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsuarioSolicitacao' in table 'Qry_Dalredex_Cadastro_Agendament"& _ 
                            "oRelatorio_GridPrincipal' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.UsuarioSolicitacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRelatórioNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.RelatórioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRelatórioNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.RelatórioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_SolicitaçãoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_SolicitaçãoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_SolicitaçãoNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_SolicitaçãoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_PrevisãoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_PrevisãoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_PrevisãoNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_PrevisãoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_InicioNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_InicioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_InicioNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_InicioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_FimNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_FimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_FimNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_FimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetStatusNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_ExecuçãoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_ExecuçãoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_ExecuçãoNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.Data_ExecuçãoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.EmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEmailNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.EmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUsuarioSolicitacaoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.UsuarioSolicitacaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUsuarioSolicitacaoNull()
            Me(Me.tableQry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal.UsuarioSolicitacaoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalRow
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

Namespace DsCadAgendamentoRelatorioGidPrincipalTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.DsCadAgendamentoRelatorioGidPrincipal.Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipalDataTable, ByVal idUsuario As Long) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Cadastro_AgendamentoRelatorio_GridPrincipal")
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
