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
        
        '''<remarks/>
        Public Overloads Sub AtivaIgnicaoVirtualMXT140Async(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorTensao As Integer, ByVal FatorDivisor As Integer, ByVal userState As Object)
            ' The completion delegate is built only on the first async call for this operation and
            ' then reused by every later call on this instance, so the callback target stays the
            ' same object for the proxy's lifetime.
            If (Me.AtivaIgnicaoVirtualMXT140OperationCompleted Is Nothing) Then
                Me.AtivaIgnicaoVirtualMXT140OperationCompleted = AddressOf Me.OnAtivaIgnicaoVirtualMXT140OperationCompleted
            End If
            ' Values are paired with the operation's parameters by position, so ValorTensao must
            ' stay ahead of FatorDivisor. userState is not sent to the server; it travels with the
            ' pending call and comes back unchanged in the completion event's UserState.
            Me.InvokeAsync("AtivaIgnicaoVirtualMXT140", New Object() {Usuario, Senha, idEquipamento, ValorTensao, FatorDivisor}, Me.AtivaIgnicaoVirtualMXT140OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called by the base class once the async request ends, whether it succeeded, failed or
        ''' was cancelled. It receives the library's completion record as a plain Object.
        ''' </summary>
        Private Sub OnAtivaIgnicaoVirtualMXT140OperationCompleted(ByVal arg As Object)
            ' AtivaIgnicaoVirtualMXT140CompletedEvent is the hidden backing field that Visual
            ' Basic creates for the event. When nobody has subscribed, nothing is allocated and
            ' the outcome, including any error, is dropped.
            If (Not (Me.AtivaIgnicaoVirtualMXT140CompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs, so the cast
                ' holds; a different object here would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded rather than thrown, so a failed call is
                ' visible only to a subscriber that inspects them. Results carries the reply array
                ' when the call succeeded.
                RaiseEvent AtivaIgnicaoVirtualMXT140Completed(Me, New AtivaIgnicaoVirtualMXT140CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoImobilizador", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoImobilizador(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Codigo As Integer, ByVal Operacao As Integer, ByVal Parametro As Integer, ByVal Valor As Integer) As String
            ' Invoke wraps the seven values in a literal SOAP body under the request namespace,
            ' blocks until the reply arrives, and raises an exception on a SOAP fault or transport
            ' failure. For example, Codigo, Operacao, Parametro and Valor appear as child elements
            ' in that order after the three identifying strings.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoImobilizador", New Object() {Usuario, Senha, idEquipamento, Codigo, Operacao, Parametro, Valor})
            ' The reply array holds one entry per returned value, and with a single String return
            ' the reply is at index 0. A nil result comes back as Nothing, and CType lets that
            ' through.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoImobilizadorAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Codigo As Integer, ByVal Operacao As Integer, ByVal Parametro As Integer, ByVal Valor As Integer)
            ' Supplying Nothing as the state means every completion raised for calls made through
            ' this overload carries UserState Nothing, so overlapping calls cannot be told apart
            ' by state.
            Me.EnviaConfiguracaoImobilizadorAsync(Usuario, Senha, idEquipamento, Codigo, Operacao, Parametro, Valor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoImobilizadorAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal Codigo As Integer, ByVal Operacao As Integer, ByVal Parametro As Integer, ByVal Valor As Integer, ByVal userState As Object)
            ' The delegate is assigned once and kept for the instance. Every async call for this
            ' operation therefore routes through the same handler below.
            If (Me.EnviaConfiguracaoImobilizadorOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoImobilizadorOperationCompleted = AddressOf Me.OnEnviaConfiguracaoImobilizadorOperationCompleted
            End If
            ' The array order here must match the blocking function above, since both describe the
            ' same wire operation, and userState is kept aside for the completion handler.
            Me.InvokeAsync("EnviaConfiguracaoImobilizador", New Object() {Usuario, Senha, idEquipamento, Codigo, Operacao, Parametro, Valor}, Me.EnviaConfiguracaoImobilizadorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Translates the base class's generic completion record into the operation-specific event
        ''' that callers subscribe to.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoImobilizadorOperationCompleted(ByVal arg As Object)
            ' This is a test on the event's backing field, so unsubscribed completions cost
            ' nothing beyond this check.
            If (Not (Me.EnviaConfiguracaoImobilizadorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw Results array; reading the reply string from it
                ' is left to EnviaConfiguracaoImobilizadorCompletedEventArgs.
                RaiseEvent EnviaConfiguracaoImobilizadorCompleted(Me, New EnviaConfiguracaoImobilizadorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoTelemetriaCalamp", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoTelemetriaCalamp(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal VelocidadeSeco As Integer, ByVal VelocidadeChuva As Integer, ByVal TempoTolerancia As Integer, ByVal Aceleracao As Double, ByVal Freada As Double, ByVal Curva As Double) As String
            ' Aceleracao, Freada and Curva are Double here, so fractional values such as 0.35 are
            ' sent as decimal numbers. The Suntech operation below declares the same three names
            ' as Integer.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoTelemetriaCalamp", New Object() {Usuario, Senha, idEquipamento, VelocidadeSeco, VelocidadeChuva, TempoTolerancia, Aceleracao, Freada, Curva})
            ' Index 0 is the only returned value; any fault has already been thrown by Invoke
            ' before this line runs.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTelemetriaCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal VelocidadeSeco As Integer, ByVal VelocidadeChuva As Integer, ByVal TempoTolerancia As Integer, ByVal Aceleracao As Double, ByVal Freada As Double, ByVal Curva As Double)
            ' Forwards all nine values unchanged with a null state. Only userState differs from
            ' the full overload.
            Me.EnviaConfiguracaoTelemetriaCalampAsync(Usuario, Senha, idEquipamento, VelocidadeSeco, VelocidadeChuva, TempoTolerancia, Aceleracao, Freada, Curva, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTelemetriaCalampAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal VelocidadeSeco As Integer, ByVal VelocidadeChuva As Integer, ByVal TempoTolerancia As Integer, ByVal Aceleracao As Double, ByVal Freada As Double, ByVal Curva As Double, ByVal userState As Object)
            ' The delegate is created lazily on first use, so an instance that never calls this
            ' async method never creates it.
            If (Me.EnviaConfiguracaoTelemetriaCalampOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoTelemetriaCalampOperationCompleted = AddressOf Me.OnEnviaConfiguracaoTelemetriaCalampOperationCompleted
            End If
            ' Nine values in the same order as the blocking call, with the three Double settings
            ' last.
            Me.InvokeAsync("EnviaConfiguracaoTelemetriaCalamp", New Object() {Usuario, Senha, idEquipamento, VelocidadeSeco, VelocidadeChuva, TempoTolerancia, Aceleracao, Freada, Curva}, Me.EnviaConfiguracaoTelemetriaCalampOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of EnviaConfiguracaoTelemetriaCalampAsync for every caller on this
        ''' instance.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoTelemetriaCalampOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoTelemetriaCalampCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class always passing its own completion type to this
                ' callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are copied as-is, so a subscriber should check them before
                ' reading the result.
                RaiseEvent EnviaConfiguracaoTelemetriaCalampCompleted(Me, New EnviaConfiguracaoTelemetriaCalampCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoTelemetriaSuntech", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoTelemetriaSuntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal HabilitaTelemetria As Boolean, ByVal VelocidadeLimite As Integer, ByVal Aceleracao As Integer, ByVal Freada As Integer, ByVal Curva As Integer, ByVal AtivaBuzzer As Boolean, ByVal TempoBuzzer As Integer) As String
            ' Ten values are sent. HabilitaTelemetria and AtivaBuzzer are serialized as XML
            ' booleans ("true" or "false"), and the four Integer thresholds and TempoBuzzer are
            ' sent as whole numbers.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoTelemetriaSuntech", New Object() {Usuario, Senha, idEquipamento, HabilitaTelemetria, VelocidadeLimite, Aceleracao, Freada, Curva, AtivaBuzzer, TempoBuzzer})
            ' Unwraps the single string reply. A fault never reaches this line because Invoke
            ' throws first.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTelemetriaSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal HabilitaTelemetria As Boolean, ByVal VelocidadeLimite As Integer, ByVal Aceleracao As Integer, ByVal Freada As Integer, ByVal Curva As Integer, ByVal AtivaBuzzer As Boolean, ByVal TempoBuzzer As Integer)
            ' Same ten values with a null state, so completions from this overload all report
            ' UserState Nothing.
            Me.EnviaConfiguracaoTelemetriaSuntechAsync(Usuario, Senha, idEquipamento, HabilitaTelemetria, VelocidadeLimite, Aceleracao, Freada, Curva, AtivaBuzzer, TempoBuzzer, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTelemetriaSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal HabilitaTelemetria As Boolean, ByVal VelocidadeLimite As Integer, ByVal Aceleracao As Integer, ByVal Freada As Integer, ByVal Curva As Integer, ByVal AtivaBuzzer As Boolean, ByVal TempoBuzzer As Integer, ByVal userState As Object)
            ' Shares one cached callback across all async Suntech telemetry calls on this proxy
            ' instance.
            If (Me.EnviaConfiguracaoTelemetriaSuntechOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoTelemetriaSuntechOperationCompleted = AddressOf Me.OnEnviaConfiguracaoTelemetriaSuntechOperationCompleted
            End If
            ' The boolean and integer settings keep exactly the order of the blocking call so the
            ' server binds them to the right parameters.
            Me.InvokeAsync("EnviaConfiguracaoTelemetriaSuntech", New Object() {Usuario, Senha, idEquipamento, HabilitaTelemetria, VelocidadeLimite, Aceleracao, Freada, Curva, AtivaBuzzer, TempoBuzzer}, Me.EnviaConfiguracaoTelemetriaSuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished async Suntech telemetry request.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoTelemetriaSuntechOperationCompleted(ByVal arg As Object)
            ' Skips all work when no code has subscribed to
            ' EnviaConfiguracaoTelemetriaSuntechCompleted.
            If (Not (Me.EnviaConfiguracaoTelemetriaSuntechCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with this proxy as sender, so one handler serving several
                ' proxies can tell which instance finished.
                RaiseEvent EnviaConfiguracaoTelemetriaSuntechCompleted(Me, New EnviaConfiguracaoTelemetriaSuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoVelocidadeSuntech", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoVelocidadeSuntech(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal VelocidadeLimite As Integer) As String
            ' Sends only the speed limit beside the identifying strings; as an Integer it is
            ' limited to the Int32 range before it leaves the client.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoVelocidadeSuntech", New Object() {Usuario, Senha, idEquipamento, VelocidadeLimite})
            ' The service's reply text is returned unchanged, without any interpretation on the
            ' client side.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoVelocidadeSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal VelocidadeLimite As Integer)
            ' Forwards the single setting with a null state.
            Me.EnviaConfiguracaoVelocidadeSuntechAsync(Usuario, Senha, idEquipamento, VelocidadeLimite, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoVelocidadeSuntechAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal VelocidadeLimite As Integer, ByVal userState As Object)
            ' The lazy assignment keeps exactly one delegate for this operation per instance.
            If (Me.EnviaConfiguracaoVelocidadeSuntechOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoVelocidadeSuntechOperationCompleted = AddressOf Me.OnEnviaConfiguracaoVelocidadeSuntechOperationCompleted
            End If
            ' Four values, with the speed limit last, mirroring the blocking function above.
            Me.InvokeAsync("EnviaConfiguracaoVelocidadeSuntech", New Object() {Usuario, Senha, idEquipamento, VelocidadeLimite}, Me.EnviaConfiguracaoVelocidadeSuntechOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async speed-limit call.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoVelocidadeSuntechOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoVelocidadeSuntechCompletedEvent) Is Nothing) Then
                ' Converts the generic completion record so its Results, Error, Cancelled and
                ' UserState can be passed on.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on whatever context the base class uses to deliver the callback; handlers
                ' that touch UI should allow for that.
                RaiseEvent EnviaConfiguracaoVelocidadeSuntechCompleted(Me, New EnviaConfiguracaoVelocidadeSuntechCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoTelemetria", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoTelemetria(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idTipoVeiculo As String) As String
            ' idTipoVeiculo is a String, unlike the numeric settings of the other operations, and
            ' is sent exactly as given.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoTelemetria", New Object() {Usuario, Senha, idEquipamento, idTipoVeiculo})
            ' Returns the first and only reply value as a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTelemetriaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idTipoVeiculo As String)
            ' Null-state shortcut to the full async overload below.
            Me.EnviaConfiguracaoTelemetriaAsync(Usuario, Senha, idEquipamento, idTipoVeiculo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTelemetriaAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal idTipoVeiculo As String, ByVal userState As Object)
            ' Creates the shared completion callback on first async use.
            If (Me.EnviaConfiguracaoTelemetriaOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoTelemetriaOperationCompleted = AddressOf Me.OnEnviaConfiguracaoTelemetriaOperationCompleted
            End If
            ' The same four values as the blocking call are queued for asynchronous sending.
            Me.InvokeAsync("EnviaConfiguracaoTelemetria", New Object() {Usuario, Senha, idEquipamento, idTipoVeiculo}, Me.EnviaConfiguracaoTelemetriaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays completion of EnviaConfiguracaoTelemetriaAsync to subscribers.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoTelemetriaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoTelemetriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the outcome from EnviaConfiguracaoTelemetriaCompletedEventArgs;
                ' Error is set instead of an exception being thrown.
                RaiseEvent EnviaConfiguracaoTelemetriaCompleted(Me, New EnviaConfiguracaoTelemetriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoRPMMaxtrack", RequestElementName:="EnviaConfiguracaoRPMMaxtrack", RequestNamespace:="https://service.example/commands", ResponseElementName:="EnviaConfiguracaoRPMMaxtrackResponse", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoRPM(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorPulso As Integer) As <System.Xml.Serialization.XmlElementAttribute("EnviaConfiguracaoRPMMaxtrackResult")> String
            ' The attribute sends the request as the EnviaConfiguracaoRPMMaxtrack element, but
            ' Invoke is given "EnviaConfiguracaoRPM", the .NET method name used to find this
            ' attribute. Renaming the method therefore means changing this string and the one in
            ' InvokeAsync as well.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoRPM", New Object() {Usuario, Senha, idEquipamento, ValorPulso})
            ' The reply is read from the element named EnviaConfiguracaoRPMMaxtrackResult, as set
            ' by the XmlElementAttribute on the return type.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoRPMAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorPulso As Integer)
            ' Passes ValorPulso on with a null state.
            Me.EnviaConfiguracaoRPMAsync(Usuario, Senha, idEquipamento, ValorPulso, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoRPMAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorPulso As Integer, ByVal userState As Object)
            ' One cached delegate per instance serves every async RPM call.
            If (Me.EnviaConfiguracaoRPMOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoRPMOperationCompleted = AddressOf Me.OnEnviaConfiguracaoRPMOperationCompleted
            End If
            ' Also uses the .NET name "EnviaConfiguracaoRPM", which the base class maps to the
            ' Maxtrack wire element through the attribute.
            Me.InvokeAsync("EnviaConfiguracaoRPM", New Object() {Usuario, Senha, idEquipamento, ValorPulso}, Me.EnviaConfiguracaoRPMOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async RPM pulse setting.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoRPMOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoRPMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises EnviaConfiguracaoRPMCompleted with the raw outcome; nothing is retried or
                ' checked here.
                RaiseEvent EnviaConfiguracaoRPMCompleted(Me, New EnviaConfiguracaoRPMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoFaixaRPMMaxtrack", RequestElementName:="EnviaConfiguracaoFaixaRPMMaxtrack", RequestNamespace:="https://service.example/commands", ResponseElementName:="EnviaConfiguracaoFaixaRPMMaxtrackResponse", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoFaixaRPM(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal PulsoMinimoAzul As Integer, ByVal PulsoMaximoAzul As Integer, ByVal PulsoMinimoVerde As Integer, ByVal PulsoMaximoVerde As Integer, ByVal PulsoMinimoVermelho As Integer, ByVal PulsoMinimoNeutro As Integer) As <System.Xml.Serialization.XmlElementAttribute("EnviaConfiguracaoFaixaRPMMaxtrackResult")> String
            ' Sends six pulse bounds in order: blue minimum and maximum, green minimum and
            ' maximum, red minimum, and neutral minimum. The client passes them through as given,
            ' without comparing them. The request goes out as EnviaConfiguracaoFaixaRPMMaxtrack,
            ' but the lookup string is the .NET name.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoFaixaRPM", New Object() {Usuario, Senha, idEquipamento, PulsoMinimoAzul, PulsoMaximoAzul, PulsoMinimoVerde, PulsoMaximoVerde, PulsoMinimoVermelho, PulsoMinimoNeutro})
            ' The reply comes from EnviaConfiguracaoFaixaRPMMaxtrackResult, because of the return
            ' XmlElementAttribute.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoFaixaRPMAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal PulsoMinimoAzul As Integer, ByVal PulsoMaximoAzul As Integer, ByVal PulsoMinimoVerde As Integer, ByVal PulsoMaximoVerde As Integer, ByVal PulsoMinimoVermelho As Integer, ByVal PulsoMinimoNeutro As Integer)
            ' Hands all six bounds on with a null state.
            Me.EnviaConfiguracaoFaixaRPMAsync(Usuario, Senha, idEquipamento, PulsoMinimoAzul, PulsoMaximoAzul, PulsoMinimoVerde, PulsoMaximoVerde, PulsoMinimoVermelho, PulsoMinimoNeutro, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoFaixaRPMAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal PulsoMinimoAzul As Integer, ByVal PulsoMaximoAzul As Integer, ByVal PulsoMinimoVerde As Integer, ByVal PulsoMaximoVerde As Integer, ByVal PulsoMinimoVermelho As Integer, ByVal PulsoMinimoNeutro As Integer, ByVal userState As Object)
            ' Lazily builds the shared completion delegate for the band operation.
            If (Me.EnviaConfiguracaoFaixaRPMOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoFaixaRPMOperationCompleted = AddressOf Me.OnEnviaConfiguracaoFaixaRPMOperationCompleted
            End If
            ' The six bounds must keep the same positions as in the blocking function; swapping
            ' two Integer arguments would compile but send them to the wrong parameters.
            Me.InvokeAsync("EnviaConfiguracaoFaixaRPM", New Object() {Usuario, Senha, idEquipamento, PulsoMinimoAzul, PulsoMaximoAzul, PulsoMinimoVerde, PulsoMaximoVerde, PulsoMinimoVermelho, PulsoMinimoNeutro}, Me.EnviaConfiguracaoFaixaRPMOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays completion of the async band setting.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoFaixaRPMOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoFaixaRPMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the outcome for subscribers of
                ' EnviaConfiguracaoFaixaRPMCompleted.
                RaiseEvent EnviaConfiguracaoFaixaRPMCompleted(Me, New EnviaConfiguracaoFaixaRPMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoTempoMaxFaixaRPM", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoTempoMaxFaixaRPM(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal MaxSegundosFaixaAzul As Integer, ByVal MaxSegundosFaixaVermelho As Integer) As String
            ' Both limits are Integer values named in seconds, blue first and red second, and they
            ' are sent unchanged.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoTempoMaxFaixaRPM", New Object() {Usuario, Senha, idEquipamento, MaxSegundosFaixaAzul, MaxSegundosFaixaVermelho})
            ' Returns the service's string reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTempoMaxFaixaRPMAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal MaxSegundosFaixaAzul As Integer, ByVal MaxSegundosFaixaVermelho As Integer)
            ' Forwards both limits with a null state.
            Me.EnviaConfiguracaoTempoMaxFaixaRPMAsync(Usuario, Senha, idEquipamento, MaxSegundosFaixaAzul, MaxSegundosFaixaVermelho, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoTempoMaxFaixaRPMAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal MaxSegundosFaixaAzul As Integer, ByVal MaxSegundosFaixaVermelho As Integer, ByVal userState As Object)
            ' The shared delegate is set once per instance.
            If (Me.EnviaConfiguracaoTempoMaxFaixaRPMOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoTempoMaxFaixaRPMOperationCompleted = AddressOf Me.OnEnviaConfiguracaoTempoMaxFaixaRPMOperationCompleted
            End If
            ' Queues both limits in the same order as the blocking call.
            Me.InvokeAsync("EnviaConfiguracaoTempoMaxFaixaRPM", New Object() {Usuario, Senha, idEquipamento, MaxSegundosFaixaAzul, MaxSegundosFaixaVermelho}, Me.EnviaConfiguracaoTempoMaxFaixaRPMOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async time-limit operation.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoTempoMaxFaixaRPMOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoTempoMaxFaixaRPMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises EnviaConfiguracaoTempoMaxFaixaRPMCompleted, including the outcome of
                ' cancelled or failed calls.
                RaiseEvent EnviaConfiguracaoTempoMaxFaixaRPMCompleted(Me, New EnviaConfiguracaoTempoMaxFaixaRPMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/EnviaConfiguracaoOdometroMaxtrack", RequestElementName:="EnviaConfiguracaoOdometroMaxtrack", RequestNamespace:="https://service.example/commands", ResponseElementName:="EnviaConfiguracaoOdometroMaxtrackResponse", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaConfiguracaoOdometro(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorInicialOdometro As Integer, ByVal QtdePulsoPor100Metros As Integer) As <System.Xml.Serialization.XmlElementAttribute("EnviaConfiguracaoOdometroMaxtrackResult")> String
            ' The request goes out as EnviaConfiguracaoOdometroMaxtrack, while the lookup string
            ' stays the .NET method name. ValorInicialOdometro and QtdePulsoPor100Metros are
            ' Integer, so both are limited to the Int32 range.
            Dim results() As Object = Me.Invoke("EnviaConfiguracaoOdometro", New Object() {Usuario, Senha, idEquipamento, ValorInicialOdometro, QtdePulsoPor100Metros})
            ' The reply is taken from the EnviaConfiguracaoOdometroMaxtrackResult element.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoOdometroAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorInicialOdometro As Integer, ByVal QtdePulsoPor100Metros As Integer)
            ' Null-state shortcut carrying both odometer values.
            Me.EnviaConfiguracaoOdometroAsync(Usuario, Senha, idEquipamento, ValorInicialOdometro, QtdePulsoPor100Metros, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EnviaConfiguracaoOdometroAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal ValorInicialOdometro As Integer, ByVal QtdePulsoPor100Metros As Integer, ByVal userState As Object)
            ' Caches the completion delegate on first async use.
            If (Me.EnviaConfiguracaoOdometroOperationCompleted Is Nothing) Then
                Me.EnviaConfiguracaoOdometroOperationCompleted = AddressOf Me.OnEnviaConfiguracaoOdometroOperationCompleted
            End If
            ' Starting value first, then pulses per 100 metres, matching the blocking function.
            Me.InvokeAsync("EnviaConfiguracaoOdometro", New Object() {Usuario, Senha, idEquipamento, ValorInicialOdometro, QtdePulsoPor100Metros}, Me.EnviaConfiguracaoOdometroOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays completion of the async odometer call.
        ''' </summary>
        Private Sub OnEnviaConfiguracaoOdometroOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviaConfiguracaoOdometroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get Results, Error, Cancelled and UserState exactly as the base
                ' class reported them.
                RaiseEvent EnviaConfiguracaoOdometroCompleted(Me, New EnviaConfiguracaoOdometroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/AtivaTelemetriaMxt", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AtivaTelemetriaMxt(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String) As String
            ' Only the three identifying strings are sent; this operation has no settings of its
            ' own.
            Dim results() As Object = Me.Invoke("AtivaTelemetriaMxt", New Object() {Usuario, Senha, idEquipamento})
            ' Returns the reply string from index 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AtivaTelemetriaMxtAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String)
            ' Calls the full overload with a null state.
            Me.AtivaTelemetriaMxtAsync(Usuario, Senha, idEquipamento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AtivaTelemetriaMxtAsync(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal userState As Object)
            ' One delegate per instance is shared by every async activation call.
            If (Me.AtivaTelemetriaMxtOperationCompleted Is Nothing) Then
                Me.AtivaTelemetriaMxtOperationCompleted = AddressOf Me.OnAtivaTelemetriaMxtOperationCompleted
            End If
            ' Queues the three identifying strings together with the caller's state.
            Me.InvokeAsync("AtivaTelemetriaMxt", New Object() {Usuario, Senha, idEquipamento}, Me.AtivaTelemetriaMxtOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the async activation call.
        ''' </summary>
        Private Sub OnAtivaTelemetriaMxtOperationCompleted(ByVal arg As Object)
            If (Not (Me.AtivaTelemetriaMxtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AtivaTelemetriaMxtCompleted with the outcome unchanged.
                RaiseEvent AtivaTelemetriaMxtCompleted(Me, New AtivaTelemetriaMxtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://service.example/commands/ConfiguraTelemetriaMxt", RequestNamespace:="https://service.example/commands", ResponseNamespace:="https://service.example/commands", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConfiguraTelemetriaMxt(ByVal Usuario As String, ByVal Senha As String, ByVal idEquipamento As String, ByVal AtivaTelemetria As String, ByVal OdometroPulso As String, ByVal RPMPulso As String) As String
            ' All three settings are Strings rather than Boolean or Integer, so how the flag and
            ' the pulse counts are written is up to the caller. Only a blocking form of this
            ' operation is declared here.
            Dim results() As Object = Me.Invoke("ConfiguraTelemetriaMxt", New Object() {Usuario, Senha, idEquipamento, AtivaTelemetria, OdometroPulso, RPMPulso})
            ' The service's reply is returned as the first result, cast to String.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
