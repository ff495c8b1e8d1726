' Calls remote SOAP operations on behalf of the rest of the program, passing a user name,
' password, equipment identifier and operation-specific values, and returning the service's single
' string reply. Each operation comes as a blocking function that calls Invoke, a pair of Async
' subs that call InvokeAsync, and a private completion handler that turns the framework's result
' into a typed event. The string passed to Invoke or InvokeAsync picks which attributed method
' describes the message, so it must equal that method's MessageName, or its own name when none is
' given. Each Async sub lazily creates and caches its callback delegate in a field shared by all
' later calls to that operation. Blocking calls report faults by throwing, while async calls hand
' the same failure to the event through its Error value.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace command_manager
    
    Partial Public Class Command_Manager
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an async EnviaConfiguracaoEntradaLinear call finishes, on the context that
        ''' InvokeAsync captured, so a UI caller's handlers run on its own thread.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoEntradaLinearOperationCompleted(ByVal arg As Object)
            ' EnviaConfiguracaoEntradaLinearCompletedEvent is the backing delegate Visual Basic
            ' creates for the event; when no handler is attached it is Nothing and the result is
            ' dropped without building event arguments.
            If (Not (Me.EnviaConfiguracaoEntradaLinearCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs boxed as
                ' Object, so this cast matches the framework's contract.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged, so a handler
                ' must check Error and Cancelled before reading the result.
                RaiseEvent EnviaConfiguracaoEntradaLinearCompleted(Me, New EnviaConfiguracaoEntradaLinearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped: the four arguments go out as child elements of an
        ''' EnviaConfiguracaoHibrido element, and the reply is read from the matching Response
        ''' element's Result child.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoHibrido", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoHibrido(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' The array order must match the parameter order above, because the serializer pairs
            ' values with the method's declared parameters by position.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoHibrido", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            ' results holds only the return value, since the method has no ByRef parameters, so
            ' index 0 is the reply string; an absent result element comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same as the overload below with a userState of Nothing, for callers that run only one
        ''' call at a time or need not tell calls apart.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHibridoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoHibridoAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the completed event; giving each overlapping call its
        ''' own object lets handlers, and CancelAsync, tell the calls apart.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoHibridoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            ' The delegate is built once and reused by every later call; if two first calls race,
            ' each builds a delegate to the same handler, so either one works.
            If (Me.EnviaConfiguracaoHibridoOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoHibridoOperationCompleted = AddressOf Me.OnEnviaConfiguracaoHibridoOperationCompleted
            End If
            ' Returns at once; the request runs in the background and the reply or failure reaches
            ' OnEnviaConfiguracaoHibridoOperationCompleted.
            Me.InvokeAsync("EnviaConfiguracaoHibrido", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoHibridoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the framework's generic completion data into
        ''' EnviaConfiguracaoHibridoCompletedEventArgs, and raises the event only when something has
        ''' subscribed.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoHibridoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoHibridoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoHibridoCompleted(Me, New EnviaConfiguracaoHibridoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four arguments, in the same order, as EnviaConfiguracaoHibrido but sends
        ''' a different SOAP action and request element, so the two cannot be swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaDadosTempoHibrido", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaDadosTempoHibrido(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' The operation name here selects this method's attributes, which control the wire
            ' element names and namespace.
            Dim results() As Object = Me.Invoke("EnviaDadosTempoHibrido", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaDadosTempoHibridoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaDadosTempoHibridoAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own completion delegate, separate from every other operation's, so each async
        ''' call raises only its matching event.
        ''' </summary>
        Public Overloads Sub EnviaDadosTempoHibridoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaDadosTempoHibridoOperationCompleted Is Nothing) Then
                Me.EnviaDadosTempoHibridoOperationCompleted = AddressOf Me.OnEnviaDadosTempoHibridoOperationCompleted
            End If
            Me.InvokeAsync("EnviaDadosTempoHibrido", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaDadosTempoHibridoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires EnviaDadosTempoHibridoCompleted only when a handler is attached; otherwise the
        ''' finished call's result and any error are dropped.
        ''' </summary>
        Private Sub OnEnviaDadosTempoHibridoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaDadosTempoHibridoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaDadosTempoHibridoCompleted(Me, New EnviaDadosTempoHibridoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only credentials, the equipment identifier and a priority; the reply is the
        ''' service's string result, passed through without being read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/ApagaFormularios", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ApagaFormularios(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Four values, in order Usuario, Senha, idEquipamento, idPrioridade, become four child
            ' elements of the ApagaFormularios request element.
            Dim results() As Object = Me.Invoke("ApagaFormularios", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub ApagaFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.ApagaFormulariosAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate setup as the other operations, kept in
        ''' ApagaFormulariosOperationCompleted.
        ''' </summary>
        Public Overloads Sub ApagaFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.ApagaFormulariosOperationCompleted Is Nothing) Then
                Me.ApagaFormulariosOperationCompleted = AddressOf Me.OnApagaFormulariosOperationCompleted
            End If
            Me.InvokeAsync("ApagaFormularios", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.ApagaFormulariosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' An exception from the request does not escape here; it reaches handlers through the
        ''' event arguments' Error value.
        ''' </summary>
        Private Sub OnApagaFormulariosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ApagaFormulariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ApagaFormulariosCompleted(Me, New ApagaFormulariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here that takes both a group and a priority; idGrupo comes before
        ''' idPrioridade on the wire, unlike the grouped EnviaFormularios overload, where the group
        ''' comes last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/AlteraGrupoFormularios", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AlteraGrupoFormularios(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String, ByVal idPrioridade As String) As String
            ' Five values in declared order; swapping idGrupo and idPrioridade would compile,
            ' since both are strings, yet send the wrong values.
            Dim results() As Object = Me.Invoke("AlteraGrupoFormularios", New Object() {Usuario, Senha, idEquipamento, idGrupo, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub AlteraGrupoFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String, ByVal idPrioridade As String)
            Me.AlteraGrupoFormulariosAsync(Usuario, Senha, idEquipamento, idGrupo, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The five arguments are packed in the same order as the blocking form.
        ''' </summary>
        Public Overloads Sub AlteraGrupoFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.AlteraGrupoFormulariosOperationCompleted Is Nothing) Then
                Me.AlteraGrupoFormulariosOperationCompleted = AddressOf Me.OnAlteraGrupoFormulariosOperationCompleted
            End If
            Me.InvokeAsync("AlteraGrupoFormularios", New Object() {Usuario, Senha, idEquipamento, idGrupo, idPrioridade}, Me.AlteraGrupoFormulariosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in AlteraGrupoFormulariosCompletedEventArgs for subscribers of
        ''' AlteraGrupoFormulariosCompleted.
        ''' </summary>
        Private Sub OnAlteraGrupoFormulariosOperationCompleted(ByVal arg As Object)
            If (Not (Me.AlteraGrupoFormulariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AlteraGrupoFormulariosCompleted(Me, New AlteraGrupoFormulariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no priority: only credentials and the equipment identifier are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoTelemetriaMaxtrack", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoTelemetriaMaxtrack(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String) As String
            ' A three-element array, matching the three declared parameters.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoTelemetriaMaxtrack", New Object() {Usuario, Senha, idEquipamento})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoTelemetriaMaxtrackAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String)
            Me.EnviaConfiguracaoTelemetriaMaxtrackAsync(Usuario, Senha, idEquipamento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached delegate, so its completion never triggers another operation's
        ''' event.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoTelemetriaMaxtrackAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoTelemetriaMaxtrackOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoTelemetriaMaxtrackOperationCompleted = AddressOf Me.OnEnviaConfiguracaoTelemetriaMaxtrackOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoTelemetriaMaxtrack", New Object() {Usuario, Senha, idEquipamento}, Me.EnviaConfiguracaoTelemetriaMaxtrackOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoTelemetriaMaxtrackCompleted with the unchanged result, error,
        ''' cancel flag and state.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoTelemetriaMaxtrackOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoTelemetriaMaxtrackCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoTelemetriaMaxtrackCompleted(Me, New EnviaConfiguracaoTelemetriaMaxtrackCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' First of three EnviaFormularios overloads; it has no MessageName, so its message name is
        ''' its own method name, which is the name Invoke below uses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaFormularios", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaFormularios(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Resolves to this overload by name; the other two overloads are reached only through
            ' EnviaFormularios1 and EnviaFormularios2.
            Dim results() As Object = Me.Invoke("EnviaFormularios", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaFormulariosAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async name follows the message name; since this overload has none, the plain method
        ''' name is used.
        ''' </summary>
        Public Overloads Sub EnviaFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaFormulariosOperationCompleted Is Nothing) Then
                Me.EnviaFormulariosOperationCompleted = AddressOf Me.OnEnviaFormulariosOperationCompleted
            End If
            Me.InvokeAsync("EnviaFormularios", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaFormulariosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaFormulariosCompleted; the grouped and the three-argument variants have their
        ''' own events.
        ''' </summary>
        Private Sub OnEnviaFormulariosOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaFormulariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaFormulariosCompleted(Me, New EnviaFormulariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares the name EnviaFormularios in Visual Basic, but the message name EnviaFormularios1
        ''' tells it apart; on the wire it sends an EnviaFormulariosGrupo element and reads
        ''' EnviaFormulariosGrupoResult.
        ''' </summary>
        <System.Web.Services.WebMethodAttribute(MessageName:="EnviaFormularios1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaFormulariosGrupo", RequestElementName:="EnviaFormulariosGrupo", RequestNamespace:="https://commands.example/ws", ResponseElementName:="EnviaFormulariosGrupoResponse", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaFormularios(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idGrupo As Long) As <System.Xml.Serialization.XmlElementAttribute("EnviaFormulariosGrupoResult")> String
            ' For example, EnviaFormularios(u, p, "10", "1", 5L) becomes
            ' Invoke("EnviaFormularios1", ...) and posts five children, with idGrupo serialized as
            ' a Long, to the EnviaFormulariosGrupo action.
            Dim results() As Object = Me.Invoke("EnviaFormularios1", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idGrupo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The Async name takes the message name, because Visual Basic overloads cannot share one
        ''' completion event and field; it forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaFormularios1Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idGrupo As Long)
            Me.EnviaFormularios1Async(Usuario, Senha, idEquipamento, idPrioridade, idGrupo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches EnviaFormularios1OperationCompleted, separate from the plain EnviaFormularios
        ''' delegate.
        ''' </summary>
        Public Overloads Sub EnviaFormularios1Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idGrupo As Long, ByVal userState As Object)
            If (Me.EnviaFormularios1OperationCompleted Is Nothing) Then
                Me.EnviaFormularios1OperationCompleted = AddressOf Me.OnEnviaFormularios1OperationCompleted
            End If
            Me.InvokeAsync("EnviaFormularios1", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idGrupo}, Me.EnviaFormularios1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaFormularios1Completed, the event for the grouped variant.
        ''' </summary>
        Private Sub OnEnviaFormularios1OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaFormularios1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaFormularios1Completed(Me, New EnviaFormularios1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three-argument EnviaFormularios overload; message name EnviaFormularios2 maps it to
        ''' the EnviaFormulariosMaxtrack action and element, with the reply in
        ''' EnviaFormulariosMaxtrackResult.
        ''' </summary>
        <System.Web.Services.WebMethodAttribute(MessageName:="EnviaFormularios2"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaFormulariosMaxtrack", RequestElementName:="EnviaFormulariosMaxtrack", RequestNamespace:="https://commands.example/ws", ResponseElementName:="EnviaFormulariosMaxtrackResponse", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaFormularios(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String) As <System.Xml.Serialization.XmlElementAttribute("EnviaFormulariosMaxtrackResult")> String
            ' Must use EnviaFormularios2; passing the plain name would select the four-argument
            ' overload's attributes while supplying only three values.
            Dim results() As Object = Me.Invoke("EnviaFormularios2", New Object() {Usuario, Senha, idEquipamento})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaFormularios2Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String)
            Me.EnviaFormularios2Async(Usuario, Senha, idEquipamento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Named after message EnviaFormularios2 for the same reason as EnviaFormularios1Async.
        ''' </summary>
        Public Overloads Sub EnviaFormularios2Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal userState As Object)
            If (Me.EnviaFormularios2OperationCompleted Is Nothing) Then
                Me.EnviaFormularios2OperationCompleted = AddressOf Me.OnEnviaFormularios2OperationCompleted
            End If
            Me.InvokeAsync("EnviaFormularios2", New Object() {Usuario, Senha, idEquipamento}, Me.EnviaFormularios2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaFormularios2Completed for the three-argument variant.
        ''' </summary>
        Private Sub OnEnviaFormularios2OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaFormularios2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaFormularios2Completed(Me, New EnviaFormularios2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This overload has no MessageName, so Invoke finds it by the plain name
        ''' EnviaDadosFormularios, while its attribute sends the EnviaDadosFormularios1 action and
        ''' element and reads EnviaDadosFormularios1Result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaDadosFormularios1", RequestElementName:="EnviaDadosFormularios1", RequestNamespace:="https://commands.example/ws", ResponseElementName:="EnviaDadosFormularios1Response", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaDadosFormularios(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As String, ByVal arrIndice() As String, ByVal arrDados() As String) As <System.Xml.Serialization.XmlElementAttribute("EnviaDadosFormularios1Result")> String
            ' Six values; arrIndice and arrDados are serialized as repeated XML elements, so their
            ' order within each array is kept on the wire.
            Dim results() As Object = Me.Invoke("EnviaDadosFormularios", New Object() {Usuario, Senha, idEquipamento, Indice, arrIndice, arrDados})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaDadosFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As String, ByVal arrIndice() As String, ByVal arrDados() As String)
            Me.EnviaDadosFormulariosAsync(Usuario, Senha, idEquipamento, Indice, arrIndice, arrDados, Nothing)
        End Sub
        
        ''' <summary>
        ''' The arrays are passed by reference into the argument array, so changing them before the
        ''' background send finishes may change what is sent.
        ''' </summary>
        Public Overloads Sub EnviaDadosFormulariosAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As String, ByVal arrIndice() As String, ByVal arrDados() As String, ByVal userState As Object)
            If (Me.EnviaDadosFormulariosOperationCompleted Is Nothing) Then
                Me.EnviaDadosFormulariosOperationCompleted = AddressOf Me.OnEnviaDadosFormulariosOperationCompleted
            End If
            Me.InvokeAsync("EnviaDadosFormularios", New Object() {Usuario, Senha, idEquipamento, Indice, arrIndice, arrDados}, Me.EnviaDadosFormulariosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaDadosFormulariosCompleted, the event for the six-argument form.
        ''' </summary>
        Private Sub OnEnviaDadosFormulariosOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaDadosFormulariosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaDadosFormulariosCompleted(Me, New EnviaDadosFormulariosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The seven-argument overload adds idPrioridade; MessageName EnviaDadosFormularios1 is how
        ''' Invoke reaches it, and its attribute sends the EnviaDadosFormularios action and element.
        ''' </summary>
        <System.Web.Services.WebMethodAttribute(MessageName:="EnviaDadosFormularios1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaDadosFormularios", RequestElementName:="EnviaDadosFormularios", RequestNamespace:="https://commands.example/ws", ResponseElementName:="EnviaDadosFormulariosResponse", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaDadosFormularios(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As String, ByVal arrIndice() As String, ByVal arrDados() As String, ByVal idPrioridade As String) As <System.Xml.Serialization.XmlElementAttribute("EnviaDadosFormulariosResult")> String
            ' The name EnviaDadosFormularios1 here selects this method's attributes, which carry
            ' the plain EnviaDadosFormularios element names, the reverse of the six-argument form.
            Dim results() As Object = Me.Invoke("EnviaDadosFormularios1", New Object() {Usuario, Senha, idEquipamento, Indice, arrIndice, arrDados, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaDadosFormularios1Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As String, ByVal arrIndice() As String, ByVal arrDados() As String, ByVal idPrioridade As String)
            Me.EnviaDadosFormularios1Async(Usuario, Senha, idEquipamento, Indice, arrIndice, arrDados, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Seven arguments, packed in the same order as the blocking form.
        ''' </summary>
        Public Overloads Sub EnviaDadosFormularios1Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As String, ByVal arrIndice() As String, ByVal arrDados() As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaDadosFormularios1OperationCompleted Is Nothing) Then
                Me.EnviaDadosFormularios1OperationCompleted = AddressOf Me.OnEnviaDadosFormularios1OperationCompleted
            End If
            Me.InvokeAsync("EnviaDadosFormularios1", New Object() {Usuario, Senha, idEquipamento, Indice, arrIndice, arrDados, idPrioridade}, Me.EnviaDadosFormularios1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaDadosFormularios1Completed for the seven-argument form.
        ''' </summary>
        Private Sub OnEnviaDadosFormularios1OperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaDadosFormularios1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaDadosFormularios1Completed(Me, New EnviaDadosFormularios1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends credentials, the equipment identifier, a route identifier and a priority, all as
        ''' strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/LimpaCercaRotaVeiculo", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LimpaCercaRotaVeiculo(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idRota As String, ByVal idPrioridade As String) As String
            ' Order is idRota before idPrioridade, which differs from EnviaCercaRotaVeiculo, where
            ' the priority comes before the array.
            Dim results() As Object = Me.Invoke("LimpaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idRota, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub LimpaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idRota As String, ByVal idPrioridade As String)
            Me.LimpaCercaRotaVeiculoAsync(Usuario, Senha, idEquipamento, idRota, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches LimpaCercaRotaVeiculoOperationCompleted on first use.
        ''' </summary>
        Public Overloads Sub LimpaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idRota As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.LimpaCercaRotaVeiculoOperationCompleted Is Nothing) Then
                Me.LimpaCercaRotaVeiculoOperationCompleted = AddressOf Me.OnLimpaCercaRotaVeiculoOperationCompleted
            End If
            Me.InvokeAsync("LimpaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idRota, idPrioridade}, Me.LimpaCercaRotaVeiculoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises LimpaCercaRotaVeiculoCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnLimpaCercaRotaVeiculoOperationCompleted(ByVal arg As Object)
            If (Not (Me.LimpaCercaRotaVeiculoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LimpaCercaRotaVeiculoCompleted(Me, New LimpaCercaRotaVeiculoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' idCercaRota is a string array and is sent as a sequence of child elements, one per
        ''' entry; an empty array sends the wrapper with no entries.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaCercaRotaVeiculo", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaCercaRotaVeiculo(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaRota() As String) As String
            ' The array stays a single element of the argument list, so the serializer sees five
            ' parameters, not one per entry.
            Dim results() As Object = Me.Invoke("EnviaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idCercaRota})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub EnviaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaRota() As String)
            Me.EnviaCercaRotaVeiculoAsync(Usuario, Senha, idEquipamento, idPrioridade, idCercaRota, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate and background call as the other operations, for
        ''' EnviaCercaRotaVeiculo.
        ''' </summary>
        Public Overloads Sub EnviaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal idCercaRota() As String, ByVal userState As Object)
            If (Me.EnviaCercaRotaVeiculoOperationCompleted Is Nothing) Then
                Me.EnviaCercaRotaVeiculoOperationCompleted = AddressOf Me.OnEnviaCercaRotaVeiculoOperationCompleted
            End If
            Me.InvokeAsync("EnviaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade, idCercaRota}, Me.EnviaCercaRotaVeiculoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaCercaRotaVeiculoCompleted with the unchanged completion data.
        ''' </summary>
        Private Sub OnEnviaCercaRotaVeiculoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaCercaRotaVeiculoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaCercaRotaVeiculoCompleted(Me, New EnviaCercaRotaVeiculoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two parallel string arrays; the code does not check that they are the same length,
        ''' so whatever pairing is needed rests on the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/AtivaCercaRotaVeiculo", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaCercaRotaVeiculo(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal arrIndiceCercaRota() As String, ByVal arridCerca() As String) As String
            ' Both arrays go on the wire as separate lists, after idPrioridade, in the declared
            ' order.
            Dim results() As Object = Me.Invoke("AtivaCercaRotaVeiculo", New Object() {Usuario, Senha, idEquipamento, idPrioridade, arrIndiceCercaRota, arridCerca})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Entry point for callers that need no state object.
        ''' </summary>
        Public Overloads Sub AtivaCercaRotaVeiculoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal arrIndiceCercaRota() As String, ByVal arridCerca() As String)
            ' Passes Nothing as userState to the overload that also takes a state object.
            Me.AtivaCercaRotaVeiculoAsync(Usuario, Senha, idEquipamento, idPrioridade, arrIndiceCercaRota, arridCerca, Nothing)
        End Sub
        
    End Class
    
End Namespace
