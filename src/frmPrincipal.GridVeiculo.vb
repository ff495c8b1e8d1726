' Drives the vehicle grid on the main form. For each cell it builds a small button editor whose
' icon, tooltip and enabled state come from that row's values. It saves the text typed into column
' filters to My.Settings and clears those settings when no filter remains. It shows the row
' context menu only for data cells and blocks it for rows with a financial restriction. Selection
' changes refresh the map only while blnGeraEvento is True. The alert and message counters open a
' list window only when their count is above zero. Clicks on the Google Earth, alert and message
' cell buttons go to the handlers attached while the editors are built.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Menu
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.LookAndFeel
Imports Dalredex.ProcessaDados

Partial Public Class frmPrincipal
    Inherits System.Windows.Forms.Form

#Region "Declaração de variáveis"
#End Region

#Region "Menu grid de veículos"
    ''' <summary>
    ''' Runs the submenu command for the grid's focused row. The menu item's Tag is the command key
    ''' and is passed to ExecutaItemSubMenu with the row's idCliente and idVeiculo as strings. Each
    ''' menu item wired to this handler must carry a Tag, because a Nothing Tag makes ToString
    ''' throw. A cell holding DBNull passes an empty string.
    ''' </summary>
    Private Sub mnuPopUpClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim mnuPopItem As DXMenuItem = DirectCast(sender, DXMenuItem)
        ' The ids come from FocusedRowHandle, not from the row the menu was opened on, so the two
        ' must be the same row for the command to hit the intended vehicle.
        Dim intLinha As Int32 = Me.grdVeiculo.FocusedRowHandle
        Dim idCliente As String = Me.grdVeiculo.GetRowCellValue(intLinha, "idCliente").ToString
        Dim idVeiculo As String = Me.grdVeiculo.GetRowCellValue(intLinha, "idVeiculo").ToString
        ExecutaItemSubMenu(mnuPopItem.Tag.ToString, idCliente, idVeiculo)
    End Sub
#End Region

#Region "Eventos"

    ''' <summary>
    ''' The checkbox state is written to My.Settings before AtualizaDados runs, so the new value is
    ''' already stored when the reload happens.
    ''' </summary>
    Private Sub optVeiculosAlerta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.VeiculosAlerta = optVeiculosAlerta.Checked

        AtualizaDados()
    End Sub

    ''' <summary>
    ''' Keeps the last value typed into a column's filter in My.Settings so it can be restored
    ''' later. Only the Cliente, Frota, Placa, Status and Produto columns are stored. Filters on any
    ''' other column are ignored here.
    ''' </summary>
    Private Sub grdVeiculo_ColumnFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdVeiculo.ColumnFilterChanged
        Dim gvgrid As GridView = CType(sender, GridView)

        ' EditingValue is set and EditingValueModified is True only when the user has edited a
        ' filter cell. Filters changed another way, such as through the filter panel, skip the
        ' save step. FocusedColumn tells which column the typed value belongs to.
        If Not gvgrid.EditingValue Is Nothing AndAlso gvgrid.EditingValueModified Then
            Dim FiltroSelecionado As String = gvgrid.EditingValue.ToString
            Dim FiltroColuna As String = gvgrid.FocusedColumn.FieldName
            Select Case FiltroColuna
                Case "Cliente"
                    My.Settings.FiltroCliente = FiltroSelecionado
                Case "Frota"
                    My.Settings.FiltroFrota = FiltroSelecionado
                Case "Placa"
                    My.Settings.FiltroPlaca = FiltroSelecionado
                Case "Status"
                    My.Settings.FiltroStatusVeiculo = FiltroSelecionado
                Case "Produto"
                    My.Settings.FiltroProduto = FiltroSelecionado
            End Select
        End If

        ' An empty FilterPanelText means no filter is active. All five settings are then blanked
        ' together, so a filter that was cleared is not restored later. For example, typing "ABC"
        ' in the Placa filter stores FiltroPlaca = "ABC", and clearing every filter resets it to
        ' "".
        If gvgrid.FilterPanelText = "" Then
            My.Settings.FiltroCliente = ""
            My.Settings.FiltroFrota = ""
            My.Settings.FiltroPlaca = ""
            My.Settings.FiltroStatusVeiculo = ""
            My.Settings.FiltroProduto = ""
        End If
    End Sub

    ''' <summary>
    ''' Swaps the editor of the icon columns for a new RepositoryItemButtonEdit on each call, per
    ''' cell. Every branch follows the same pattern: UltraFlat look, DisableTextEditor so only the
    ''' glyph button shows and no text can be typed, and a transparent background in all four button
    ''' states so the image blends with the row. A column not matched here keeps its default editor.
    ''' </summary>
    Private Sub grdVeiculo_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles grdVeiculo.CustomRowCellEdit
        Dim gvgrid As GridView = CType(sender, GridView)

        ' Negative row handles, such as the auto filter row and group rows, are skipped, so only
        ' data rows get icons.
        If e.RowHandle >= 0 Then

            If e.Column.Name = "colGoogleEarth" Then
                ' Only Nothing is excluded. A DBNull value passes this check, and in the blocks
                ' below its ToString is "", which lands in the Else or no-match branch.
                If Not gvgrid.GetRowCellValue(e.RowHandle, "Latitude") Is Nothing Then
                    Dim btnGoogleEarth As New RepositoryItemButtonEdit()
                    Dim imgGoogleEarth As New EditorButton()

                    btnGoogleEarth.LookAndFeel.UseDefaultLookAndFeel = False
                    btnGoogleEarth.LookAndFeel.Style = LookAndFeelStyle.UltraFlat

                    btnGoogleEarth.TextEditStyle = TextEditStyles.DisableTextEditor

                    AddHandler btnGoogleEarth.ButtonClick, AddressOf btnGoogleEarth_ButtonClick

                    imgGoogleEarth.Kind = ButtonPredefines.Glyph
                    imgGoogleEarth.Appearance.BackColor = Color.Transparent
                    imgGoogleEarth.AppearanceDisabled.BackColor = Color.Transparent
                    imgGoogleEarth.AppearanceHovered.BackColor = Color.Transparent
                    imgGoogleEarth.AppearancePressed.BackColor = Color.Transparent
                    imgGoogleEarth.ToolTip = "Clique aqui para ver a posição Do veículo no Google Earth"
                    imgGoogleEarth.Image = My.Resources.GoogleEarth_Grid
                    imgGoogleEarth.Enabled = True

                    btnGoogleEarth.Buttons.Clear()
                    btnGoogleEarth.Buttons.Add(imgGoogleEarth)

                    e.RepositoryItem = btnGoogleEarth

                End If
            End If

            If e.Column.Name = "colAlerta" Then
                If Not gvgrid.GetRowCellValue(e.RowHandle, "FlagAlerta") Is Nothing Then
                    Dim btnAlerta As New RepositoryItemButtonEdit()
                    Dim imgAlerta As New EditorButton

                    btnAlerta.LookAndFeel.UseDefaultLookAndFeel = False
                    btnAlerta.LookAndFeel.Style = LookAndFeelStyle.UltraFlat

                    btnAlerta.TextEditStyle = TextEditStyles.DisableTextEditor

                    AddHandler btnAlerta.ButtonClick, AddressOf btnAlerta_ButtonClick

                    imgAlerta.Kind = ButtonPredefines.Glyph
                    imgAlerta.Appearance.BackColor = Color.Transparent
                    imgAlerta.AppearanceDisabled.BackColor = Color.Transparent
                    imgAlerta.AppearanceHovered.BackColor = Color.Transparent
                    imgAlerta.AppearancePressed.BackColor = Color.Transparent
                    ' The flag must be exactly "1" to enable the button with the lit image. Any
                    ' other value, including "" from DBNull, gives the disabled "no alerts" icon.
                    If gvgrid.GetRowCellValue(e.RowHandle, "FlagAlerta").ToString = "1" Then
                        imgAlerta.ToolTip = "Clique aqui para ver os alertas Do veículo"
                        imgAlerta.Image = My.Resources.Alerta_Grid_Ligado
                        imgAlerta.Enabled = True
                    Else
                        imgAlerta.ToolTip = "Veículo sem alertas"
                        imgAlerta.Image = My.Resources.Alerta_Grid_Desligado
                        imgAlerta.Enabled = False
                    End If

                    btnAlerta.Buttons.Clear()
                    btnAlerta.Buttons.Add(imgAlerta)

                    e.RepositoryItem = btnAlerta

                End If
            End If

            If e.Column.Name = "colMensagem" Then
                If Not gvgrid.GetRowCellValue(e.RowHandle, "FlagMensagem") Is Nothing Then
                    Dim btnMensagem As New RepositoryItemButtonEdit()
                    Dim imgMensagem As New EditorButton

                    btnMensagem.LookAndFeel.UseDefaultLookAndFeel = False
                    btnMensagem.LookAndFeel.Style = LookAndFeelStyle.UltraFlat

                    btnMensagem.TextEditStyle = TextEditStyles.DisableTextEditor

                    AddHandler btnMensagem.ButtonClick, AddressOf btnMensagem_ButtonClick

                    imgMensagem.Kind = ButtonPredefines.Glyph
                    imgMensagem.Appearance.BackColor = Color.Transparent
                    imgMensagem.AppearanceDisabled.BackColor = Color.Transparent
                    imgMensagem.AppearanceHovered.BackColor = Color.Transparent
                    imgMensagem.AppearancePressed.BackColor = Color.Transparent
                    ' Same rule as the alert column: "1" enables the message button. Any other
                    ' value shows the disabled icon with a tooltip saying the vehicle cannot
                    ' receive messages.
                    If gvgrid.GetRowCellValue(e.RowHandle, "FlagMensagem").ToString = "1" Then
                        imgMensagem.ToolTip = "Clique aqui para ver As mensagens Do veículo"
                        imgMensagem.Image = My.Resources.Mensagem_Grid
                        imgMensagem.Enabled = True
                    Else
                        imgMensagem.ToolTip = "Veículo não possui teclado para recebimento de mensagens"
                        imgMensagem.Image = My.Resources.Sem_Mensagem_Grid
                        imgMensagem.Enabled = False
                    End If

                    btnMensagem.Buttons.Clear()
                    btnMensagem.Buttons.Add(imgMensagem)

                    e.RepositoryItem = btnMensagem
                End If
            End If

            If e.Column.Name = "colGR" Then
                If Not gvgrid.GetRowCellValue(e.RowHandle, "IconeGR") Is Nothing Then
                    Dim btnGR As New RepositoryItemButtonEdit()
                    Dim imgGR As New EditorButton

                    btnGR.LookAndFeel.UseDefaultLookAndFeel = False
                    btnGR.LookAndFeel.Style = LookAndFeelStyle.UltraFlat

                    btnGR.TextEditStyle = TextEditStyles.DisableTextEditor

                    imgGR.Kind = ButtonPredefines.Glyph
                    imgGR.Appearance.BackColor = Color.Transparent
                    imgGR.AppearanceDisabled.BackColor = Color.Transparent
                    imgGR.AppearanceHovered.BackColor = Color.Transparent
                    imgGR.AppearancePressed.BackColor = Color.Transparent
                    ' The meaning is the reverse of the alert and message flags: "1" shows the
                    ' disabled "not managed" icon. Any other value enables the button and appends
                    ' the row's NomeGR to the tooltip.
                    If gvgrid.GetRowCellValue(e.RowHandle, "IconeGR").ToString = "1" Then
                        imgGR.ToolTip = "Veículo não gerenciado"
                        imgGR.Image = My.Resources.GR_Nao_Espelhado
                        imgGR.Enabled = False
                    Else
                        imgGR.ToolTip = "Veículo espelhado para " + gvgrid.GetRowCellValue(e.RowHandle, "NomeGR").ToString
                        imgGR.Image = My.Resources.GR_Espelhado
                        imgGR.Enabled = True
                    End If

                    btnGR.Buttons.Clear()
                    btnGR.Buttons.Add(imgGR)

                    e.RepositoryItem = btnGR
                End If
            End If

            If e.Column.Name = "colPicFaixaComunicacao" Then
                If Not gvgrid.GetRowCellValue(e.RowHandle, "FaixaComunicacao") Is Nothing Then
                    Dim btnFaixaComunicacao As New RepositoryItemButtonEdit()
                    Dim imgFaixaComunicacao As New EditorButton

                    btnFaixaComunicacao.LookAndFeel.UseDefaultLookAndFeel = False
                    btnFaixaComunicacao.LookAndFeel.Style = LookAndFeelStyle.UltraFlat

                    btnFaixaComunicacao.TextEditStyle = TextEditStyles.DisableTextEditor

                    imgFaixaComunicacao.Kind = ButtonPredefines.Glyph
                    imgFaixaComunicacao.Appearance.BackColor = Color.Transparent
                    imgFaixaComunicacao.AppearanceDisabled.BackColor = Color.Transparent
                    imgFaixaComunicacao.AppearanceHovered.BackColor = Color.Transparent
                    imgFaixaComunicacao.AppearancePressed.BackColor = Color.Transparent
                    ' Values "1" to "5" pick an image and a tooltip whose minute limits come from
                    ' My.Settings.FaixaComunicacao1 to FaixaComunicacao4, each band starting where
                    ' the previous one ended. For example, with settings 5, 15, 30 and 60, value
                    ' "3" reads "between 15 minutes and 30 minutes". Any other value leaves the
                    ' button with no image or tooltip. Chr(13) puts a line break in the tooltip.
                    Select Case gvgrid.GetRowCellValue(e.RowHandle, "FaixaComunicacao").ToString
                        Case "1"
                            imgFaixaComunicacao.Image = My.Resources.Faixa1
                            ' Band 1 has only an upper limit and band 5 only a lower one, so
                            ' settings 1 and 4 are each used twice across the five texts.
                            imgFaixaComunicacao.ToolTip = "Faixa de Comunicação 1: " & Chr(13) & "Posição enviada até " & My.Settings.FaixaComunicacao1 & " minutos atrás"
                        Case "2"
                            imgFaixaComunicacao.Image = My.Resources.Faixa2
                            imgFaixaComunicacao.ToolTip = "Faixa de Comunicação 2: " & Chr(13) & "Posição enviada entre " & My.Settings.FaixaComunicacao1 & " minutos e " & My.Settings.FaixaComunicacao2 & " minutos atrás"
                        Case "3"
                            imgFaixaComunicacao.Image = My.Resources.Faixa3
                            imgFaixaComunicacao.ToolTip = "Faixa de Comunicação 3: " & Chr(13) & "Posição enviada entre " & My.Settings.FaixaComunicacao2 & " minutos e " & My.Settings.FaixaComunicacao3 & " minutos atrás"
                        Case "4"
                            imgFaixaComunicacao.Image = My.Resources.Faixa4
                            imgFaixaComunicacao.ToolTip = "Faixa de Comunicação 4: " & Chr(13) & "Posição enviada entre " & My.Settings.FaixaComunicacao3 & " minutos e " & My.Settings.FaixaComunicacao4 & " minutos atrás"
                        Case "5"
                            imgFaixaComunicacao.Image = My.Resources.Faixa5
                            imgFaixaComunicacao.ToolTip = "Faixa de Comunicação 5: " & Chr(13) & "Posição enviada acima de " & My.Settings.FaixaComunicacao4 & " minutos atrás"
                    End Select

                    btnFaixaComunicacao.Buttons.Clear()
                    btnFaixaComunicacao.Buttons.Add(imgFaixaComunicacao)

                    e.RepositoryItem = btnFaixaComunicacao
                End If
            End If

            If e.Column.Name = "colBloqueio" Then
                If Not gvgrid.GetRowCellValue(e.RowHandle, "B") Is Nothing Then
                    Dim btnBloqueio As New RepositoryItemButtonEdit()
                    Dim imgBloqueio As New EditorButton()

                    btnBloqueio.LookAndFeel.UseDefaultLookAndFeel = False
                    btnBloqueio.LookAndFeel.Style = LookAndFeelStyle.UltraFlat

                    btnBloqueio.TextEditStyle = TextEditStyles.DisableTextEditor

                    imgBloqueio.Kind = ButtonPredefines.Glyph
                    imgBloqueio.Appearance.BackColor = Color.Transparent
                    imgBloqueio.AppearanceDisabled.BackColor = Color.Transparent
                    imgBloqueio.AppearanceHovered.BackColor = Color.Transparent
                    imgBloqueio.AppearancePressed.BackColor = Color.Transparent
                    ' The value in column B picks one of four images. Only "1" and "3" enable the
                    ' button. Any value outside "0" to "3" leaves the button with no image or
                    ' tooltip.
                    Select Case gvgrid.GetRowCellValue(e.RowHandle, "B").ToString
                        Case "0"
                            imgBloqueio.ToolTip = "Veículo desbloqueado"
                            imgBloqueio.Image = My.Resources.Bloqueio_Grid_Desligado
                            imgBloqueio.Enabled = False
                        Case "1"
                            imgBloqueio.ToolTip = "Veículo bloqueado"
                            imgBloqueio.Image = My.Resources.Bloqueio_Grid_Ligado
                            imgBloqueio.Enabled = True
                        Case "2"
                            imgBloqueio.ToolTip = "Carreta Desengatada"
                            imgBloqueio.Image = My.Resources.corrente_off
                            imgBloqueio.Enabled = False
                        Case "3"
                            imgBloqueio.ToolTip = "Carreta Engatada"
                            imgBloqueio.Image = My.Resources.corrente_on
                            imgBloqueio.Enabled = True
                    End Select

                    btnBloqueio.Buttons.Clear()
                    btnBloqueio.Buttons.Add(imgBloqueio)

                    e.RepositoryItem = btnBloqueio
                End If
            End If

            If e.Column.Name = "colIgnicao" Then
                If Not gvgrid.GetRowCellValue(e.RowHandle, "I") Is Nothing Then
                    Dim btnIgnicao As New RepositoryItemButtonEdit()
                    Dim imgIgnicao As New EditorButton()

                    btnIgnicao.LookAndFeel.UseDefaultLookAndFeel = False
                    btnIgnicao.LookAndFeel.Style = LookAndFeelStyle.UltraFlat

                    btnIgnicao.TextEditStyle = TextEditStyles.DisableTextEditor

                    imgIgnicao.Kind = ButtonPredefines.Glyph
                    imgIgnicao.Appearance.BackColor = Color.Transparent
                    imgIgnicao.AppearanceDisabled.BackColor = Color.Transparent
                    imgIgnicao.AppearanceHovered.BackColor = Color.Transparent
                    imgIgnicao.AppearancePressed.BackColor = Color.Transparent
                    If gvgrid.GetRowCellValue(e.RowHandle, "FlagPortatil").ToString = "0" Then
                        If gvgrid.GetRowCellValue(e.RowHandle, "I").ToString = "1" Then
                            imgIgnicao.ToolTip = "Ignição ligada"
                            imgIgnicao.Image = My.Resources.Ignicao_Ligada
                            imgIgnicao.Enabled = True
                        Else
                            imgIgnicao.ToolTip = "Ignição desligada"
                            imgIgnicao.Image = My.Resources.Ignicao_Desligada
                            imgIgnicao.Enabled = False
                        End If
                    Else
                        ' A code of "10" shows only the percentage. Any other code adds
                        ' "[Carregando]". For example, "10|75" gives "Nível da Bateria: 75%" and
                        ' "11|40" gives "Nível da Bateria: 40% [Carregando]". A string without a
                        ' "|" leaves the button with no image or tooltip.
                        Dim arrayBateria() As String = gvgrid.GetRowCellValue(e.RowHandle, "I").ToString.Split("|"c)
                        If arrayBateria.Length > 1 Then
                            If arrayBateria(0) = "10" Then
                                imgIgnicao.ToolTip = "Nível da Bateria: " + arrayBateria(1) + "%"
                            Else
                                imgIgnicao.ToolTip = "Nível da Bateria: " + arrayBateria(1) + "% [Carregando]"
                            End If
                            ' The image comes from the row's NomeImagemBateria with ".png"
                            ' removed, matched by name to a resource. An unknown name gives no
                            ' image, but the button is still enabled so the tooltip shows.
                            Select Case gvgrid.GetRowCellValue(e.RowHandle, "NomeImagemBateria").ToString.Replace(".png", "")
                                Case "bateria_vazia"
                                    imgIgnicao.Image = My.Resources.bateria_vazia
                                Case "bateria_vazia_carregando"
                                    imgIgnicao.Image = My.Resources.bateria_vazia_carregando
                                Case "bateria_vermelha"
                                    imgIgnicao.Image = My.Resources.bateria_vermelha
                                Case "bateria_vermelha_carregando"
                                    imgIgnicao.Image = My.Resources.bateria_vermelha_carregando
                                Case "bateria_laranja"
                                    imgIgnicao.Image = My.Resources.bateria_laranja
                                Case "bateria_laranja_carregando"
                                    imgIgnicao.Image = My.Resources.bateria_laranja_carregando
                                Case "bateria_amarela"
                                    imgIgnicao.Image = My.Resources.bateria_amarela
                                Case "bateria_amarela_carregando"
                                    imgIgnicao.Image = My.Resources.bateria_amarela_carregando
                                Case "bateria_verde"
                                    imgIgnicao.Image = My.Resources.bateria_verde
                                Case "bateria_verde_carregando"
                                    imgIgnicao.Image = My.Resources.bateria_verde_carregando
                                Case Else
                                    imgIgnicao.Image = Nothing
                            End Select
                            imgIgnicao.Enabled = True
                        End If
                    End If

                    btnIgnicao.Buttons.Clear()
                    btnIgnicao.Buttons.Add(imgIgnicao)

                    e.RepositoryItem = btnIgnicao
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Allows the context menu only on data cells. Right-clicks on headers, empty space or the auto
    ''' filter row set e.Allow = False, so no menu appears there.
    ''' </summary>
    Private Sub grdVeiculo_PopupMenuShowing(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs) Handles grdVeiculo.PopupMenuShowing
        If e.HitInfo.InRowCell AndAlso e.HitInfo.RowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            Dim drwVeiculoMenu As DataRow = Me.grdVeiculo.GetDataRow(e.HitInfo.RowHandle)
            ' A Financeiro value below 2, such as 0 or 1, loads the vehicle submenu. A value of 2
            ' or more shows the warning instead, unless FlagUsuarioInterno is True. On that path
            ' CarregaSubMenu is not called, so the vehicle commands are not added. CInt needs a
            ' numeric cell here.
            If CInt(drwVeiculoMenu("Financeiro")) < 2 OrElse FlagUsuarioInterno Then
                CarregaSubMenu(e.Menu, False)
            Else
                MessageBox.Show("Este veículo possui pendência financeira e o acesso ao menu foi desabilitado.", "Pendência Financeira", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            e.Allow = False
        End If
    End Sub

    Private Sub grdVeiculo_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles grdVeiculo.SelectionChanged
        ' When blnGeraEvento is False, selection changes leave the map points as they are. The
        ' flag must be True again before selections update the map.
        If blnGeraEvento Then
            AtualizaPontosMapa()
        End If
    End Sub

    ''' <summary>
    ''' Shared by the picture and its counter label. It opens a new non-modal list window on each
    ''' click, and only when intQtdeAlerta is above zero, so a zero count ignores the click. The
    ''' first PassaDados argument is False here and True in picMensagem_Click, and that is the only
    ''' difference between the two windows opened.
    ''' </summary>
    Private Sub picAlerta_Click(sender As System.Object, e As System.EventArgs) Handles picAlerta.Click, lblQtdeAlerta.Click
        If intQtdeAlerta > 0 Then
            Dim frmAlerta As New frmListaAlertasMensagens

            frmAlerta.PassaDados(False, "0", "0", "", False)
            frmAlerta.Show()
        End If
    End Sub

    Private Sub picMensagem_Click(sender As System.Object, e As System.EventArgs) Handles picMensagem.Click, lblQtdeMensagem.Click
        ' Same as picAlerta_Click but gated on intQtdeMensagem and passes True as the first
        ' PassaDados argument. Each click with a count above zero opens another window.
        If intQtdeMensagem > 0 Then
            Dim frmMensagem As New frmListaAlertasMensagens

            frmMensagem.PassaDados(True, "0", "0", "", False)
            frmMensagem.Show()
        End If
    End Sub
#End Region

End Class
