''' <summary>
''' Shows the current user's vehicles for telemetry and GPS in a grid, and sends a telemetry
''' configuration command for the device in a clicked row. Load runs access control and sets the
''' Portuguese grid localizer. Shown and Atualizar both reload the grid through CarregaGrid. A row
''' click reads the focused row's Modelo and idEquipamento cells and sends the command only for an
''' exact "S300 Plus" model.
''' </summary>
Public Class frmEmbarcarTelemetriaGPS
    Inherits frmMatrizConsulta

    Private Sub frmEmbarcarTelemetriaGPS_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call ControleAcesso(Me.Text, strIPExterno, idUsuario)
        DevExpress.XtraEditors.Controls.Localizer.Active = New PTBR_Localizer()
    End Sub

    Private Sub frmEmbarcarTelemetriaGPS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Call CarregaGrid()
    End Sub

    Private Sub grdConsulta_Resize(sender As Object, e As EventArgs) Handles grdConsulta.Resize
        ' Centres the progress panel over the grid; for example, a 500-wide grid and a 200-wide
        ' panel give Left 150.
        pgpProgresso.Left = (grdConsulta.Width - pgpProgresso.Width) / 2
        pgpProgresso.Top = (grdConsulta.Height - pgpProgresso.Height) / 2
    End Sub

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs)
        Process.Start("https://www.vendor.example")
    End Sub

    Private Sub CarregaGrid()
        pgpProgresso.Visible = True
        ' Lets the panel paint before the Fill call blocks the UI thread.
        Application.DoEvents()

        ' EndUpdate sits in Finally so that grid redraw resumes and the panel hides even if Fill
        ' throws.
        grdConsulta.BeginUpdate()
        Try

            Dim objDados As New dsOperTelemetriaGPSRetornaVeiculos.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridDataTable

            Me.Qry_Dalredex_Cadastro_TelemetriaGPS_RetornaGridTableAdapter.Fill(objDados, CLng(idUsuario))

            grdConsulta.DataSource = objDados

            For Each c As DevExpress.XtraGrid.Columns.GridColumn In grdRegistro.Columns

                If c.ColumnType.FullName = "System.DateTime" Then
                    c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                    c.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm:ss"
                End If

                ' Leaves only the EmbarcarTelemetria column editable.
                If c.Name <> "EmbarcarTelemetria" Then
                    c.OptionsColumn.AllowEdit = False
                End If
            Next

            ' Auto width is switched off first so that BestFitColumns can size columns to their
            ' content.
            grdRegistro.OptionsView.ColumnAutoWidth = False
            grdRegistro.BestFitColumns()

        Finally
            grdConsulta.EndUpdate()
            pgpProgresso.Visible = False
        End Try
    End Sub

    Public Overrides Sub Atualizar()
        Call CarregaGrid()
    End Sub

    ''' <summary>
    ''' Fires on any row click and acts on the focused row.
    ''' </summary>
    Private Sub btnEmbarcar_Click(sender As Object, e As EventArgs) Handles grdRegistro.RowClick
        Dim strModelo As String = ""

        Try

            ' If there is no focused row or the cell is null, this throws and the click is ignored
            ' silently.
            strModelo = grdRegistro.GetFocusedRowCellValue("Modelo").ToString

        Catch ex As Exception
            Exit Sub
        End Try

        ' The comparison is exact and case-sensitive.
        If strModelo <> "S300 Plus" Then
            MessageBox.Show("O veículo não possui um equipamento compatível com estes recursos!", "Embarcar Telemetria", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Telemetry and GPS odometer switched on, sent by GPRS (priority "3"); the reply is shown
        ' as it comes.
        Dim objCommandManager As New command_manager.Command_Manager
        objCommandManager.Proxy = RetornaProxy()
        MessageBox.Show(objCommandManager.EnviaConfiguracaoTelemetriaGPS(Usuario, SenhaUsuario, grdRegistro.GetFocusedRowCellValue("idEquipamento").ToString, "1", "1", "3"), "Embarcar Telemetria", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Function FormataXML(strXML As String) As String
        ' Replaces every "|" with a double quote, so a|b| becomes a"b".
        strXML = Replace(strXML, "|", ChrW(34), 1, -1, CompareMethod.Text)
        Return strXML
    End Function
End Class
