' Stand-in for a browser engine for Mono's WebBrowser: the map page (CercaTempoLimite.html,
' RotaDeslocamento.html) as the program's code sees it. No page is fetched or drawn; each script the
' program runs on it is recorded, and a function the page would answer returns the value a test has
' put in Respostas (the point the user picked on the map, say).

Namespace Mono.WebKit

    Public Class Pagina

        ' The page of each browser control, by the window handle Mono's WebBrowser passes to Load.
        Private Shared ReadOnly mdicPaginas As New Dictionary(Of IntPtr, Pagina)

        ''' <summary>Every script run on the page, in order, as the call itself: CarregaEndereco("-23.55","-46.63","500").</summary>
        Public ReadOnly ExecutedScripts As New List(Of String)

        ''' <summary>What the page answers, by function name: {"RetornaLatLongAlvo", "(-23.55, -46.63)"}.</summary>
        Public ReadOnly Respostas As New Dictionary(Of String, String)

        Private mstrUrl As String = "about:blank"

        ''' <summary>The address last loaded.</summary>
        Public Property Url As String
            Get
                Return mstrUrl
            End Get
            Friend Set(value As String)
                mstrUrl = value
            End Set
        End Property

        ''' <summary>The page behind a System.Windows.Forms.WebBrowser (Nothing when another engine runs it).</summary>
        Public Shared Function DoControle(controle As Control) As Pagina
            Dim pag As Pagina = Nothing
            SyncLock mdicPaginas
                mdicPaginas.TryGetValue(controle.Handle, pag)
            End SyncLock
            Return pag
        End Function

        Friend Shared Sub Registra(handle As IntPtr, pag As Pagina)
            SyncLock mdicPaginas
                If pag Is Nothing Then
                    mdicPaginas.Remove(handle)
                Else
                    mdicPaginas(handle) = pag
                End If
            End SyncLock
        End Sub

        ''' <summary>
        ''' Runs a script as HtmlDocument.InvokeScript sends it under Mono, eval ('Nome(args)');
        ''' records the call and returns the answer set for the function, or Nothing.
        ''' </summary>
        Friend Function Executa(script As String) As String
            Dim strChamada As String = script.Trim
            If strChamada.StartsWith("eval ('") AndAlso strChamada.EndsWith("');") Then
                strChamada = strChamada.Substring(7, strChamada.Length - 10)
            End If
            SyncLock ExecutedScripts
                ExecutedScripts.Add(strChamada)
            End SyncLock
            Dim i As Integer = strChamada.IndexOf("(")
            Dim strFuncao As String = If(i < 0, strChamada, strChamada.Substring(0, i)).Trim
            Dim strResposta As String = Nothing
            SyncLock Respostas
                Respostas.TryGetValue(strFuncao, strResposta)
            End SyncLock
            Return strResposta
        End Function

    End Class

End Namespace
