'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsCadPGRRetornaSensor"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsCadPGRRetornaSensor
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Cadastro_PGR_RetornaSensores As Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
    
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_PGR_RetornaSensores")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable(ds.Tables("Qry_Dalredex_Cadastro_PGR_RetornaSensores")))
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
    Public ReadOnly Property Qry_Dalredex_Cadastro_PGR_RetornaSensores() As Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
        Get
            Return Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores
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
        Dim cln As dsCadPGRRetornaSensor = CType(MyBase.Clone,dsCadPGRRetornaSensor)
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
            If (Not (ds.Tables("Qry_Dalredex_Cadastro_PGR_RetornaSensores")) Is Nothing) Then
                MyBase.Tables.Add(New Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable(ds.Tables("Qry_Dalredex_Cadastro_PGR_RetornaSensores")))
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
        Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores = CType(MyBase.Tables("Qry_Dalredex_Cadastro_PGR_RetornaSensores"),Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores) Is Nothing) Then
                Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCadPGRRetornaSensor"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCadPGRRetornaSensor.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores = New Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeQry_Dalredex_Cadastro_PGR_RetornaSensores() As Boolean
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
        Dim ds As dsCadPGRRetornaSensor = New dsCadPGRRetornaSensor()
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
    Public Delegate Sub Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEventHandler(ByVal sender As Object, ByVal e As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
        
        Private columnSensor As Global.System.Data.DataColumn
        
        Private columnAo_Ligar As Global.System.Data.DataColumn
        
        Private columnAo_Desligar As Global.System.Data.DataColumn
        
        Private columnData_de_Início As Global.System.Data.DataColumn
        
        Private columnGerar_Alerta As Global.System.Data.DataColumn
        
        Private columnDuração As Global.System.Data.DataColumn
        
        Private columnData_de_Fim As Global.System.Data.DataColumn
        
        Private _columnE_mail As Global.System.Data.DataColumn
        
        Private columnidAlertaSensor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Cadastro_PGR_RetornaSensores"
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
        Public ReadOnly Property SensorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSensor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ao_LigarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAo_Ligar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ao_DesligarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAo_Desligar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_de_InícioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_de_Início
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Gerar_AlertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGerar_Alerta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DuraçãoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuração
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_de_FimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_de_Fim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property _E_mailColumn() As Global.System.Data.DataColumn
            Get
                Return Me._columnE_mail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property idAlertaSensorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidAlertaSensor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow
            Get
                Return CType(Me.Rows(index),Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChanging As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChanged As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowDeleting As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowDeleted As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddQry_Dalredex_Cadastro_PGR_RetornaSensoresRow(ByVal row As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddQry_Dalredex_Cadastro_PGR_RetornaSensoresRow(ByVal Sensor As String, ByVal Ao_Ligar As String, ByVal Ao_Desligar As String, ByVal Data_de_Início As Date, ByVal Gerar_Alerta As String, ByVal Duração As String, ByVal Data_de_Fim As String, ByVal _E_mail As String, ByVal idAlertaSensor As Long) As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow
            Dim rowQry_Dalredex_Cadastro_PGR_RetornaSensoresRow As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow = CType(Me.NewRow,Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
            Dim columnValuesArray() As Object = New Object() {Sensor, Ao_Ligar, Ao_Desligar, Data_de_Início, Gerar_Alerta, Duração, Data_de_Fim, _E_mail, idAlertaSensor}
            rowQry_Dalredex_Cadastro_PGR_RetornaSensoresRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
            Return rowQry_Dalredex_Cadastro_PGR_RetornaSensoresRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByidAlertaSensor(ByVal idAlertaSensor As Long) As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow
            Return CType(Me.Rows.Find(New Object() {idAlertaSensor}),Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable = CType(MyBase.Clone,Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSensor = MyBase.Columns("Sensor")
            Me.columnAo_Ligar = MyBase.Columns("Ao Ligar")
            Me.columnAo_Desligar = MyBase.Columns("Ao Desligar")
            Me.columnData_de_Início = MyBase.Columns("Data de Início")
            Me.columnGerar_Alerta = MyBase.Columns("Gerar Alerta")
            Me.columnDuração = MyBase.Columns("Duração")
            Me.columnData_de_Fim = MyBase.Columns("Data de Fim")
            Me._columnE_mail = MyBase.Columns("E-mail")
            Me.columnidAlertaSensor = MyBase.Columns("idAlertaSensor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSensor = New Global.System.Data.DataColumn("Sensor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSensor)
            Me.columnAo_Ligar = New Global.System.Data.DataColumn("Ao Ligar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAo_Ligar)
            Me.columnAo_Desligar = New Global.System.Data.DataColumn("Ao Desligar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAo_Desligar)
            Me.columnData_de_Início = New Global.System.Data.DataColumn("Data de Início", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_de_Início)
            Me.columnGerar_Alerta = New Global.System.Data.DataColumn("Gerar Alerta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerar_Alerta)
            Me.columnDuração = New Global.System.Data.DataColumn("Duração", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuração)
            Me.columnData_de_Fim = New Global.System.Data.DataColumn("Data de Fim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_de_Fim)
            Me._columnE_mail = New Global.System.Data.DataColumn("E-mail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._columnE_mail.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnE_mail")
            Me._columnE_mail.ExtendedProperties.Add("Generator_UserColumnName", "E-mail")
            MyBase.Columns.Add(Me._columnE_mail)
            Me.columnidAlertaSensor = New Global.System.Data.DataColumn("idAlertaSensor", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidAlertaSensor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidAlertaSensor}, true))
            Me.columnSensor.AllowDBNull = false
            Me.columnSensor.MaxLength = 50
            Me.columnAo_Ligar.ReadOnly = true
            Me.columnAo_Ligar.MaxLength = 3
            Me.columnAo_Desligar.ReadOnly = true
            Me.columnAo_Desligar.MaxLength = 3
            Me.columnData_de_Início.AllowDBNull = false
            Me.columnGerar_Alerta.ReadOnly = true
            Me.columnGerar_Alerta.MaxLength = 32
            Me.columnDuração.ReadOnly = true
            Me.columnDuração.MaxLength = 10
            Me.columnData_de_Fim.ReadOnly = true
            Me.columnData_de_Fim.MaxLength = 21
            Me._columnE_mail.ReadOnly = true
            Me._columnE_mail.MaxLength = 8000
            Me.columnidAlertaSensor.AllowDBNull = false
            Me.columnidAlertaSensor.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewQry_Dalredex_Cadastro_PGR_RetornaSensoresRow() As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow
            Return CType(Me.NewRow,Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChanged(Me, New Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChanging(Me, New Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowDeletedEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowDeleted(Me, New Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowDeletingEvent) Is Nothing) Then
                RaiseEvent Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowDeleting(Me, New Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEvent(CType(e.Row,Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveQry_Dalredex_Cadastro_PGR_RetornaSensoresRow(ByVal row As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsCadPGRRetornaSensor = New dsCadPGRRetornaSensor()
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
            attribute2.FixedValue = "Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable"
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
    Public Class Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow
        Inherits Global.System.Data.DataRow
        
        Private tableQry_Dalredex_Cadastro_PGR_RetornaSensores As Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores = CType(Me.Table,Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Sensor() As String
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.SensorColumn),String)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.SensorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ao_Ligar() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_LigarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ao Ligar' in table 'Qry_Dalredex_Cadastro_PGR_RetornaSensore"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_LigarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ao_Desligar() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_DesligarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ao Desligar' in table 'Qry_Dalredex_Cadastro_PGR_RetornaSensor"& _ 
                            "es' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_DesligarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_de_Início() As Date
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Data_de_InícioColumn),Date)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Data_de_InícioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gerar_Alerta() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Gerar_AlertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Gerar Alerta' in table 'Qry_Dalredex_Cadastro_PGR_RetornaSens"& _ 
                            "ores' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Gerar_AlertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Duração() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.DuraçãoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duração' in table 'Qry_Dalredex_Cadastro_PGR_RetornaSensores'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.DuraçãoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Data_de_Fim() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Data_de_FimColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data de Fim' in table 'Qry_Dalredex_Cadastro_PGR_RetornaSensor"& _ 
                            "es' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Data_de_FimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property _E_mail() As String
            Get
                Try 
                    Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores._E_mailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'E-mail' in table 'Qry_Dalredex_Cadastro_PGR_RetornaSensores' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores._E_mailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property idAlertaSensor() As Long
            Get
                Return CType(Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.idAlertaSensorColumn),Long)
            End Get
            Set
                Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.idAlertaSensorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAo_LigarNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_LigarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAo_LigarNull()
            Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_LigarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsAo_DesligarNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_DesligarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetAo_DesligarNull()
            Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Ao_DesligarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGerar_AlertaNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Gerar_AlertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGerar_AlertaNull()
            Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Gerar_AlertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDuraçãoNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.DuraçãoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDuraçãoNull()
            Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.DuraçãoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsData_de_FimNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Data_de_FimColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetData_de_FimNull()
            Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores.Data_de_FimColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is_E_mailNull() As Boolean
            Return Me.IsNull(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores._E_mailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set_E_mailNull()
            Me(Me.tableQry_Dalredex_Cadastro_PGR_RetornaSensores._E_mailColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class Qry_Dalredex_Cadastro_PGR_RetornaSensoresRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As Qry_Dalredex_Cadastro_PGR_RetornaSensoresRow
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

Namespace dsCadPGRRetornaSensorTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Cadastro_PGR_RetornaSensores and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Cadastro_PGR_RetornaSensoresTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.dsCadPGRRetornaSensor.Qry_Dalredex_Cadastro_PGR_RetornaSensoresDataTable, ByVal idGrupo As Long) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Cadastro_PGR_RetornaSensores")
            command.CommandType = Global.System.Data.CommandType.StoredProcedure
            command.Parameters.AddWithValue("@idGrupo", idGrupo)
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
