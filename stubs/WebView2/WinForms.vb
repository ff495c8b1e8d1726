' Stand-in for WebView2 (Microsoft.Web.WebView2.WinForms): the WebView2 control of the map screens.
' A plain control in place of the browser: it keeps the address it is sent to, raises the
' initialisation and navigation events in a browser's order (posted to the UI thread, so that the
' program's DoEvents loops see them), records each script it is asked to run and answers "null",
' and raises WebMessageReceived when SimulateWebMessage is called.

Imports System.ComponentModel
Imports System.Threading.Tasks
Imports Microsoft.Web.WebView2.Core

Namespace Microsoft.Web.WebView2.WinForms

    ''' <summary>
    ''' CreationProperties of the control; the designer sets it to Nothing.
    ''' </summary>
    Public Class CoreWebView2CreationProperties
    End Class

    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Public Event CoreWebView2InitializationCompleted As EventHandler(Of CoreWebView2InitializationCompletedEventArgs)
        Public Event NavigationStarting As EventHandler(Of CoreWebView2NavigationStartingEventArgs)
        Public Event NavigationCompleted As EventHandler(Of CoreWebView2NavigationCompletedEventArgs)
        Public Event WebMessageReceived As EventHandler(Of CoreWebView2WebMessageReceivedEventArgs)

        ''' <summary>Every script passed to ExecuteScriptAsync, in order.</summary>
        Public ReadOnly ExecutedScripts As New List(Of String)

        Private mobjCore As CoreWebView2
        Private mobjEnvironment As CoreWebView2Environment
        Private mobjSource As Uri
        ' Hidden control created on the thread that built this one; events are posted through it,
        ' so they arrive on the UI thread even before this control has a handle.
        Private mobjMarshal As Control

        Public Sub New()
            mobjMarshal = New Control()
            mobjMarshal.CreateControl()
            Dim h As IntPtr = mobjMarshal.Handle
            BackColor = Color.White
        End Sub

        Public Property AllowExternalDrop As Boolean = True

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property CreationProperties As CoreWebView2CreationProperties

        Public Property DefaultBackgroundColor As Color = Color.White

        Public Property ZoomFactor As Double = 1.0R

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property CoreWebView2 As CoreWebView2
            Get
                Return mobjCore
            End Get
        End Property

        ''' <summary>The address the control was last sent to (Nothing before the first navigation).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Source As Uri
            Get
                Return mobjSource
            End Get
            Set(value As Uri)
                If value Is Nothing Then Exit Property
                If mobjCore Is Nothing Then
                    mobjCore = New CoreWebView2(Me)
                    Posta(Sub() RaiseEvent CoreWebView2InitializationCompleted(Me, New CoreWebView2InitializationCompletedEventArgs()))
                End If
                mobjCore.Navigate(value.ToString())
            End Set
        End Property

        Public Function EnsureCoreWebView2Async(Optional environment As CoreWebView2Environment = Nothing) As Task
            If mobjCore Is Nothing Then
                mobjEnvironment = environment
                mobjCore = New CoreWebView2(Me)
                Posta(Sub() RaiseEvent CoreWebView2InitializationCompleted(Me, New CoreWebView2InitializationCompletedEventArgs()))
            End If
            Return Task.FromResult(True)
        End Function

        Public Function ExecuteScriptAsync(script As String) As Task(Of String)
            SyncLock ExecutedScripts
                ExecutedScripts.Add(script)
            End SyncLock
            Return Task.FromResult("null")
        End Function

        ''' <summary>
        ''' Stands for the page's window.chrome.webview.postMessage("..."): raises WebMessageReceived
        ''' on the UI thread with the given string.
        ''' </summary>
        Public Sub SimulateWebMessage(message As String)
            Posta(Sub() RaiseEvent WebMessageReceived(Me, New CoreWebView2WebMessageReceivedEventArgs(message)))
        End Sub

        Friend Sub OnNavigate(uri As String)
            Try
                mobjSource = New Uri(uri, UriKind.RelativeOrAbsolute)
            Catch ex As UriFormatException
                mobjSource = Nothing
            End Try
            Posta(Sub() RaiseEvent NavigationStarting(Me, New CoreWebView2NavigationStartingEventArgs()))
            Posta(Sub() RaiseEvent NavigationCompleted(Me, New CoreWebView2NavigationCompletedEventArgs()))
        End Sub

        Private Sub Posta(acao As Action)
            If mobjMarshal Is Nothing OrElse mobjMarshal.IsDisposed Then Exit Sub
            mobjMarshal.BeginInvoke(acao)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso mobjMarshal IsNot Nothing Then
                mobjMarshal.Dispose()
                mobjMarshal = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
