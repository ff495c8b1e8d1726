Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),
 Global.System.ComponentModel.ToolboxItem(True),
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),
 Global.System.Xml.Serialization.XmlRootAttribute("dsEvtRetornaProcedimentoAlerta"),
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>
Public Class dsEvtRetornaProcedimentoAlerta
  Inherits Global.System.Data.DataSet

  Private tableQry_Dalredex_Evento_RetornaProcedimentoAlerta As Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable

  Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Public Sub New()
    MyBase.New()
    Me.BeginInit()
    Me.InitClass()
    Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
    AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
    AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
    Me.EndInit()
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Protected Sub New(info As Global.System.Runtime.Serialization.SerializationInfo, context As Global.System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context, False)
    If (Me.IsBinarySerialized(info, context) = True) Then
      Me.InitVars(False)
      Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
      AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
      AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
      Return
    End If
    Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
    If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
      Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
      ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
      If (Not (ds.Tables("Qry_Dalredex_Evento_RetornaProcedimentoAlerta")) Is Nothing) Then
        MyBase.Tables.Add(New Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable(ds.Tables("Qry_Dalredex_Evento_RetornaProcedimentoAlerta")))
      End If
      Me.DataSetName = ds.DataSetName
      Me.Prefix = ds.Prefix
      Me.Namespace = ds.Namespace
      Me.Locale = ds.Locale
      Me.CaseSensitive = ds.CaseSensitive
      Me.EnforceConstraints = ds.EnforceConstraints
      Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
      Me.InitVars()
    Else
      Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
    End If
    Me.GetSerializationData(info, context)
    Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
    AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
    AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),
   Global.System.ComponentModel.Browsable(False),
   Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
  Public ReadOnly Property Qry_Dalredex_Evento_RetornaProcedimentoAlerta() As Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable
    Get
      Return Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta
    End Get
  End Property

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),
   Global.System.ComponentModel.BrowsableAttribute(True),
   Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>
  Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
    Get
      Return Me._schemaSerializationMode
    End Get
    Set
      Me._schemaSerializationMode = value
    End Set
  End Property

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),
   Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
  Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
    Get
      Return MyBase.Tables
    End Get
  End Property

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),
   Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
  Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
    Get
      Return MyBase.Relations
    End Get
  End Property

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Protected Overrides Sub InitializeDerivedDataSet()
    Me.BeginInit()
    Me.InitClass()
    Me.EndInit()
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Public Overrides Function Clone() As Global.System.Data.DataSet
    Dim cln As dsEvtRetornaProcedimentoAlerta = CType(MyBase.Clone, dsEvtRetornaProcedimentoAlerta)
    cln.InitVars()
    cln.SchemaSerializationMode = Me.SchemaSerializationMode
    Return cln
  End Function

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Protected Overrides Function ShouldSerializeTables() As Boolean
    Return False
  End Function

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Protected Overrides Function ShouldSerializeRelations() As Boolean
    Return False
  End Function

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Protected Overrides Sub ReadXmlSerializable(reader As Global.System.Xml.XmlReader)
    If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
      Me.Reset()
      Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
      ds.ReadXml(reader)
      If (Not (ds.Tables("Qry_Dalredex_Evento_RetornaProcedimentoAlerta")) Is Nothing) Then
        MyBase.Tables.Add(New Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable(ds.Tables("Qry_Dalredex_Evento_RetornaProcedimentoAlerta")))
      End If
      Me.DataSetName = ds.DataSetName
      Me.Prefix = ds.Prefix
      Me.Namespace = ds.Namespace
      Me.Locale = ds.Locale
      Me.CaseSensitive = ds.CaseSensitive
      Me.EnforceConstraints = ds.EnforceConstraints
      Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
      Me.InitVars()
    Else
      Me.ReadXml(reader)
      Me.InitVars()
    End If
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
    Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
    Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
    stream.Position = 0
    Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
  End Function

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Friend Overloads Sub InitVars()
    Me.InitVars(True)
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Friend Overloads Sub InitVars(initTable As Boolean)
    Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta = CType(MyBase.Tables("Qry_Dalredex_Evento_RetornaProcedimentoAlerta"), Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable)
    If (initTable = True) Then
      If (Not (Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta) Is Nothing) Then
        Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.InitVars()
      End If
    End If
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Private Sub InitClass()
    Me.DataSetName = "dsEvtRetornaProcedimentoAlerta"
    Me.Prefix = ""
    Me.Namespace = "http://tempuri.org/dsEvtRetornaProcedimentoAlerta.xsd"
    Me.EnforceConstraints = True
    Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta = New Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable()
    MyBase.Tables.Add(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta)
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Private Function ShouldSerializeQry_Dalredex_Evento_RetornaProcedimentoAlerta() As Boolean
    Return False
  End Function

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Private Sub SchemaChanged(sender As Object, e As Global.System.ComponentModel.CollectionChangeEventArgs)
    If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
      Me.InitVars()
    End If
  End Sub

  <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Public Shared Function GetTypedDataSetSchema(xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
    Dim ds As dsEvtRetornaProcedimentoAlerta = New dsEvtRetornaProcedimentoAlerta()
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
          schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
          s2.SetLength(0)
          schema.Write(s2)
          If (s1.Length = s2.Length) Then
            s1.Position = 0
            s2.Position = 0

            Do While ((s1.Position <> s1.Length) _
                      AndAlso (s1.ReadByte = s2.ReadByte))


            Loop
            If (s1.Position = s1.Length) Then
              Return type
            End If
          End If

        Loop
      Finally
        If (Not (s1) Is Nothing) Then
          s1.Close()
        End If
        If (Not (s2) Is Nothing) Then
          s2.Close()
        End If
      End Try
    End If
    xs.Add(dsSchema)
    Return type
  End Function

  '''<summary>
  '''Represents the strongly named DataTable class.
  '''</summary>
  <Global.System.Serializable(),
   Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>
  Public Class Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable
    Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow)

    Private columnProcedimento As Global.System.Data.DataColumn

    Private columnObrigatório As Global.System.Data.DataColumn

    Private columnResposta As Global.System.Data.DataColumn

    Private columnRespTexto As Global.System.Data.DataColumn

    Private columnidScriptPergunta As Global.System.Data.DataColumn

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub New()
      MyBase.New()
      Me.TableName = "Qry_Dalredex_Evento_RetornaProcedimentoAlerta"
      Me.BeginInit()
      Me.InitClass()
      Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Friend Sub New(table As Global.System.Data.DataTable)
      MyBase.New()
      Me.TableName = table.TableName
      If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
        Me.CaseSensitive = table.CaseSensitive
      End If
      If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
        Me.Locale = table.Locale
      End If
      If (table.Namespace <> table.DataSet.Namespace) Then
        Me.Namespace = table.Namespace
      End If
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Sub New(info As Global.System.Runtime.Serialization.SerializationInfo, context As Global.System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context)
      Me.InitVars()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public ReadOnly Property ProcedimentoColumn() As Global.System.Data.DataColumn
      Get
        Return Me.columnProcedimento
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public ReadOnly Property ObrigatórioColumn() As Global.System.Data.DataColumn
      Get
        Return Me.columnObrigatório
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public ReadOnly Property RespostaColumn() As Global.System.Data.DataColumn
      Get
        Return Me.columnResposta
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public ReadOnly Property RespTextoColumn() As Global.System.Data.DataColumn
      Get
        Return Me.columnRespTexto
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public ReadOnly Property idScriptPerguntaColumn() As Global.System.Data.DataColumn
      Get
        Return Me.columnidScriptPergunta
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),
     Global.System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
      Get
        Return Me.Rows.Count
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Default ReadOnly Property Item(index As Integer) As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow
      Get
        Return CType(Me.Rows(index), Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow)
      End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Event Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChanging As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEventHandler

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Event Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChanged As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEventHandler

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Event Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowDeleting As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEventHandler

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Event Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowDeleted As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEventHandler

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Overloads Sub AddQry_Dalredex_Evento_RetornaProcedimentoAlertaRow(row As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow)
      Me.Rows.Add(row)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Overloads Function AddQry_Dalredex_Evento_RetornaProcedimentoAlertaRow(Procedimento As String, Obrigatório As String, Resposta As Byte, RespTexto As String) As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow
      Dim rowQry_Dalredex_Evento_RetornaProcedimentoAlertaRow As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow = CType(Me.NewRow, Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow)
      Dim columnValuesArray() As Object = New Object() {Procedimento, Obrigatório, Resposta, RespTexto, Nothing}
      rowQry_Dalredex_Evento_RetornaProcedimentoAlertaRow.ItemArray = columnValuesArray
      Me.Rows.Add(rowQry_Dalredex_Evento_RetornaProcedimentoAlertaRow)
      Return rowQry_Dalredex_Evento_RetornaProcedimentoAlertaRow
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Overrides Function Clone() As Global.System.Data.DataTable
      Dim cln As Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable = CType(MyBase.Clone, Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable)
      cln.InitVars()
      Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
      Return New Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable()
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Friend Sub InitVars()
      Me.columnProcedimento = MyBase.Columns("Procedimento")
      Me.columnObrigatório = MyBase.Columns("Obrigatório")
      Me.columnResposta = MyBase.Columns("Resposta")
      Me.columnRespTexto = MyBase.Columns("RespTexto")
      Me.columnidScriptPergunta = MyBase.Columns("idScriptPergunta")
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Private Sub InitClass()
      Me.columnProcedimento = New Global.System.Data.DataColumn("Procedimento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.columnProcedimento)
      Me.columnObrigatório = New Global.System.Data.DataColumn("Obrigatório", GetType(String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.columnObrigatório)
      Me.columnResposta = New Global.System.Data.DataColumn("Resposta", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.columnResposta)
      Me.columnRespTexto = New Global.System.Data.DataColumn("RespTexto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.columnRespTexto)
      Me.columnidScriptPergunta = New Global.System.Data.DataColumn("idScriptPergunta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
      MyBase.Columns.Add(Me.columnidScriptPergunta)
      Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnidScriptPergunta}, False))
      Me.columnProcedimento.MaxLength = 900
      Me.columnObrigatório.ReadOnly = True
      Me.columnObrigatório.MaxLength = 3
      Me.columnRespTexto.MaxLength = 1200
      Me.columnidScriptPergunta.AutoIncrement = True
      Me.columnidScriptPergunta.AutoIncrementSeed = -1
      Me.columnidScriptPergunta.AutoIncrementStep = -1
      Me.columnidScriptPergunta.ReadOnly = True
      Me.columnidScriptPergunta.Unique = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Function NewQry_Dalredex_Evento_RetornaProcedimentoAlertaRow() As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow
      Return CType(Me.NewRow, Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Overrides Function NewRowFromBuilder(builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
      Return New Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow(builder)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Overrides Function GetRowType() As Global.System.Type
      Return GetType(Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Overrides Sub OnRowChanged(e As Global.System.Data.DataRowChangeEventArgs)
      MyBase.OnRowChanged(e)
      RaiseEvent Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChanged(Me, New Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEvent(CType(e.Row, Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow), e.Action))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Overrides Sub OnRowChanging(e As Global.System.Data.DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
      RaiseEvent Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChanging(Me, New Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEvent(CType(e.Row, Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow), e.Action))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Overrides Sub OnRowDeleted(e As Global.System.Data.DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
      RaiseEvent Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowDeleted(Me, New Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEvent(CType(e.Row, Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow), e.Action))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Protected Overrides Sub OnRowDeleting(e As Global.System.Data.DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
      RaiseEvent Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowDeleting(Me, New Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEvent(CType(e.Row, Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow), e.Action))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub RemoveQry_Dalredex_Evento_RetornaProcedimentoAlertaRow(row As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow)
      Me.Rows.Remove(row)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Shared Function GetTypedTableSchema(xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
      Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
      Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
      Dim ds As dsEvtRetornaProcedimentoAlerta = New dsEvtRetornaProcedimentoAlerta()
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
      attribute2.FixedValue = "Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable"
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
            schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
            s2.SetLength(0)
            schema.Write(s2)
            If (s1.Length = s2.Length) Then
              s1.Position = 0
              s2.Position = 0

              Do While ((s1.Position <> s1.Length) _
                        AndAlso (s1.ReadByte = s2.ReadByte))


              Loop
              If (s1.Position = s1.Length) Then
                Return type
              End If
            End If

          Loop
        Finally
          If (Not (s1) Is Nothing) Then
            s1.Close()
          End If
          If (Not (s2) Is Nothing) Then
            s2.Close()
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
  Public Class Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow
    Inherits Global.System.Data.DataRow

    Private tableQry_Dalredex_Evento_RetornaProcedimentoAlerta As Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Friend Sub New(rb As Global.System.Data.DataRowBuilder)
      MyBase.New(rb)
      Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta = CType(Me.Table, Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Property Procedimento() As String
      Get
        Try
          Return CType(Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ProcedimentoColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'Procedimento' in table 'Qry_Dalredex_Evento_RetornaProcedimentoAlert" &
                  "a' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ProcedimentoColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Property Obrigatório() As String
      Get
        Try
          Return CType(Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ObrigatórioColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'Obrigatório' in table 'Qry_Dalredex_Evento_RetornaProcedimentoAlerta" &
                  "' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ObrigatórioColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Property Resposta() As Byte
      Get
        Try
          Return CType(Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespostaColumn), Byte)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'Resposta' in table 'Qry_Dalredex_Evento_RetornaProcedimentoAlerta' i" &
                  "s DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespostaColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Property RespTexto() As String
      Get
        Try
          Return CType(Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespTextoColumn), String)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'RespTexto' in table 'Qry_Dalredex_Evento_RetornaProcedimentoAlerta' " &
                  "is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespTextoColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Property idScriptPergunta() As Integer
      Get
        Try
          Return CType(Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.idScriptPerguntaColumn), Integer)
        Catch e As Global.System.InvalidCastException
          Throw New Global.System.Data.StrongTypingException("The value for column 'idScriptPergunta' in table 'Qry_Dalredex_Evento_RetornaProcedimentoA" &
                  "lerta' is DBNull.", e)
        End Try
      End Get
      Set
        Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.idScriptPerguntaColumn) = value
      End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Function IsProcedimentoNull() As Boolean
      Return Me.IsNull(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ProcedimentoColumn)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub SetProcedimentoNull()
      Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ProcedimentoColumn) = Global.System.Convert.DBNull
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Function IsObrigatórioNull() As Boolean
      Return Me.IsNull(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ObrigatórioColumn)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub SetObrigatórioNull()
      Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.ObrigatórioColumn) = Global.System.Convert.DBNull
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Function IsRespostaNull() As Boolean
      Return Me.IsNull(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespostaColumn)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub SetRespostaNull()
      Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespostaColumn) = Global.System.Convert.DBNull
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Function IsRespTextoNull() As Boolean
      Return Me.IsNull(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespTextoColumn)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub SetRespTextoNull()
      Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.RespTextoColumn) = Global.System.Convert.DBNull
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Function IsidScriptPerguntaNull() As Boolean
      Return Me.IsNull(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.idScriptPerguntaColumn)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub SetidScriptPerguntaNull()
      Me(Me.tableQry_Dalredex_Evento_RetornaProcedimentoAlerta.idScriptPerguntaColumn) = Global.System.Convert.DBNull
    End Sub
  End Class

  '''<summary>
  '''Row event argument class
  '''</summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Public Class Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEvent
    Inherits Global.System.EventArgs

    Private eventRow As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow

    Private eventAction As Global.System.Data.DataRowAction

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public Sub New(row As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow, action As Global.System.Data.DataRowAction)
      MyBase.New()
      Me.eventRow = row
      Me.eventAction = action
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public ReadOnly Property Row() As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRow
      Get
        Return Me.eventRow
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
    Public ReadOnly Property Action() As Global.System.Data.DataRowAction
      Get
        Return Me.eventAction
      End Get
    End Property
  End Class

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
  Public Delegate Sub Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEventHandler(sender As Object, e As Qry_Dalredex_Evento_RetornaProcedimentoAlertaRowChangeEvent)
End Class

Namespace dsEvtRetornaProcedimentoAlertaTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Evento_RetornaProcedimentoAlerta and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Evento_RetornaProcedimentoAlertaTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.dsEvtRetornaProcedimentoAlerta.Qry_Dalredex_Evento_RetornaProcedimentoAlertaDataTable, ByVal idSistema As Long, ByVal idUsuario As Long) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Evento_RetornaProcedimentoAlerta")
            command.CommandType = Global.System.Data.CommandType.StoredProcedure
            command.Parameters.AddWithValue("@idSistema", idSistema)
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
