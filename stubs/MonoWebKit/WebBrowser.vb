' Stand-in for a browser engine for Mono's WebBrowser (System.Windows.Forms.WebBrowser loads it when
' MONO_BROWSER_ENGINE=webkit). No engine is behind it: loading any address completes at once, raising
' LoadStarted, LoadCommited and LoadFinished in a browser's order, so the control's ReadyState becomes
' Complete and its Document is the page (Pagina) that answers the program's scripts. The other members
' the interface asks for do nothing.

Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports System.Runtime.Remoting.Services
Imports Mono.WebBrowser
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    ''' <summary>
    ''' The engine Mono's WebBrowser creates (Assembly.CreateInstance("Mono.WebKit.WebBrowser")). A
    ''' Visual Basic class cannot declare IWebBrowser's CreateNewWindow event (its delegate returns a
    ''' value), so the class is created as a proxy (Motor, through ProxyAttribute) that answers the
    ''' interface's calls.
    ''' </summary>
    <Criacao>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Friend Class CriacaoAttribute
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return CType(New Motor().GetTransparentProxy(), MarshalByRefObject)
        End Function

    End Class

    ''' <summary>
    ''' Answers IWebBrowser: Load keeps the window the page is found by, Navigation loads at once,
    ''' Document is the loaded page, handlers of the events are kept; the other members do nothing.
    ''' </summary>
    Friend Class Motor
        Inherits RealProxy

        Private ReadOnly mobjPagina As New Pagina
        Private ReadOnly mobjNavegacao As Navegacao
        Private ReadOnly mdicEventos As New Dictionary(Of String, [Delegate])
        Private mobjDocumento As Documento
        Private mintHandle As IntPtr

        Public Sub New()
            MyBase.New(GetType(IWebBrowser))
            mobjNavegacao = New Navegacao(Me)
        End Sub

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                Return EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim chamada As IMethodCallMessage = CType(msg, IMethodCallMessage)
            Dim objRetorno As Object = Nothing
            Select Case chamada.MethodName
                Case "Load"
                    mintHandle = CType(chamada.Args(0), IntPtr)
                    Pagina.Registra(mintHandle, mobjPagina)
                    objRetorno = True
                Case "Shutdown"
                    Pagina.Registra(mintHandle, Nothing)
                Case "get_Document"
                    objRetorno = mobjDocumento
                Case "get_Navigation"
                    objRetorno = mobjNavegacao
                Case "get_Initialized"
                    objRetorno = True
                Case Else
                    If chamada.MethodName.StartsWith("add_") Then
                        Dim strEvento As String = chamada.MethodName.Substring(4)
                        mdicEventos(strEvento) = [Delegate].Combine(Evento(strEvento), CType(chamada.Args(0), [Delegate]))
                    ElseIf chamada.MethodName.StartsWith("remove_") Then
                        Dim strEvento As String = chamada.MethodName.Substring(7)
                        mdicEventos(strEvento) = [Delegate].Remove(Evento(strEvento), CType(chamada.Args(0), [Delegate]))
                    Else
                        Dim tipo As Type = CType(chamada.MethodBase, Reflection.MethodInfo).ReturnType
                        If tipo.IsValueType AndAlso tipo IsNot GetType(Void) Then objRetorno = Activator.CreateInstance(tipo)
                    End If
            End Select
            Return New ReturnMessage(objRetorno, Nothing, 0, chamada.LogicalCallContext, chamada)
        End Function

        Private Function Evento(strEvento As String) As [Delegate]
            Dim d As [Delegate] = Nothing
            mdicEventos.TryGetValue(strEvento, d)
            Return d
        End Function

        ''' <summary>Loads an address: the page is there at once.</summary>
        Friend Sub Carrega(url As String)
            Dim eu As Object = GetTransparentProxy()
            Dim argInicio As New LoadStartedEventArgs(url, "")
            CType(Evento("LoadStarted"), LoadStartedEventHandler)?.Invoke(eu, argInicio)
            If argInicio.Cancel Then Exit Sub
            mobjPagina.Url = url
            mobjDocumento = New Documento(mobjPagina)
            CType(Evento("LoadCommited"), LoadCommitedEventHandler)?.Invoke(eu, New LoadCommitedEventArgs(url))
            CType(Evento("LoadFinished"), LoadFinishedEventHandler)?.Invoke(eu, New LoadFinishedEventArgs(url))
        End Sub

    End Class

    ''' <summary>Navigation of the stand-in: Go loads the address; there is no history.</summary>
    Friend Class Navegacao
        Implements INavigation

        Private ReadOnly mobjMotor As Motor

        Friend Sub New(motor As Motor)
            mobjMotor = motor
        End Sub

        Public Sub Go(url As String) Implements INavigation.Go
            mobjMotor.Carrega(url)
        End Sub

        Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
            mobjMotor.Carrega(url)
        End Sub

        Public Sub Go(index As Integer) Implements INavigation.Go
        End Sub

        Public Sub Go(index As Integer, relative As Boolean) Implements INavigation.Go
        End Sub

        Public Function Back() As Boolean Implements INavigation.Back
            Return False
        End Function

        Public Function Forward() As Boolean Implements INavigation.Forward
            Return False
        End Function

        Public Sub Home() Implements INavigation.Home
        End Sub

        Public Sub Reload() Implements INavigation.Reload
        End Sub

        Public Sub Reload(opcao As ReloadOption) Implements INavigation.Reload
        End Sub

        Public Sub [Stop]() Implements INavigation.Stop
        End Sub

        Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
            Get
                Return 0
            End Get
        End Property

    End Class

End Namespace
