' Drives an embedded WebView2 map page from the form: it prepares the browser control, loads
' MapaPrincipal.html, and sends menu items, the vehicles selected in the grid and points of
' interest to the page by calling its JavaScript functions. Each data set is built as records
' ending in "#" with fields separated by "|". It is then escaped for a single-quoted JavaScript
' string literal before ExecuteScriptAsync runs. Script calls happen only while blnPaginaCarregada
' is True, and InicializaControleMapa resets that flag to False. AtualizaPontosMapa ends by
' calling ExibeOcultaPOI, so the POI layer is resent after every marker refresh.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraCharts
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraGrid.Menu
Imports Newtonsoft.Json
Imports Microsoft.Web.WebView2.WinForms
Imports Microsoft.Web.WebView2.Core
Imports System.Web
Imports System.Web.Script.Serialization
Imports DevExpress.XtraEditors

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets up the control, navigates to the page, fills arrItensMenu through CarregaSubMenu, then
    ''' passes all menu items in one string to RecebeItensMenu.
    ''' </summary>
    Private Async Sub InicializaMapa()

        Call InicializaControleMapa()

        Call VerificaControleCriado()

        wvMapaPrincipal.CoreWebView2.Navigate(strCaminhoMapas & "MapaPrincipal.html")


        Call VerificaPaginaCarregada()

        Call CarregaSubMenu(Nothing, True)

        Dim strRetorno As String


        Dim strItens As New System.Text.StringBuilder

        ' Every item gets a trailing "#", so items A and B become "A#B#".
        For Each varItem In arrItensMenu

            strItens.Append(varItem.ToString & "#")

        Next


        strRetorno = ""


        If blnPaginaCarregada Then

            ' Backslashes are doubled first, so the backslashes added later for quotes and line
            ' breaks are not doubled again; O'Brien arrives in the literal as O\'Brien.
            Dim strMenu As String = strItens.ToString.Replace("\", "\\").Replace("'", "\'").Replace(vbCr, "\r").Replace(vbLf, "\n")

            strRetorno = Await wvMapaPrincipal.ExecuteScriptAsync("RecebeItensMenu('" & strMenu & "');")

        End If


    End Sub


    ''' <summary>
    ''' Rebuilds the markers from the grid's currently selected rows and replaces
    ''' lstDadosGridMarcado with a new list on each call, so only rows selected now are recorded as
    ''' marked.
    ''' </summary>
    Private Async Sub AtualizaPontosMapa()


        Try


            Dim i As Integer
            Dim strRetorno As String
            Dim strFrase As String


            Dim sbVeiculos As New System.Text.StringBuilder

            lstDadosGridMarcado = New List(Of VeiculosMarcadosGrid)


            For i = 0 To grdVeiculo.GetSelectedRows.Length - 1 Step 1

                Dim result As DataRow = Me.grdVeiculo.GetDataRow(Me.grdVeiculo.GetSelectedRows(i))

                strFrase = result.Item("idVeiculo").ToString & "|"
                ' Culture-formatted decimal commas become dots so JavaScript reads the coordinates
                ' as numbers, e.g. -23,5 becomes -23.5.
                strFrase += result.Item("Latitude").ToString.Replace(",", ".") & "|"
                strFrase += result.Item("Longitude").ToString.Replace(",", ".") & "|"
                strFrase += result.Item("Placa").ToString & "|"
                ' The fifth field is 1 or 0, following chkMostraInfo, and is sent with every
                ' marker.
                strFrase += IIf(chkMostraInfo.Checked, 1, 0).ToString & "|"

                ' Column "I" holds pipe-separated sensor states and only the first decides the
                ' icon: "1" or "11" selects "On", any other value, including empty, selects "Off".
                Dim arrSensores As String() = result.Item("I").ToString.Split("|"c)
                Dim strStatusSensor As String = arrSensores(0)
                strFrase += RetornaIconeMapa(result.Item("Tipo").ToString, IIf(strStatusSensor = "1" Or strStatusSensor = "11", "On", "Off").ToString) & "|"
                ' The tooltip closes the record, which reads id|lat|lon|plate|info|icon|tooltip.
                strFrase += RetornaTooltip(result)

                sbVeiculos.Append(strFrase & "#")


                Dim objDadosMarcadoGrid As New VeiculosMarcadosGrid


                objDadosMarcadoGrid.Marcado = True

                objDadosMarcadoGrid.IdVeiculo = result.Item("idVeiculo").ToString

                lstDadosGridMarcado.Add(objDadosMarcadoGrid)

            Next


            If blnPaginaCarregada Then

                Dim strVeiculos As String = sbVeiculos.ToString.Replace("\", "\\").Replace("'", "\'").Replace(vbCr, "\r").Replace(vbLf, "\n")

                strRetorno = Await wvMapaPrincipal.ExecuteScriptAsync("AtualizaMarcadores('" & strVeiculos & "');")


                ' Uses the blnMostraPOI field, so the POI layer keeps its current shown or hidden
                ' state after each marker refresh.
                Call ExibeOcultaPOI(blnMostraPOI)

            End If


        Catch ex As Exception

            ' Any failure, such as a missing column, is only traced, and the script call is
            ' skipped.
            System.Diagnostics.Trace.TraceError("AtualizaPontosMapa: " & ex.ToString)

        End Try


    End Sub


    ''' <summary>
    ''' When blnMostraPOI is False the builder stays empty and IncluirPOIs('') is still sent, so the
    ''' page receives an empty POI list.
    ''' </summary>
    Private Async Sub ExibeOcultaPOI(blnMostraPOI As Boolean)

        Try


            Dim strRetorno As String
            Dim strFrase As String


            Dim sbPOI As New System.Text.StringBuilder

            If blnMostraPOI Then

                Try

                    Dim cnLocal As New SqlConnection(strConexao)

                    Using (cnLocal)

                        Dim cmdLocal = New SqlCommand("Qry_Dalredex_Operacao_RetornaPontoInteresse", cnLocal)

                        Using (cmdLocal)

                            cnLocal.Open()

                            Dim strOrganizacao As String

                            ' Internal users send "0" as the organization; everyone else sends
                            ' their own idOrganizacao.
                            If FlagUsuarioInterno Then

                                strOrganizacao = "0"

                            Else

                                strOrganizacao = idOrganizacao
                            End If


                            cmdLocal.CommandType = CommandType.StoredProcedure
                            cmdLocal.Parameters.Add(New SqlParameter("@idOrganizacao", strOrganizacao))
                            cmdLocal.Parameters.Add(New SqlParameter("@Categoria", My.Settings.CategoriaPOI))

                            ' CloseConnection ties the connection's lifetime to the reader, so
                            ' disposing the reader closes it.
                            Using rs As SqlDataReader = cmdLocal.ExecuteReader(CommandBehavior.CloseConnection)

                                strFrase = ""

                                While rs.Read

                                    strFrase = rs("Latitude").ToString.Replace(",", ".") & "|"
                                    strFrase += rs("Longitude").ToString.Replace(",", ".") & "|"
                                    ' Description and address are joined with <br> as HTML text;
                                    ' each record reads lat|lon|html|idSistema|info.
                                    strFrase += "Descrição: " & rs("Descrição").ToString & "<br>Endereço: " & rs("Endereço").ToString & "|"
                                    strFrase += rs("idSistema").ToString & "|"

                                    If chkMostraInfo.Checked Then

                                        strFrase += "1"

                                    Else

                                        strFrase += "0"
                                    End If


                                    sbPOI.Append(strFrase & "#")


                                End While

                            End Using

                        End Using

                    End Using

                Catch ex As Exception

                    ' Rethrown to the outer Catch, which logs the error and skips IncluirPOIs.
                    Throw ex

                End Try


            End If


            If blnPaginaCarregada Then

                Dim strPOI As String = sbPOI.ToString.Replace("\", "\\").Replace("'", "\'").Replace(vbCr, "\r").Replace(vbLf, "\n")

                strRetorno = Await wvMapaPrincipal.ExecuteScriptAsync("IncluirPOIs('" & strPOI & "');")


            End If


        Catch ex As Exception

            System.Diagnostics.Trace.TraceError("ExibeOcultaPOI: " & ex.ToString)

        End Try


    End Sub


    ''' <summary>
    ''' Creates the WebView2 environment with strFolderApp as its user data folder, but only when
    ''' blnControleCriado is False.
    ''' </summary>
    Private Async Sub InicializaControleMapa()

        If Not blnControleCriado Then

            Dim objAmbiente As CoreWebView2Environment = Await CoreWebView2Environment.CreateAsync(Nothing, strFolderApp, Nothing)

            Await wvMapaPrincipal.EnsureCoreWebView2Async(objAmbiente)

        End If

        ' Reset on every call, so no script is sent until the page is flagged as loaded again.
        blnPaginaCarregada = False

    End Sub


End Class
