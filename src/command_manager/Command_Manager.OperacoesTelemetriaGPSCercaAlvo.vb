' Wraps a set of remote SOAP operations that send configuration, odometer, target-fence and
' activation commands for a piece of equipment, each identified by a user, a password and an
' equipment id. Each operation follows the same three-part pattern: a blocking function that calls
' Invoke and returns the single string reply; a pair of Async overloads that start the same call
' through InvokeAsync and return at once; and a private callback that turns the library's
' completion arguments into a typed event. The callback delegate for each operation is kept in a
' field, created on first async use and reused by later calls, while userState tells concurrent
' calls apart. Option Strict Off permits implicit narrowing, but every conversion written here
' uses an explicit CType.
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
        ''' Completion callback for the EnviaConfiguracaoSaida async call; InvokeAsync posts it
        ''' through the SynchronizationContext captured when the call started, so handlers run on
        ''' that context (for example a UI thread) rather than the network thread.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoSaidaOperationCompleted(ByVal arg As Object)
            ' EnviaConfiguracaoSaidaCompletedEvent is the backing field Visual Basic creates for
            ' the event; when no handler is attached the reply, error or cancellation is discarded
            ' without creating any event arguments.
            If (Not (Me.EnviaConfiguracaoSaidaCompletedEvent) Is Nothing) Then
                ' The library always hands this callback an InvokeCompletedEventArgs boxed as
                ' Object, so the direct CType cannot fail for calls started through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged; when Error
                ' is set the call failed and Results carries no reply, so handlers should check
                ' Error and Cancelled before they read the result.
                RaiseEvent EnviaConfiguracaoSaidaCompleted(Me, New EnviaConfiguracaoSaidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is the SOAPAction header sent with the request; Wrapped style puts
        ''' the parameters as child elements of one element named after the method in the request
        ''' namespace, and Literal use serializes them as plain XML schema types with no SOAP
        ''' encoding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoTelemetriaGPS", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoTelemetriaGPS(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnAtivaTelemetria As String, ByVal blnAtivaOdometroGPS As String, ByVal idPrioridade As String) As String
            ' Invoke finds this method's serialization metadata by the name given and writes the
            ' array elements in the order of the method's parameters, so the array must list the
            ' arguments in exactly the declared order; a SOAP fault is raised as a SoapException
            ' and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoTelemetriaGPS", New Object() {Usuario, Senha, idEquipamento, blnAtivaTelemetria, blnAtivaOdometroGPS, idPrioridade})
            ' Element 0 of results holds the return value, with any out parameters after it; a
            ' missing reply element yields Nothing and CType passes it through as a Nothing
            ' string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the call with no userState, which suits callers that
        ''' never cancel the call or run it more than once at a time.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoTelemetriaGPSAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnAtivaTelemetria As String, ByVal blnAtivaOdometroGPS As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoTelemetriaGPSAsync(Usuario, Senha, idEquipamento, blnAtivaTelemetria, blnAtivaOdometroGPS, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the completion event and is the key used to match
        ''' a completion to its request when several calls of this operation are running at once.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoTelemetriaGPSAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal blnAtivaTelemetria As String, ByVal blnAtivaOdometroGPS As String, ByVal idPrioridade As String, ByVal userState As Object)
            ' The callback delegate is created only the first time and stored in the field, so
            ' later calls reuse the same instance instead of allocating a new delegate on each
            ' call.
            If (Me.EnviaConfiguracaoTelemetriaGPSOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoTelemetriaGPSOperationCompleted = AddressOf Me.OnEnviaConfiguracaoTelemetriaGPSOperationCompleted
            End If
            ' InvokeAsync returns as soon as the request has been started; the reply arrives later
            ' through OnEnviaConfiguracaoTelemetriaGPSOperationCompleted, which raises the event
            ' when it has subscribers.
            Me.InvokeAsync("EnviaConfiguracaoTelemetriaGPS", New Object() {Usuario, Senha, idEquipamento, blnAtivaTelemetria, blnAtivaOdometroGPS, idPrioridade}, Me.EnviaConfiguracaoTelemetriaGPSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Only called by the library after an async telemetry configuration call ends, whether it
        ''' succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoTelemetriaGPSOperationCompleted(ByVal arg As Object)
            ' Without a subscriber nothing is raised, so callers using the async overloads must
            ' attach a handler to EnviaConfiguracaoTelemetriaGPSCompleted before starting the
            ' call, or the reply is lost.
            If (Not (Me.EnviaConfiguracaoTelemetriaGPSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoTelemetriaGPSCompleted(Me, New EnviaConfiguracaoTelemetriaGPSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Odometer adjustment: the odometer value and the pulse value travel as strings, so no
        ''' numeric check or unit conversion happens on this side and the remote service receives
        ''' the text exactly as the caller gave it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/AjustaOdometroGPS", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AjustaOdometroGPS(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As String, ByVal ValorPulsoOdometro As String, ByVal idPrioridade As String) As String
            ' ValorOdometro and ValorPulsoOdometro are the fourth and fifth elements; swapping
            ' them in the array would send each value under the other's element name without any
            ' error on this side.
            Dim results() As Object = Me.Invoke("AjustaOdometroGPS", New Object() {Usuario, Senha, idEquipamento, ValorOdometro, ValorPulsoOdometro, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub AjustaOdometroGPSAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As String, ByVal ValorPulsoOdometro As String, ByVal idPrioridade As String)
            Me.AjustaOdometroGPSAsync(Usuario, Senha, idEquipamento, ValorOdometro, ValorPulsoOdometro, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Runs on the caller's thread; only the request is started here, and any exception from
        ''' the remote side is delivered through the completion event rather than thrown from this
        ''' method.
        ''' </summary>
        Public Overloads Sub AjustaOdometroGPSAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorOdometro As String, ByVal ValorPulsoOdometro As String, ByVal idPrioridade As String, ByVal userState As Object)
            ' The check and assignment are not synchronized, but a race between two first calls
            ' only builds two equal delegates pointing at the same callback, so either one can be
            ' kept.
            If (Me.AjustaOdometroGPSOperationCompleted Is Nothing) Then
                Me.AjustaOdometroGPSOperationCompleted = AddressOf Me.OnAjustaOdometroGPSOperationCompleted
            End If
            Me.InvokeAsync("AjustaOdometroGPS", New Object() {Usuario, Senha, idEquipamento, ValorOdometro, ValorPulsoOdometro, idPrioridade}, Me.AjustaOdometroGPSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Adapts the untyped completion object into AjustaOdometroGPSCompletedEventArgs for
        ''' subscribers.
        ''' </summary>
        Private Sub OnAjustaOdometroGPSOperationCompleted(ByVal arg As Object)
            If (Not (Me.AjustaOdometroGPSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AjustaOdometroGPSCompleted(Me, New AjustaOdometroGPSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Target-fence group command for one equipment; it takes no priority argument, unlike the
        ''' configuration operations, so its request carries only four elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EmbarcaCercaAlvoGrupo", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmbarcaCercaAlvoGrupo(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String) As String
            ' The group id is sent as a string, as given by the caller, and the reply string from
            ' element 0 is returned as is.
            Dim results() As Object = Me.Invoke("EmbarcaCercaAlvoGrupo", New Object() {Usuario, Senha, idEquipamento, idGrupo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EmbarcaCercaAlvoGrupoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String)
            Me.EmbarcaCercaAlvoGrupoAsync(Usuario, Senha, idEquipamento, idGrupo, Nothing)
        End Sub
        
        ''' <summary>
        ''' The four arguments are repeated in the same order as the synchronous form so both paths
        ''' send an identical request body.
        ''' </summary>
        Public Overloads Sub EmbarcaCercaAlvoGrupoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String, ByVal userState As Object)
            If (Me.EmbarcaCercaAlvoGrupoOperationCompleted Is Nothing) Then
                Me.EmbarcaCercaAlvoGrupoOperationCompleted = AddressOf Me.OnEmbarcaCercaAlvoGrupoOperationCompleted
            End If
            Me.InvokeAsync("EmbarcaCercaAlvoGrupo", New Object() {Usuario, Senha, idEquipamento, idGrupo}, Me.EmbarcaCercaAlvoGrupoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EmbarcaCercaAlvoGrupoCompleted on the context captured when the call was started.
        ''' </summary>
        Private Sub OnEmbarcaCercaAlvoGrupoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmbarcaCercaAlvoGrupoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EmbarcaCercaAlvoGrupoCompleted(Me, New EmbarcaCercaAlvoGrupoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter list as EmbarcaCercaAlvoGrupo but a distinct SOAPAction and wrapper
        ''' element, so the service tells the two requests apart only by the operation name written
        ''' here and in the Invoke call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EmbarcaCercaAlvoGrupoLote", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EmbarcaCercaAlvoGrupoLote(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String) As String
            ' The string passed to Invoke must match this method's name; if only the attribute
            ' were renamed, the request would still be built from this name's metadata.
            Dim results() As Object = Me.Invoke("EmbarcaCercaAlvoGrupoLote", New Object() {Usuario, Senha, idEquipamento, idGrupo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EmbarcaCercaAlvoGrupoLoteAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String)
            Me.EmbarcaCercaAlvoGrupoLoteAsync(Usuario, Senha, idEquipamento, idGrupo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Shares nothing with the non-batch operation: it has its own delegate field and its own
        ''' completion event.
        ''' </summary>
        Public Overloads Sub EmbarcaCercaAlvoGrupoLoteAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idGrupo As String, ByVal userState As Object)
            If (Me.EmbarcaCercaAlvoGrupoLoteOperationCompleted Is Nothing) Then
                Me.EmbarcaCercaAlvoGrupoLoteOperationCompleted = AddressOf Me.OnEmbarcaCercaAlvoGrupoLoteOperationCompleted
            End If
            Me.InvokeAsync("EmbarcaCercaAlvoGrupoLote", New Object() {Usuario, Senha, idEquipamento, idGrupo}, Me.EmbarcaCercaAlvoGrupoLoteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Routes the batch group reply to EmbarcaCercaAlvoGrupoLoteCompleted rather than to the
        ''' single-group event.
        ''' </summary>
        Private Sub OnEmbarcaCercaAlvoGrupoLoteOperationCompleted(ByVal arg As Object)
            If (Not (Me.EmbarcaCercaAlvoGrupoLoteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EmbarcaCercaAlvoGrupoLoteCompleted(Me, New EmbarcaCercaAlvoGrupoLoteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other operations here, Indice and blnAtivaCerca are typed, so the serializer
        ''' writes them as an XML schema int and boolean (true or false) instead of caller-supplied
        ''' text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/AtivaDesativaCercaAlvoCalAmp", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaDesativaCercaAlvoCalAmp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As Integer, ByVal blnAtivaCerca As Boolean) As String
            ' Indice and blnAtivaCerca are boxed into the Object array; the serializer reads the
            ' types from the method signature, so changing a parameter type here changes the XML
            ' sent.
            Dim results() As Object = Me.Invoke("AtivaDesativaCercaAlvoCalAmp", New Object() {Usuario, Senha, idEquipamento, Indice, blnAtivaCerca})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub AtivaDesativaCercaAlvoCalAmpAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As Integer, ByVal blnAtivaCerca As Boolean)
            Me.AtivaDesativaCercaAlvoCalAmpAsync(Usuario, Senha, idEquipamento, Indice, blnAtivaCerca, Nothing)
        End Sub
        
        ''' <summary>
        ''' Typed arguments keep their Integer and Boolean types through the async path too, so both
        ''' paths produce the same request.
        ''' </summary>
        Public Overloads Sub AtivaDesativaCercaAlvoCalAmpAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Indice As Integer, ByVal blnAtivaCerca As Boolean, ByVal userState As Object)
            If (Me.AtivaDesativaCercaAlvoCalAmpOperationCompleted Is Nothing) Then
                Me.AtivaDesativaCercaAlvoCalAmpOperationCompleted = AddressOf Me.OnAtivaDesativaCercaAlvoCalAmpOperationCompleted
            End If
            Me.InvokeAsync("AtivaDesativaCercaAlvoCalAmp", New Object() {Usuario, Senha, idEquipamento, Indice, blnAtivaCerca}, Me.AtivaDesativaCercaAlvoCalAmpOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the fence activation call; handlers get the reply string only when Error
        ''' is Nothing and the call was not cancelled.
        ''' </summary>
        Private Sub OnAtivaDesativaCercaAlvoCalAmpOperationCompleted(ByVal arg As Object)
            If (Not (Me.AtivaDesativaCercaAlvoCalAmpCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AtivaDesativaCercaAlvoCalAmpCompleted(Me, New AtivaDesativaCercaAlvoCalAmpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identification configuration: only the credentials, the equipment id and the priority
        ''' are sent, so the content of the configuration is chosen by the remote service, not by
        ''' this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoIdentificacao", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoIdentificacao(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' idPrioridade is the last of four elements; the service receives it as text with no
            ' range check on this side.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoIdentificacao", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoIdentificacaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoIdentificacaoAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' A distinct userState for each concurrent call lets a handler tell which equipment a
        ''' completion belongs to, since the event arguments do not carry the equipment id.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoIdentificacaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoIdentificacaoOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoIdentificacaoOperationCompleted = AddressOf Me.OnEnviaConfiguracaoIdentificacaoOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoIdentificacao", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoIdentificacaoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoIdentificacaoCompleted when at least one handler is attached.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoIdentificacaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoIdentificacaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoIdentificacaoCompleted(Me, New EnviaConfiguracaoIdentificacaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operational configuration; its request shape is identical to the identification call and
        ''' differs only in the action and wrapper element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoOperacional", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOperacional(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' The reply is returned as a string without interpretation, so any success or failure
            ' code inside it has to be read by the caller.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOperacional", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOperacionalAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoOperacionalAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the operational configuration request and returns without waiting for the reply.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOperacionalAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoOperacionalOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOperacionalOperationCompleted = AddressOf Me.OnEnviaConfiguracaoOperacionalOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoOperacional", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoOperacionalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the completion object into EnviaConfiguracaoOperacionalCompletedEventArgs for
        ''' subscribers.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOperacionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOperacionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoOperacionalCompleted(Me, New EnviaConfiguracaoOperacionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds TempoTracking as a fifth argument after the priority, so it is the only
        ''' configuration call here whose request goes beyond the four shared fields.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoOperacionalSinistro", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOperacionalSinistro(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal TempoTracking As String) As String
            ' TempoTracking comes after idPrioridade in the array, matching the parameter order;
            ' putting it before the priority would send each value under the other's element name.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOperacionalSinistro", New Object() {Usuario, Senha, idEquipamento, idPrioridade, TempoTracking})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state, keeping TempoTracking in
        ''' fifth position.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOperacionalSinistroAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal TempoTracking As String)
            Me.EnviaConfiguracaoOperacionalSinistroAsync(Usuario, Senha, idEquipamento, idPrioridade, TempoTracking, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async request carries the same five elements in the same order as the synchronous
        ''' call.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoOperacionalSinistroAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal TempoTracking As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoOperacionalSinistroOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOperacionalSinistroOperationCompleted = AddressOf Me.OnEnviaConfiguracaoOperacionalSinistroOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoOperacionalSinistro", New Object() {Usuario, Senha, idEquipamento, idPrioridade, TempoTracking}, Me.EnviaConfiguracaoOperacionalSinistroOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the five-argument call; it is delivered through its own event, separate
        ''' from the plain operational configuration.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOperacionalSinistroOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOperacionalSinistroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoOperacionalSinistroCompleted(Me, New EnviaConfiguracaoOperacionalSinistroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' APN configuration with the common four-argument shape; any APN values come from the
        ''' remote side, since none are passed in this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoAPN", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoAPN(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Blocks the calling thread until the reply arrives or the request fails, so a UI
            ' caller should use the Async overloads instead.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoAPN", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoAPNAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoAPNAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own delegate field, so its callbacks never mix with those of other operations
        ''' on the same client instance.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoAPNAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoAPNOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoAPNOperationCompleted = AddressOf Me.OnEnviaConfiguracaoAPNOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoAPN", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoAPNOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoAPNCompleted with the reply, error, cancellation flag and caller
        ''' state.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoAPNOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoAPNCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoAPNCompleted(Me, New EnviaConfiguracaoAPNCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accelerometer configuration for the device type named in the operation; the request
        ''' itself carries no device-type field, so the operation name alone selects this case on
        ''' the remote side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoAcelerometroPortatilQuanta", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoAcelerometroPortatilQuanta(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' The same four elements are sent as for the other configuration calls; only the
            ' action and wrapper element change.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoAcelerometroPortatilQuanta", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoAcelerometroPortatilQuantaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoAcelerometroPortatilQuantaAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the accelerometer configuration request in the background.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoAcelerometroPortatilQuantaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoAcelerometroPortatilQuantaOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoAcelerometroPortatilQuantaOperationCompleted = AddressOf Me.OnEnviaConfiguracaoAcelerometroPortatilQuantaOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoAcelerometroPortatilQuanta", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoAcelerometroPortatilQuantaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises EnviaConfiguracaoAcelerometroPortatilQuantaCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoAcelerometroPortatilQuantaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoAcelerometroPortatilQuantaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoAcelerometroPortatilQuantaCompleted(Me, New EnviaConfiguracaoAcelerometroPortatilQuantaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Power management configuration, sent with the same four arguments and returning the
        ''' service's reply string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoGestaoEnergiaPortatilQuanta", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoGestaoEnergiaPortatilQuanta(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Any fault from the service surfaces here as an exception instead of as a value in
            ' the reply.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoGestaoEnergiaPortatilQuanta", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoGestaoEnergiaPortatilQuantaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoGestaoEnergiaPortatilQuantaAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is filled before InvokeAsync so the library always receives a
        ''' non-null completion callback.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoGestaoEnergiaPortatilQuantaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoGestaoEnergiaPortatilQuantaOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoGestaoEnergiaPortatilQuantaOperationCompleted = AddressOf Me.OnEnviaConfiguracaoGestaoEnergiaPortatilQuantaOperationCompleted
            End If
            Me.InvokeAsync("EnviaConfiguracaoGestaoEnergiaPortatilQuanta", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoGestaoEnergiaPortatilQuantaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion object into
        ''' EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoGestaoEnergiaPortatilQuantaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompleted(Me, New EnviaConfiguracaoGestaoEnergiaPortatilQuantaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Linear input configuration with the common four-argument request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://commands.example/ws/EnviaConfiguracaoEntradaLinear", RequestNamespace:="https://commands.example/ws", ResponseNamespace:="https://commands.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoEntradaLinear(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String) As String
            ' Element 0 of the reply array is the service's return string.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoEntradaLinear", New Object() {Usuario, Senha, idEquipamento, idPrioridade})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing as the state.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoEntradaLinearAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String)
            Me.EnviaConfiguracaoEntradaLinearAsync(Usuario, Senha, idEquipamento, idPrioridade, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other Async overloads, a callback delegate is stored on first use and passed to
        ''' InvokeAsync for each call.
        ''' </summary>
        Public Overloads Sub EnviaConfiguracaoEntradaLinearAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idPrioridade As String, ByVal userState As Object)
            If (Me.EnviaConfiguracaoEntradaLinearOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoEntradaLinearOperationCompleted = AddressOf Me.OnEnviaConfiguracaoEntradaLinearOperationCompleted
            End If
            ' The completion for this request goes through the callback referenced on the line
            ' above, which raises the operation's completed event.
            Me.InvokeAsync("EnviaConfiguracaoEntradaLinear", New Object() {Usuario, Senha, idEquipamento, idPrioridade}, Me.EnviaConfiguracaoEntradaLinearOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
