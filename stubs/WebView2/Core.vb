' Stand-in for WebView2 (Microsoft.Web.WebView2.Core): the core browser types the map screens use.
' No browser engine is behind it; it keeps the address it is sent to and reports the navigation
' through the owning WebView2 control, as a renderer would.

Imports System.Threading.Tasks

Namespace Microsoft.Web.WebView2.Core

    ''' <summary>
    ''' The environment the map screens create before initialising a control.
    ''' </summary>
    Public Class CoreWebView2Environment

        Private mstrBrowserExecutableFolder As String
        Private mstrUserDataFolder As String

        Private Sub New(browserExecutableFolder As String, userDataFolder As String)
            mstrBrowserExecutableFolder = browserExecutableFolder
            mstrUserDataFolder = userDataFolder
        End Sub

        Public ReadOnly Property BrowserExecutableFolder As String
            Get
                Return mstrBrowserExecutableFolder
            End Get
        End Property

        Public ReadOnly Property UserDataFolder As String
            Get
                Return mstrUserDataFolder
            End Get
        End Property

        Public Shared Function CreateAsync(Optional browserExecutableFolder As String = Nothing, Optional userDataFolder As String = Nothing, Optional options As CoreWebView2EnvironmentOptions = Nothing) As Task(Of CoreWebView2Environment)
            Return Task.FromResult(New CoreWebView2Environment(browserExecutableFolder, userDataFolder))
        End Function

    End Class

    ''' <summary>
    ''' Options of CreateAsync; the program always passes Nothing.
    ''' </summary>
    Public Class CoreWebView2EnvironmentOptions
    End Class

    ''' <summary>
    ''' The core of a WebView2 control: Navigate keeps the address and lets the owning control
    ''' raise NavigationStarting and NavigationCompleted, in that order, on the UI thread.
    ''' </summary>
    Public Class CoreWebView2

        Private mobjOwner As Global.Microsoft.Web.WebView2.WinForms.WebView2
        Private mstrSource As String = "about:blank"

        Friend Sub New(owner As Global.Microsoft.Web.WebView2.WinForms.WebView2)
            mobjOwner = owner
        End Sub

        Public ReadOnly Property Source As String
            Get
                Return mstrSource
            End Get
        End Property

        Public Sub Navigate(uri As String)
            mstrSource = uri
            mobjOwner.OnNavigate(uri)
        End Sub

        Public Function ExecuteScriptAsync(javaScript As String) As Task(Of String)
            Return mobjOwner.ExecuteScriptAsync(javaScript)
        End Function

        ''' <summary>
        ''' What the page would send with window.chrome.webview.postMessage("..."):
        ''' raises WebMessageReceived on the owning control.
        ''' </summary>
        Public Sub SimulateWebMessage(message As String)
            mobjOwner.SimulateWebMessage(message)
        End Sub

    End Class

    Public Class CoreWebView2InitializationCompletedEventArgs
        Inherits EventArgs
    End Class

    Public Class CoreWebView2NavigationStartingEventArgs
        Inherits EventArgs
    End Class

    Public Class CoreWebView2NavigationCompletedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' A message posted by the page (here by SimulateWebMessage), always a string.
    ''' </summary>
    Public Class CoreWebView2WebMessageReceivedEventArgs
        Inherits EventArgs

        Private mstrMensagem As String

        Friend Sub New(message As String)
            mstrMensagem = message
        End Sub

        Public Function TryGetWebMessageAsString() As String
            Return mstrMensagem
        End Function

    End Class

End Namespace
