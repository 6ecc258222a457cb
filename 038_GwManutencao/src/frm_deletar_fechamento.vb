' Lets a user list a store's cash closings in a date range, delete the checked ones from a fixed
' set of tables, and open a separate form to edit a single closing. The constructor fills the
' company combo, resets the date filters and builds four grid columns, and ConsultarFechamentos
' then fills the grid from the checked company and dates. DeletarFechamento drives a delete in
' this order: confirmation, an optional BackupFechamento, one DeletarFechamentosBD call per
' checked row, then a new query with the same filters. Toolbar buttons and function keys call the
' same public methods, and PrgLoad feeds the progress panel during backups and deletes.
Imports CytaRio

Public Class frm_deletar_fechamento

    'DECLARAÇÃO DE VARIÁVEIS GLOBAIS
    Private util As New Funcoes
    ''' <summary>
    ''' Supplies the company list for the combo; ObterDadosLicenca is called on it before
    ''' ListagemEmpresas is read.
    ''' </summary>
    Private licenca As New GwLicenca.Gw.Licenca
    ''' <summary>
    ''' Its Abertura member returns the closings that are bound to the grid.
    ''' </summary>
    Private vendas As New TorvaBex.Vendas
    Private dtdados As New DataTable
    Private idLojaSelecionada As Integer = 0
    Private numeroFechamento As String = ""
    Private dataBase As String = ""

    ''' <summary>
    ''' The company combo and dates are loaded before the grid columns are built, and NovaConsulta
    ''' clears the grid's DataSource, so no rows are bound yet when CriarGrid adds its columns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        NovoFormLoad()
        CriarGrid()
    End Sub

    Public Sub NovoFormLoad()
        CarregaEmpresa()
        NovaConsulta()
    End Sub

    Public Sub CriarGrid()
        Try
            ' Only this first column passes limparGrid True and turns on the footer with a Count
            ' summary; the three calls after it pass False.
            util.CriaColunaGridAtivo(New cls_configuracao_grid With {
                 .grdControl = grdControlDeletarFechamento,
                 .grdView = grdViewDeletarFechamento,
                 .limparGrid = True,
                 .captionDaColuna = "Nº Fechamento",
                 .nomeCampoTabela = "numero_fechamento",
                 .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                 .exibirCampoAgrupamento = False,
                 .exibirRodape = True,
                 .habilitaSomaDaColuna = True,
                 .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                 .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}
             })
            util.CriaColunaGridAtivo(New cls_configuracao_grid With {
                     .grdControl = grdControlDeletarFechamento,
                     .grdView = grdViewDeletarFechamento,
                    .limparGrid = False,
                     .captionDaColuna = "Data Abertura",
                     .nomeCampoTabela = "datahoraabertura",
                     .tipoColuna = DevExpress.Utils.FormatType.Custom,
                     .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}
            })
            util.CriaColunaGridAtivo(New cls_configuracao_grid With {
                     .grdControl = grdControlDeletarFechamento,
                     .grdView = grdViewDeletarFechamento,
                    .limparGrid = False,
                     .captionDaColuna = "Data Fechamento",
                     .nomeCampoTabela = "datahorafechamento",
                     .tipoCalculo = DevExpress.Data.SummaryItemType.Count,
                     .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}
            })
            util.CriaColunaGridAtivo(New cls_configuracao_grid With {
                     .grdControl = grdControlDeletarFechamento,
                     .grdView = grdViewDeletarFechamento,
                    .limparGrid = False,
                     .captionDaColuna = "Operador",
                     .nomeCampoTabela = "nome_operador",
                     .tipoColuna = DevExpress.Utils.FormatType.None,
                     .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha With {.tamanhoFonte = 12}
            })
            ' Checkbox selection lets GetSelectedRows in DeletarFechamento return several row
            ' handles, while AbrirAlterarFechamento accepts exactly one.
            grdViewDeletarFechamento.OptionsSelection.MultiSelect = True
            grdViewDeletarFechamento.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Catch ex As Exception
            util.GravaErroGeral(ex, ModuloSistema.manutencao, True)
        End Try
    End Sub

    Public Sub CarregaEmpresa()
        Try
            licenca.ObterDadosLicenca()
            cboEmpresa.Properties.DataSource = licenca.ListagemEmpresas()
            ' With idloja as the value member, cboEmpresa.EditValue holds the store id that
            ' ConsultarFechamentos passes to the listing, while the user sees and types the
            ' fantasia name.
            cboEmpresa.Properties.ValueMember = "idloja"
            cboEmpresa.Properties.DisplayMember = "fantasia"
            cboEmpresa.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            cboEmpresa.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
            cboEmpresa.Properties.AutoSearchColumnIndex = 1
        Catch err As Exception
            util.GravaErroGeral(err, ModuloSistema.manutencao, True)
        End Try
    End Sub

    Public Sub NovaConsulta()
        Try
            ' Both dates reset to today, so a query right after a reset covers one day; the chosen
            ' company is kept and the grid is emptied.
            cboDateInicial.EditValue = Date.Now
            cboDateFinal.EditValue = Date.Now
            cboEmpresa.Focus()
            grdControlDeletarFechamento.DataSource = Nothing
        Catch err As Exception
            util.GravaErroGeral(err, ModuloSistema.manutencao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure: company, start date, end date, then
    ''' range. Equal dates pass, so start and end on the same day is valid; only a start after the
    ''' end is rejected.
    ''' </summary>
    Public Sub ConsultarFechamentos()
        Try
            ' EditValue is Nothing until a company is picked, and IsNullOrEmpty treats that as
            ' empty.
            If String.IsNullOrEmpty(cboEmpresa.EditValue) Then
                MessageBox.Show("Selecione a empresa!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboEmpresa.Focus()
                Exit Sub
            End If
            If Not IsDate(cboDateInicial.EditValue) Then
                MessageBox.Show("Data inicial Inválida!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Not IsDate(cboDateFinal.EditValue) Then
                MessageBox.Show("Data final Inválida!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If CDate(cboDateInicial.EditValue) > CDate(cboDateFinal.EditValue) Then
                MessageBox.Show("Data inicial a data final!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cboDateInicial.Focus()
                Exit Sub
            End If
            ' The raw EditValues go straight to the listing. The grid columns bind by the field
            ' names numero_fechamento, datahoraabertura, datahorafechamento and nome_operador, and
            ' DeletarFechamento later reads idloja and numero_fechamento from the same rows.
            grdControlDeletarFechamento.DataSource = vendas.Abertura.GetListagemFechamentos(cboEmpresa.EditValue, cboDateInicial.EditValue, cboDateFinal.EditValue)
            grdViewDeletarFechamento.BestFitColumns()
        Catch err As Exception
            util.GravaErroGeral(err, ModuloSistema.manutencao, True)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the grid is empty. After the user confirms (the default button is No), the
    ''' form is disabled, an optional backup runs, and each checked row is deleted through
    ''' DeletarFechamentosBD. A failed row sets falhou but does not stop the others. The grid is
    ''' then queried again, so deleted closings disappear, and the form is enabled again.
    ''' </summary>
    Public Sub DeletarFechamento()
        If grdViewDeletarFechamento.RowCount > 0 Then
            Dim regras() As Integer = grdViewDeletarFechamento.GetSelectedRows
            If regras.Length > 0 Then
                If MessageBox.Show("Você confirma a exclusão deste(s) fechamento(s)!", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' A disabled form takes no user input, so the DoEvents calls in
                    ' BackupFechamento and DeletarFechamentosBD can repaint the window without the
                    ' user starting another action.
                    Me.Enabled = False
                    If MessageBox.Show("Deseja realizar o backup das tabelas afetadas?", "GW", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' A failed backup cancels the whole deletion before any row is touched;
                        ' answering No to the backup skips it and goes straight to deleting.
                        If Not BackupFechamento() Then
                            PrgAguarde.Visible = False
                            Me.Enabled = True
                            Exit Sub
                        End If
                    End If
                    Dim falhou As Boolean = False
                    For i As Long = 0 To regras.Length - 1
                        Dim dataRow As DataRow = grdViewDeletarFechamento.GetDataRow(regras(i))
                        If grdViewDeletarFechamento.IsValidRowHandle(i) Then
                            If Not IsNothing(dataRow) Then
                                ' DeletarFechamentosBD returns False when it caught an exception;
                                ' that marks the batch as partly failed and the loop moves on to
                                ' the next row.
                                If Equals(DeletarFechamentosBD(dataRow("idloja"), dataRow("numero_fechamento")), False) Then falhou = True
                            End If
                        End If
                    Next
                    PrgAguarde.Visible = False
                    If falhou Then
                        MessageBox.Show("Exclusão não concluída para todos os fechamentos!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("Exclusão concluída com sucesso!")
                    End If
                    ' The new query uses the company and dates still in the filters, so the grid
                    ' shows what remains after the deletes.
                    ConsultarFechamentos()
                    Me.Enabled = True
                End If
            Else
                MessageBox.Show("Necessário selecionar pelo menos 1 fechamento", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so this instance keeps its loaded company list; the filters and
    ''' grid are reset first.
    ''' </summary>
    Public Sub Fechar()
        NovaConsulta()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Both parameters are untyped. The first becomes the panel's description under the fixed
    ''' caption and the second sets its visibility. DeletarFechamentosBD calls it once per table to
    ''' show progress.
    ''' </summary>
    Public Sub PrgLoad(stgDescricao, ByVal Prbvisible)
        PrgAguarde.Visible = Prbvisible
        PrgAguarde.Caption = "Por favor aguarde!"
        PrgAguarde.Description = stgDescricao
    End Sub

    ''' <summary>
    ''' Opens the edit form only when exactly one row is checked. An empty grid does nothing, and
    ''' zero or several checked rows show an error.
    ''' </summary>
    Public Sub AbrirAlterarFechamento()
        Dim frm As New frm_alterar_fechamento
        If Me.grdViewDeletarFechamento.RowCount > 0 Then
            Dim regras() As Integer = Me.grdViewDeletarFechamento.GetSelectedRows
            If regras.Length = 1 Then
                Me.Enabled = False
                Dim dataRow As DataRow = Me.grdViewDeletarFechamento.GetDataRow(regras.GetValue(0))
                Try
                    If IsNothing(My.Forms.frm_alterar_fechamento) Then
                        My.Forms.frm_alterar_fechamento = New frm_alterar_fechamento
                    End If
                    '===========================PARSANDO AS VARIÁVEIS PARA O PRÓXIMO FORMULÁRIO=========================================
                    My.Forms.frm_alterar_fechamento.labelidLoja.Text = dataRow("idloja")
                    ' The chosen store id and closing number are handed over through the edit
                    ' form's label texts. ShowDialog is modal, so this method waits here until
                    ' that form closes.
                    My.Forms.frm_alterar_fechamento.labelFechamento.Text = dataRow("numero_fechamento")
                    My.Forms.frm_alterar_fechamento.ShowDialog()
                Catch ex As Exception
                    ' Errors here go to funcoesLocais.GravaErros, not to the util.GravaErroGeral
                    ' used elsewhere in this form.
                    funcoesLocais.GravaErros(ex)
                End Try
            Else
                MessageBox.Show("Selecione 1 fechamento!", "GW", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes one closing from every table in arrTabelas. Returns Nothing without deleting when
    ''' either argument is not numeric, True after every table's delete has been sent, and False if
    ''' any step throws. The parameter numeroFechamento shadows the field of the same name.
    ''' </summary>
    Public Function DeletarFechamentosBD(ByVal idloja, ByVal numeroFechamento)
        Try
            If Not IsNumeric(idloja) OrElse Not IsNumeric(numeroFechamento) Then
                Return Nothing
            End If
            ' Each row pairs a table with the column that holds the closing number there. The
            ' column name differs between tables (numero_fechamento, numero_abertura,
            ' numero_abertura_caixa), so a new table must be added with its own column.
            Dim arrTabelas As String(,) = {
            {"gw_abertura_caixa", "numero_fechamento"},
            {"gw_numeropessoas", "numero_fechamento"},
            {"gw_fechadas_mesas", "numero_abertura"},
            {"gw_trans_mesas", "numero_abertura"},
            {"gw_troco", "numero_abertura"},
            {"gw_penduras", "numero_abertura"},
            {"gw_mesa_reaberta", "numero_abertura"},
            {"gw_pagamento_caixa", "numero_abertura"},
            {"gw_desconto_produto", "numero_abertura"},
            {"gw_troco_extra", "numero_abertura"},
            {"gw_controle_repique", "numero_abertura"},
            {"gw_produtos_excluidos", "numero_abertura"},
            {"gw_vendas_acumulado", "numero_abertura_caixa"},
            {"gw_caixa_detalha_acumulado", "numero_fechamento"},
            {"gw_preconciliacao", "numero_abertura"}
        }
            ' GetUpperBound(0) is the last row index, so all 15 pairs are visited in listed order.
            ' An exception stops the loop at that table, later tables are not reached, and the
            ' function returns False.
            For i = 0 To arrTabelas.GetUpperBound(0)
                PrgLoad("Atualizando registros da tabela " & arrTabelas(i, 0) & "...", True)
                ' DoEvents lets the progress panel repaint with the current table name between
                ' deletes.
                Application.DoEvents()
                ' Both values are inserted as CLng numbers, so for idloja 3 and closing 120 on
                ' gw_troco the text is: delete from gw_troco where idloja=3 and numero_abertura=
                ' 120. CLng rounds a numeric string with decimals, so "120.6" becomes 121.
                Dim strSql As Object = "delete from " & arrTabelas(i, 0) & " where idloja=" & CLng(idloja) & " and " & arrTabelas(i, 1) & "= " & CLng(numeroFechamento)
                utilitarios.RealizaConecaoMysqlDataTable(strSql, TipoConexaoBancoDados.Local, "", "evrafen")
            Next
            Return True
        Catch ex As Exception
            util.GravaErroGeral(ex, ModuloSistema.manutencao, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Dumps each table to its own file under Backup Manual before a delete. Each file name's
    ''' timestamp comes from its own Date.Now call, so a run that crosses a minute boundary gives
    ''' later files the next minute. Any exception stops the remaining backups and returns False,
    ''' which makes DeletarFechamento cancel.
    ''' </summary>
    Public Function BackupFechamento()
        Try
            PrgLoad("REALIZANDO BACKUP", True)
            Application.DoEvents()
            ' Day, month and year, then hour and minute, are joined zero-padded.
            utilitarios.BackupIndividualTabela("gw_abertura_caixa", "Backup Manual\Backup gw_abertura_caixa Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            ' The backup set also includes gw_caixa_detalha, gw_historico_estoque and
            ' gw_produto_mov_insumos, which DeletarFechamentosBD does not delete from.
            utilitarios.BackupIndividualTabela("gw_caixa_detalha", "Backup Manual\Backup gw_caixa_detalha Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_vendas_acumulado", "Backup Manual\Backup gw_vendas_acumulado Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_penduras", "Backup Manual\Backup gw_penduras Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_numeropessoas", "Backup Manual\Backup gw_numeropessoas Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_historico_estoque", "Backup Manual\Backup gw_historico_estoque Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_produto_mov_insumos", "Backup Manual\Backup gw_produto_mov_insumos Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_fechadas_mesas", "Backup Manual\Backup gw_fechadas_mesas Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_trans_mesas", "Backup Manual\Backup gw_trans_mesas Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_troco", "Backup Manual\Backup gw_troco Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_mesa_reaberta", "Backup Manual\Backup gw_mesa_reaberta Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_pagamento_caixa", "Backup Manual\Backup gw_pagamento_caixa Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_desconto_produto", "Backup Manual\Backup gw_desconto_produto Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_troco_extra", "Backup Manual\Backup gw_troco_extra Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_controle_repique", "Backup Manual\Backup gw_controle_repique Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_produtos_excluidos", "Backup Manual\Backup gw_produtos_excluidos Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_caixa_detalha_acumulado", "Backup Manual\Backup gw_caixa_detalha_acumulado Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            utilitarios.BackupIndividualTabela("gw_preconciliacao", "Backup Manual\Backup gw_preconciliacao Delete Fechamento" & Date.Now.ToString("ddMMyyyy HHmm", System.Globalization.CultureInfo.InvariantCulture))
            ' The progress panel stays visible on success; DeletarFechamento keeps it shown
            ' through the delete loop and hides it afterwards.
            Return True
        Catch ex As Exception
            util.GravaErroGeral(ex, ModuloSistema.manutencao, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each key is tested on its own, not as an alternative: Esc closes, F3 resets the filters, F5
    ''' runs the query, F9 opens the edit form, and F11 deletes the checked closings.
    ''' </summary>
    Private Sub frm_deletar_fechamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Fechar()
        End If
        If e.KeyCode = Keys.F3 Then
            NovaConsulta()
        End If
        If e.KeyCode = Keys.F5 Then
            ConsultarFechamentos()
        End If
        If e.KeyCode = Keys.F9 Then
            AbrirAlterarFechamento()
        End If
        If e.KeyCode = Keys.F11 Then
            DeletarFechamento()
        End If
    End Sub

    'BRN DE CONSULTAR 
    Private Sub btnConsultar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConsultar.ItemClick
        ConsultarFechamentos()
    End Sub

    'BTN DE FECHAR
    Private Sub btnFechar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFechar.ItemClick
        Fechar()
    End Sub

    Private Sub btnDeletar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDeletar.ItemClick
        DeletarFechamento()
    End Sub

    Private Sub btnNewConsulta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNewConsulta.ItemClick
        NovaConsulta()
    End Sub

    ''' <summary>
    ''' Enter in the end-date field runs the query, so the usual flow is company, start date, end
    ''' date, then Enter.
    ''' </summary>
    Private Sub cboDateFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles cboDateFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultarFechamentos()
        End If
    End Sub

    Private Sub btn_alterar_fechamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn_alterar_fechamento.ItemClick
        AbrirAlterarFechamento()
    End Sub
End Class
