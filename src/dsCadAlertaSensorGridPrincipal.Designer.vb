'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsCadAlertaSensorGridPrincipal"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsCadAlertaSensorGridPrincipal
    Inherits Global.System.Data.DataSet
    
    Private tableQry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid As Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid() As Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable
        Get
            Return Me.tableQry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid
        End Get
    End Property
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsCadAlertaSensorGridPrincipal"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsCadAlertaSensorGridPrincipal.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid = New Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable()
        MyBase.Tables.Add(Me.tableQry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid)
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable
        Inherits Global.System.Data.TypedTableBase(Of Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable()
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridRow(builder)
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridRow)
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Sensor", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Ao Ligar", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Ao Desligar", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Gerar Alerta", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Duração", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Data de Fim", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("E-mail", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Alterado Por", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Data Alteração", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("idSistema", GetType(Long), Nothing, Global.System.Data.MappingType.Element))
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class

Namespace dsCadAlertaSensorGridPrincipalTableAdapters
    
    '''<summary>
    '''Runs the stored procedure Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid and fills its DataTable.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridTableAdapter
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
        
        Public Overridable Overloads Function Fill(ByVal dataTable As Global.Dalredex.dsCadAlertaSensorGridPrincipal.Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGridDataTable, ByVal idOrganizacao As Long, ByVal idUsuario As Long, ByVal idRegistro As Integer) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = New Global.System.Data.SqlClient.SqlCommand("Qry_Dalredex_Cadastro_Alerta_Sensor_RetornaGrid")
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
