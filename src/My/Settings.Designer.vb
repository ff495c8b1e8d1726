Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.14.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared userOverrides() As String = {"_3SConnectionString"}
        
        Private Shared userOverrideSuffix As String = "UserOverride"
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Sub New()
        End Sub
        
        Public Sub SetUserOverride(ByVal [property] As String, ByVal value As String)
            Me([property]) = value
        End Sub
        
        Private Sub userOverride_SettingsLoaded(ByVal sender As Object, ByVal e As Global.System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            Dim overrideName As String
            For Each settingName As String In userOverrides
                overrideName = settingName + userOverrideSuffix
                If CStr(Me(overrideName)).Length > 0 Then
                    Me(settingName) = Me(overrideName)
                End If
            Next
        End Sub
        
        Private Sub userOverride_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Dim overrideName As String
            For Each settingName As String In userOverrides
                overrideName = settingName + userOverrideSuffix
                Me(overrideName) = Me(settingName)
            Next
        End Sub
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UtilizarProxy() As Boolean
            Get
                Return CType(Me("UtilizarProxy"),Boolean)
            End Get
            Set
                Me("UtilizarProxy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Servidor() As String
            Get
                Return CType(Me("Servidor"),String)
            End Get
            Set
                Me("Servidor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Porta() As String
            Get
                Return CType(Me("Porta"),String)
            End Get
            Set
                Me("Porta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NaoUtilizarProxyLocal() As Boolean
            Get
                Return CType(Me("NaoUtilizarProxyLocal"),Boolean)
            End Get
            Set
                Me("NaoUtilizarProxyLocal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UtilizarUserProxy() As Boolean
            Get
                Return CType(Me("UtilizarUserProxy"),Boolean)
            End Get
            Set
                Me("UtilizarUserProxy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Dominio() As String
            Get
                Return CType(Me("Dominio"),String)
            End Get
            Set
                Me("Dominio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Usuario() As String
            Get
                Return CType(Me("Usuario"),String)
            End Get
            Set
                Me("Usuario") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Senha() As String
            Get
                Return CType(Me("Senha"),String)
            End Get
            Set
                Me("Senha") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString)>  _
        Public ReadOnly Property _3SConnectionString() As String
            Get
                Return CType(Me("_3SConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AlertaSonoro() As Boolean
            Get
                Return CType(Me("AlertaSonoro"),Boolean)
            End Get
            Set
                Me("AlertaSonoro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property LembreteAlerta() As Boolean
            Get
                Return CType(Me("LembreteAlerta"),Boolean)
            End Get
            Set
                Me("LembreteAlerta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ExibicaoTelaPrincipal() As Integer
            Get
                Return CType(Me("ExibicaoTelaPrincipal"),Integer)
            End Get
            Set
                Me("ExibicaoTelaPrincipal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VeiculosAlerta() As Boolean
            Get
                Return CType(Me("VeiculosAlerta"),Boolean)
            End Get
            Set
                Me("VeiculosAlerta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property FaixaComunicacao1() As Integer
            Get
                Return CType(Me("FaixaComunicacao1"),Integer)
            End Get
            Set
                Me("FaixaComunicacao1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property FaixaComunicacao2() As Integer
            Get
                Return CType(Me("FaixaComunicacao2"),Integer)
            End Get
            Set
                Me("FaixaComunicacao2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15")>  _
        Public Property FaixaComunicacao3() As Integer
            Get
                Return CType(Me("FaixaComunicacao3"),Integer)
            End Get
            Set
                Me("FaixaComunicacao3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20")>  _
        Public Property FaixaComunicacao4() As Integer
            Get
                Return CType(Me("FaixaComunicacao4"),Integer)
            End Get
            Set
                Me("FaixaComunicacao4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property RaioPOI() As Integer
            Get
                Return CType(Me("RaioPOI"),Integer)
            End Get
            Set
                Me("RaioPOI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FiltroPlaca() As String
            Get
                Return CType(Me("FiltroPlaca"),String)
            End Get
            Set
                Me("FiltroPlaca") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FiltroCliente() As String
            Get
                Return CType(Me("FiltroCliente"),String)
            End Get
            Set
                Me("FiltroCliente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FiltroFrota() As String
            Get
                Return CType(Me("FiltroFrota"),String)
            End Get
            Set
                Me("FiltroFrota") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FiltroStatusVeiculo() As String
            Get
                Return CType(Me("FiltroStatusVeiculo"),String)
            End Get
            Set
                Me("FiltroStatusVeiculo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FiltroProduto() As String
            Get
                Return CType(Me("FiltroProduto"),String)
            End Get
            Set
                Me("FiltroProduto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property MostraInfoPosicao() As Boolean
            Get
                Return CType(Me("MostraInfoPosicao"),Boolean)
            End Get
            Set
                Me("MostraInfoPosicao") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DashboardPrivivioMostraVeiculosProblema() As Boolean
            Get
                Return CType(Me("DashboardPrivivioMostraVeiculosProblema"),Boolean)
            End Get
            Set
                Me("DashboardPrivivioMostraVeiculosProblema") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property DashboardPrivivioMostraVeiculos() As Integer
            Get
                Return CType(Me("DashboardPrivivioMostraVeiculos"),Integer)
            End Get
            Set
                Me("DashboardPrivivioMostraVeiculos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AtualizacaoAutomatica() As Boolean
            Get
                Return CType(Me("AtualizacaoAutomatica"),Boolean)
            End Get
            Set
                Me("AtualizacaoAutomatica") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("60000")>  _
        Public Property TempoAtualizacaoAutomatica() As Integer
            Get
                Return CType(Me("TempoAtualizacaoAutomatica"),Integer)
            End Get
            Set
                Me("TempoAtualizacaoAutomatica") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VerificaRequisitos() As Boolean
            Get
                Return CType(Me("VerificaRequisitos"),Boolean)
            End Get
            Set
                Me("VerificaRequisitos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TODOS")>  _
        Public Property CategoriaPOI() As String
            Get
                Return CType(Me("CategoriaPOI"),String)
            End Get
            Set
                Me("CategoriaPOI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property LembreteMensagem() As Boolean
            Get
                Return CType(Me("LembreteMensagem"),Boolean)
            End Get
            Set
                Me("LembreteMensagem") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AtualizaAlerta() As Boolean
            Get
                Return CType(Me("AtualizaAlerta"),Boolean)
            End Get
            Set
                Me("AtualizaAlerta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AtualizaMensagem() As Boolean
            Get
                Return CType(Me("AtualizaMensagem"),Boolean)
            End Get
            Set
                Me("AtualizaMensagem") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property _3SConnectionStringUserOverride() As String
            Get
                Return CType(Me("_3SConnectionStringUserOverride"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property _3SConnectionStringOriginal() As String
            Get
                Return CType(Me("_3SConnectionStringOriginal"),String)
            End Get
        End Property
       
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.telemetria.example/command_manager/command_manager.asmx")>  _
        Public ReadOnly Property UrlCommandManager() As String
            Get
                Return CType(Me("UrlCommandManager"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.googleapis.com/geolocation/v1/geolocate?key=YOUR_API_KEY")>  _
        Public ReadOnly Property UrlGeolocalizacao() As String
            Get
                Return CType(Me("UrlGeolocalizacao"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Dalredex.My.MySettings
            Get
                Return Global.Dalredex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace

