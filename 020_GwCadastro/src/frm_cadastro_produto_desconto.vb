' Maintains product discount groups, each with a description and a percentage, that are either
' flagged to apply to all (chkAplicarTodos) or hold a list of subgroups. Every data call goes
' through one shared cadastros.Produtos.Desconto object. Its properties (IdLoja, IdReferencia,
' DescricaoGrupo, SubGrupo, Porcentagem) must be set before each call, so grid clicks, the
' description lookup, Gravar and Excluir pass state to each other through it. The screen moves
' between CANCELAR, INSERIR and ALTERAR modes via AcoesBotoesFormulario, and every mode change
' ends in a permission check. Option Compare Text makes the string comparisons below
' case-insensitive.
Option Compare Text

Imports GwEnum
Imports GwCadastro.Enumeradores
Imports GwLicenca.Gw
Imports DevExpress.Utils

''' <summary>
''' Nothing inside the class assigns the public fields. IdLojaCadastro, the operator name and code,
''' and the Perfil flags must be set before the form is shown, because NovoFormLoad and the logs
''' read them immediately.
''' </summary>
Public Class frm_cadastro_produto_desconto
    Private utilitarios As New CytaRio.Funcoes
    Private cadastros As New GwCadastro.Operacoes
    Private licenca As New GwLicenca.Gw.Licenca
    Public IdLojaCadastro As Integer = 0
    Public NomeOperadorLogado As String = ""
    Public CodigoOperadorLogado As Integer = 0
    ''' <summary>
    ''' The Perfil flags are read only by VerificaPermissoes, which can switch off buttons that the
    ''' current mode enabled but never switches any on.
    ''' </summary>
    Public PerfilGravar As Boolean = False
    Public PerfilEditar As Boolean = False
    Public PerfilExcluir As Boolean = False
    'Verifica se é um registro novo
    Private acaoFormulario As OperacoesFormularioEnum
    Private codigoReferenciaSelecionada As Integer = 0

    ''' <summary>
    ''' Grid columns are built once per instance here, before NovoFormLoad binds any data.
    ''' </summary>
    Sub New()
        ' Esta chamada é requerida pelo designer.
        InitializeComponent()
        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        CriaColunasGrid()
    End Sub

    ''' <summary>
    ''' The order matters. License data must load before anything reads licenca.Cliente(0).
    ''' LimparCampos then reloads the discount grid, and HabilitarCampos enables the combo because
    ''' the box was just cleared. The switch to CANCELAR comes last so it disables what
    ''' HabilitarCampos enabled.
    ''' </summary>
    Public Sub NovoFormLoad()
        Try
            'Verifica os dados da empresa
            licenca.ObterDadosLicenca()
            ' On failure it returns before logging the access, leaving the controls in whatever
            ' state they already had.
            If Not licenca.AlteraDadosEmpresa(Me.IdLojaCadastro) Then
                MsgBox("Erro! Não foi possível obter dados da loja selecionada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            GravarLog("O operador " & NomeOperadorLogado & " acessou a tela de Cadastro de Descontos.", OperacoesFormularioEnum.ACESSO)

            'Exibe o Nome da empresa na barra de status
            lblEmpresa.Caption = licenca.Cliente(0).DadosFiscais.Fantasia
            LimparCampos(True)
            'Carrega Grupos e subgrupos de produtos
            CarregarComboSubGrupo()
            'Habilita campos
            HabilitarCampos()
            'Bloqueia campos
            AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by Escape, the Voltar button and the FormClosing handler. Answering No leaves the
    ''' form visible and logs nothing; Yes logs the exit and hides the form.
    ''' </summary>
    Public Sub Fechar()
        Try
            If Me.Visible Then
                'Verifica se quer fechar
                If MsgBox("Deseja sair?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    GravarLog("O operador " & NomeOperadorLogado & " fechou a tela de Cadastro de Descontos.", OperacoesFormularioEnum.SAIDA)
                    Me.Hide()
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    Public Sub CriaColunasGrid()
        Try
            'Grid de Descontos
            utilitarios.CriaColunaGridGeral(grdViewDescontos, grdControlDescontos, True, "id", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0.0R, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewDescontos, grdControlDescontos, False, "descricao", "Descrição", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewDescontos, grdControlDescontos, False, "porcentagem", "Porcentagem", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewDescontos, grdControlDescontos, False, "data_atualizacao", "Data", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewDescontos, grdControlDescontos, False, "nome_operador", "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewDescontos, grdControlDescontos, False, "todos", "Aplicado Em", FormatType.None, False, True, "", False, False, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            ' Columns are fitted to their headers here; CarregaGridDescontos fits them again once
            ' data arrives.
            grdViewDescontos.BestFitColumns()
            'Grid de Subgrupo
            utilitarios.CriaColunaGridGeral(grdViewSubgrupo, grdControlSubgrupo, True, "id", "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0.0R, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewSubgrupo, grdControlSubgrupo, False, "subgrupo", "Subgrupo", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewSubgrupo, grdControlSubgrupo, False, "porcentagem", "Porcentagem", FormatType.None, False, True, "", False, True, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            utilitarios.CriaColunaGridGeral(grdViewSubgrupo, grdControlSubgrupo, False, "id_referencia", "Código Referencia", FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0.0R, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewSubgrupo.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Needs only IdLoja on the shared object. Clearing DataSource first makes the grid rebind even
    ''' when the same table instance comes back. LimparCampos calls this, so every clear also
    ''' reloads the list.
    ''' </summary>
    Public Sub CarregaGridDescontos()
        Try
            cadastros.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            'Carrega a lista de Grupos de Descontos
            grdControlDescontos.DataSource = Nothing
            grdControlDescontos.DataSource = (cadastros.Produtos.Desconto.CarregaListagemGruposDesconto(False))
            grdViewDescontos.BestFitColumns()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' IdReferencia and DescricaoGrupo stay on the shared object after this, and later calls such
    ''' as Excluir use them. If the load returns False, the subgroup grid stays empty because it was
    ''' cleared first. The history grid is reloaded in every case.
    ''' </summary>
    Public Sub CarregaGridSubGrupo(idDesconto As Integer, descricaoGrupo As String)
        Try
            'Carrega a lista de subgrupos do grupo de desconto
            grdControlSubgrupo.DataSource = Nothing
            cadastros.Produtos.Desconto.IdReferencia = idDesconto
            cadastros.Produtos.Desconto.DescricaoGrupo = descricaoGrupo

            If cadastros.Produtos.Desconto.CarregaListaDeSubgruposDentroDoGrupoDesconto Then
                grdControlSubgrupo.DataSource = cadastros.Produtos.Desconto.DtDadosSubgrupoNoDesconto
            End If
            'Carrega o histórico
            CarregaGridHistorico(idDesconto)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Points cadastros.Log at this store, the discount sector and one reference id, then binds
    ''' whatever GerarLog returns. These properties remain on the shared Log object afterwards.
    ''' </summary>
    Public Sub CarregaGridHistorico(idReferencia As Integer)
        Try
            cadastros.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastros.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_DESCONTOS
            cadastros.Log.CodigoReferencia = idReferencia

            grdControlHistoricoExcluido.DataSource = Nothing
            grdControlHistoricoExcluido.DataSource = cadastros.Log.GerarLog(False, False)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The item list is cleared before AddRange, so repeated calls replace the subgroups instead of
    ''' appending duplicates.
    ''' </summary>
    Public Sub CarregarComboSubGrupo()
        Try
            cadastros.Produtos.GrupoSubgrupo.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastros.Produtos.GrupoSubgrupo.CarregaGrupoSubGrupoParaSelecao(True, False)

            cmbSubgrupo.Properties.Items.Clear()
            cmbSubgrupo.Properties.Items.AddRange(cadastros.Produtos.GrupoSubgrupo.ListaGrupoSubgrupo)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The Enabled guard makes F5, Enter in the percentage box and the button all obey the current
    ''' mode and VerificaPermissoes. After validation the fields are copied to the shared object and
    ''' the group is saved. A subgroup entry is then saved unless apply-all is checked, and all log
    ''' entries of one save share a single transaction code.
    ''' </summary>
    Public Sub Gravar()
        Try
            If Not Me.btnGravar.Enabled Then Exit Sub
            Dim idReferencia As Integer = 0
            Dim codigoTransacao As Integer = 0
            'Verifica se o campo está preenchido
            If txtDescricao.Text = "" Then
                MsgBox("Preencha uma descrição para o grupo de desconto!", MsgBoxStyle.Exclamation, "Gw")
                txtDescricao.Focus()
                Exit Sub
            End If
            'Verifica se o subgrupo foi selecionado
            If cmbSubgrupo.Enabled Then
                If cmbSubgrupo.Text = "" Then
                    MsgBox("Selecione um Subgrupo para aplicar o desconto!", MsgBoxStyle.Exclamation, "Gw")
                    cmbSubgrupo.Focus()
                    Exit Sub
                End If
            End If
            'Verifica se o campo é um numero valido
            If IsNumeric(txtPercentualDesconto.Text) = False Then
                MsgBox("Digite um valor valido para a porcentagem de desconto!", MsgBoxStyle.Exclamation, "Gw")
                txtPercentualDesconto.Focus()
                Exit Sub
            End If
            'Verifica se o desconto é maior que 0
            If txtPercentualDesconto.Text <= 0 Then
                MsgBox("O valor de porcentagem de desconto deve se maior que 0!", MsgBoxStyle.Exclamation, "Gw")
                txtPercentualDesconto.Focus()
                Exit Sub
            End If

            'Caso tenha sido selecionado o subgrupo, adiciona o valor para ser gravado
            cadastros.Produtos.Desconto.SubGrupo = cmbSubgrupo.Text
            cadastros.Produtos.Desconto.Porcentagem = txtPercentualDesconto.Text
            cadastros.Produtos.Desconto.AplicaTodos = chkAplicarTodos.Checked
            cadastros.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            ' The description is stored without accents, and Excluir and AlteraEstadoDoFormulario
            ' apply the same RemoveAcentuacao call before their lookups, so typed text matches
            ' saved groups.
            cadastros.Produtos.Desconto.DescricaoGrupo = utilitarios.RemoveAcentuacao(txtDescricao.Text, False, True, 0L, False, False, False, False, False)
            cadastros.Produtos.Desconto.CodigoOperadorLogado = CodigoOperadorLogado
            cadastros.Produtos.Desconto.NomeOperadorLogado = NomeOperadorLogado

            'verifica se já existe desconto com este nome
            If cadastros.Produtos.Desconto.VerificaSeJaExisteDescontoComAquelaDescricao(False) Then
                'Verifica se já possui o subgrupo inserido, caso sim, pergunta se deseja alterar a porcentagem
                If cmbSubgrupo.Enabled = True Then
                    ' The check queries with the IdReferencia already on the shared object, which
                    ' is the group last clicked or saved, together with the description just set.
                    ' It assigns SubGrupo itself.
                    If VerificaSubgrupoExisteNoDesconto() Then
                        ' The lookup loads the stored row onto the shared object, including
                        ' Porcentagem, as ObtemDadosDasGrids relies on. The typed percentage is
                        ' therefore put back before saving.
                        cadastros.Produtos.Desconto.Porcentagem = txtPercentualDesconto.Text
                        If MessageBox.Show("Subgrupo já cadastrado nesse grupo de desconto! Deseja editar subgrupo?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                            ' Declining reloads the focused rows. The discount row restores the
                            ' group fields, then the subgroup row restores the subgroup and its
                            ' stored percentage, discarding what was typed.
                            ObtemDadosDasGrids(grdViewDescontos)
                            ObtemDadosDasGrids(grdViewSubgrupo)
                            cmbSubgrupo.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' One transaction code per save, passed to both the group log entry and the subgroup
            ' log entry.
            codigoTransacao = cadastros.Log.GerarCodigoTransacao()

            ' Both branches call the same save and differ only in the log text and action. The
            ' returned id becomes the group reference for the subgroup save.
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Then
                idReferencia = cadastros.Produtos.Desconto.GravarGrupoDeDesconto
                GravarLog("O grupo de desconto " & txtDescricao.Text & ", foi inserido no cadastro de descontos.", OperacoesFormularioEnum.INSERIR, idReferencia, codigoTransacao)

            ElseIf acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                idReferencia = cadastros.Produtos.Desconto.GravarGrupoDeDesconto
                GravarLog("O grupo de desconto " & txtDescricao.Text & ", foi alterado no cadastro de descontos.", OperacoesFormularioEnum.ALTERAR, idReferencia, codigoTransacao)
            End If

            'Gravação do subgrupo do desconto
            cadastros.Produtos.Desconto.IdReferencia = idReferencia
            ' idGrupo keeps the group id because the subgroup save below overwrites idReferencia.
            Dim idGrupo As Integer = idReferencia

            If Not chkAplicarTodos.Checked Then
                ' Runs with IdReferencia set to the group id. The id it returns is used only for
                ' the log entry.
                idReferencia = cadastros.Produtos.Desconto.GravarSubgrupoDeDesconto
                GravarLog("O subgrupo de desconto " & cmbSubgrupo.Text & ", foi inserido no grupo de desconto " & txtDescricao.Text, OperacoesFormularioEnum.INSERIR, idReferencia, codigoTransacao)
            End If

            ' After a subgroup save the description is kept so more subgroups can be added to the
            ' same group: the grids reload for idGrupo, the percentage resets to 0 and focus moves
            ' to the combo. After an apply-all save the whole form is cleared.
            If Not chkAplicarTodos.Checked Then
                'Atualiza grids
                CarregaGridDescontos()
                CarregaGridSubGrupo(idGrupo, utilitarios.RemoveAcentuacao(txtDescricao.Text, False, True, 0L, False, False, False, False, False))
                ' Reloads the subgroup fields from the focused subgroup row, which also sets the
                ' mode to ALTERAR.
                ObtemDadosDasGrids(grdViewSubgrupo)

                txtPercentualDesconto.Text = 0
                cmbSubgrupo.Focus()
            Else
                LimparCampos(True)
                txtDescricao.Focus()
            End If
            'Avisa sobre o sucesso na gravação
            MsgBox("Desconto gravado com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' ExibirMensagem suppresses only the success message; the confirmation prompt still appears.
    ''' The method exits silently when btnExcluir is disabled, which happens in CANCELAR mode or
    ''' when PerfilExcluir is False.
    ''' </summary>
    Public Sub Excluir(Optional ByVal ExibirMensagem As Boolean = True)
        Try
            If Not Me.btnExcluir.Enabled Then Exit Sub

            'Verifica se o campo está preenchido
            If txtDescricao.Text = "" Then
                MsgBox("Selecione um desconto para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            cadastros.Produtos.Desconto.DescricaoGrupo = utilitarios.RemoveAcentuacao(txtDescricao.Text, False, True, 0L, False, False, False, False, False)
            cadastros.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastros.Produtos.Desconto.CodigoOperadorLogado = CodigoOperadorLogado
            cadastros.Produtos.Desconto.NomeOperadorLogado = NomeOperadorLogado

            ' IdReferencia is not set here. It holds whatever the last grid click, subgroup reload
            ' or save left on the shared object, and the description must also match a stored
            ' group. For example, after clicking the group with id 7 it is 7. Or evaluates both
            ' sides, so the existence query runs even when the id is 0.
            If cadastros.Produtos.Desconto.IdReferencia <= 0 Or Not cadastros.Produtos.Desconto.VerificaSeJaExisteDescontoComAquelaDescricao(False) Then
                MsgBox("Selecione desconto para exclusão!", MsgBoxStyle.Exclamation, "Gw")
                Exit Sub
            End If

            If MsgBox("Deseja excluir o desconto " & txtDescricao.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Gw") = MsgBoxResult.No Then Exit Sub

            ' Grids and fields are reset only when ExcluirDesconto returns True; otherwise the
            ' form stays as it was.
            If cadastros.Produtos.Desconto.ExcluirDesconto Then
                CarregaGridDescontos()
                LimparCampos(True)
                If ExibirMensagem Then MsgBox("Desconto Excluído com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Setting the description and the checkbox fires their change handlers when the value actually
    ''' changes. An empty description makes AlteraEstadoDoFormulario return at once. Unchecking the
    ''' box re-enables the combo through HabilitarCampos, so callers that lock the form apply
    ''' CANCELAR afterwards. Every caller here passes True.
    ''' </summary>
    Public Sub LimparCampos(Optional ByVal LimparDescricao As Boolean = True)
        Try
            If LimparDescricao Then
                txtDescricao.Text = ""
            End If
            cmbSubgrupo.Text = ""
            txtPercentualDesconto.Text = 0
            grdControlSubgrupo.DataSource = Nothing
            chkAplicarTodos.Checked = False

            ' The discount grid reloads on every clear.
            CarregaGridDescontos()

        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs from CheckedChanged and NovoFormLoad. It clears the combo text in both directions, so
    ''' toggling the box discards a chosen subgroup.
    ''' </summary>
    Public Sub HabilitarCampos()
        Try
            cmbSubgrupo.Text = ""
            cmbSubgrupo.Enabled = Not chkAplicarTodos.Checked
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The mode is stored in acaoFormulario, which Gravar and Novo read. INSERIR and ALTERAR differ
    ''' only in the save caption and icon, while CANCELAR locks every input and grid. The permission
    ''' check runs after the Select because it can only disable buttons.
    ''' </summary>
    Public Sub AcoesBotoesFormulario(ByVal opcao As OperacoesFormularioEnum)
        Try

            acaoFormulario = opcao
            Select Case opcao
                Case OperacoesFormularioEnum.INSERIR
                    'Botões de controle
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = True
                    'Habilita campos e sub/grids
                    txtDescricao.Enabled = True
                    chkAplicarTodos.Enabled = True
                    txtPercentualDesconto.Enabled = True
                    btnExcluir.Enabled = True
                    ' The combo follows the checkbox, so an apply-all group is not given a
                    ' subgroup.
                    cmbSubgrupo.Enabled = Not chkAplicarTodos.Checked
                    grdControlDescontos.Enabled = True
                    grdControlHistoricoExcluido.Enabled = True
                    grdControlSubgrupo.Enabled = True

                Case OperacoesFormularioEnum.ALTERAR
                    'Botões de controle
                    btnNovo.Caption = "Cancelar" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Alterar" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.edit
                    btnGravar.Enabled = True
                    'Habilita campos e sub/grids
                    txtDescricao.Enabled = True
                    chkAplicarTodos.Enabled = True
                    txtPercentualDesconto.Enabled = True
                    btnExcluir.Enabled = True
                    cmbSubgrupo.Enabled = Not chkAplicarTodos.Checked
                    grdControlDescontos.Enabled = True
                    grdControlHistoricoExcluido.Enabled = True
                    grdControlSubgrupo.Enabled = True

                Case OperacoesFormularioEnum.CANCELAR
                    'Botões de controle
                    btnNovo.Caption = "Novo" & Chr(13) & Chr(10) & "(F3)"
                    btnGravar.Caption = "Inserir" & Chr(13) & Chr(10) & "(F5)"
                    btnGravar.ImageOptions.LargeImage = My.Resources.save
                    btnGravar.Enabled = False
                    'Desabilita campos e sub/grids
                    txtDescricao.Enabled = False
                    chkAplicarTodos.Enabled = False
                    txtPercentualDesconto.Enabled = False
                    btnExcluir.Enabled = False
                    cmbSubgrupo.Enabled = False
                    grdControlDescontos.Enabled = False
                    grdControlHistoricoExcluido.Enabled = False
                    grdControlSubgrupo.Enabled = False

            End Select

            'Verifica permissões de botões de comando
            VerificaPermissoes()
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Example: with PerfilEditar False, a description matching a stored group puts the form in
    ''' ALTERAR, so Gravar is disabled and F5 does nothing. With PerfilExcluir False, Excluir is
    ''' disabled in every mode.
    ''' </summary>
    Public Sub VerificaPermissoes()
        Try
            If Not PerfilGravar And acaoFormulario = OperacoesFormularioEnum.INSERIR Then btnGravar.Enabled = False
            If Not PerfilEditar And acaoFormulario = OperacoesFormularioEnum.ALTERAR Then btnGravar.Enabled = False
            If Not PerfilExcluir Then btnExcluir.Enabled = False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Acts as a toggle. From INSERIR or ALTERAR it clears and locks the form; from CANCELAR it
    ''' unlocks the form for a new entry. In the first branch CANCELAR is applied after LimparCampos
    ''' so it disables the combo that unchecking the box may have re-enabled.
    ''' </summary>
    Public Sub Novo()
        Try
            If acaoFormulario = OperacoesFormularioEnum.INSERIR Or acaoFormulario = OperacoesFormularioEnum.ALTERAR Then
                LimparCampos(True)
                AcoesBotoesFormulario(OperacoesFormularioEnum.CANCELAR)
            ElseIf acaoFormulario = OperacoesFormularioEnum.CANCELAR Then
                AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                'Limpa campos do item
                LimparCampos(True)
                txtDescricao.Focus()
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change to txtDescricao, including changes made by ObtemDadosDasGrids, and
    ''' queries the database each time. A description that matches a stored group gives ALTERAR, any
    ''' other gives INSERIR, and an empty box leaves the mode unchanged. It overwrites IdLoja and
    ''' DescricaoGrupo on the shared object but not IdReferencia.
    ''' </summary>
    Public Sub AlteraEstadoDoFormulario()
        Try
            If txtDescricao.Text = "" Then
                Exit Sub
            Else
                cadastros.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                cadastros.Produtos.Desconto.DescricaoGrupo = utilitarios.RemoveAcentuacao(txtDescricao.Text, False, True, 0L, False, False, False, False, False)

                If cadastros.Produtos.Desconto.VerificaSeJaExisteDescontoComAquelaDescricao(False) Then
                    AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)
                Else
                    AcoesBotoesFormulario(OperacoesFormularioEnum.INSERIR)
                End If
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Triggered by Delete in the subgroup grid and uses the focused row's id_referencia and
    ''' subgroup name. If the removal empties the group, the whole group is deleted through
    ''' Excluir(False), which still asks for confirmation and still requires btnExcluir to be
    ''' enabled. The focused discount row is reloaded at the end.
    ''' </summary>
    Public Sub ExcluirSubgrupoDoDesconto()
        Try

            If grdViewSubgrupo.RowCount <= 0 Then Exit Sub

            Dim linha As DataRow = grdViewSubgrupo.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub

            If MsgBox("Deseja excluir este subgrupo do grupo de desconto?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

            cadastros.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastros.Produtos.Desconto.IdReferencia = linha("id_referencia")
            cadastros.Produtos.Desconto.SubGrupo = linha("subgrupo").ToString

            If cadastros.Produtos.Desconto.ExcluirSubgrupoDoDesconto = True Then
                ' At this point Excluir reads IdReferencia, which was set above from the subgroup
                ' row's id_referencia.
                If cadastros.Produtos.Desconto.VerificaGrupoDeDescontoVazio = True Then
                    Excluir(False)
                    CarregaGridDescontos()
                    ' The history grid is cleared here because LimparCampos does not touch it.
                    grdControlHistoricoExcluido.DataSource = Nothing
                    LimparCampos(True)
                End If
                ObtemDadosDasGrids(grdViewDescontos)
                MsgBox("Subgrupo excluído com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Every Log property is reassigned on each call because cadastros.Log is shared with
    ''' CarregaGridHistorico. codigoReferencia and idTransacao default to 0 for the access and exit
    ''' entries.
    ''' </summary>
    Public Sub GravarLog(ByVal descricaoOcorrencia As String, ByVal operacao As OperacoesFormularioEnum, Optional ByVal codigoReferencia As Integer = 0, Optional ByVal idTransacao As Integer = 0)
        Try
            cadastros.Log.Idloja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastros.Log.CodigoOperador = CodigoOperadorLogado
            cadastros.Log.NomeOperador = NomeOperadorLogado
            cadastros.Log.SetorOperacao = SetorOperacaoLogEnum.CADASTRO_DESCONTOS
            cadastros.Log.Acao = operacao
            cadastros.Log.DescricaoOperacao = descricaoOcorrencia
            cadastros.Log.CodigoReferencia = codigoReferencia
            cadastros.Log.GravaLogSistema(idTransacao)
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the IdReferencia and DescricaoGrupo already on the shared object and sets only
    ''' SubGrupo; any returned row counts as present. It also returns False when the combo is empty
    ''' or the query throws, after showing a message or logging the error.
    ''' </summary>
    Public Function VerificaSubgrupoExisteNoDesconto() As Boolean
        Try
            Dim dt As New DataTable
            If cmbSubgrupo.Text = "" Then
                MsgBox("Verifique se o subgrupo foi selecionado!", MsgBoxStyle.Exclamation, "Gw")
                cmbSubgrupo.Focus()
                Return False
            Else

                cadastros.Produtos.Desconto.SubGrupo = cmbSubgrupo.Text
                dt = cadastros.Produtos.Desconto.CarregaListagemSubGrupoDoGrupoDesconto()

                If dt.Rows.Count > 0 Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads a clicked row into the form and the shared object. A discount row switches the mode to
    ''' ALTERAR, reloads the subgroup and history grids and fills the fields. A subgroup row fills
    ''' the combo and the stored percentage, and any other view changes nothing. Every path returns
    ''' False, and the callers here ignore the result.
    ''' </summary>
    Public Function ObtemDadosDasGrids(grid As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            Dim linha As DataRow = grid.GetFocusedDataRow

            cadastros.Produtos.Desconto.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

            If grid.Equals(grdViewDescontos) Then
                If IsNothing(linha) Then
                    Return False
                End If

                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

                grdControlSubgrupo.DataSource = Nothing
                ' This id is the group reference that Excluir and VerificaSubgrupoExisteNoDesconto
                ' later read from the shared object.
                cadastros.Produtos.Desconto.IdReferencia = linha("id")
                cadastros.Produtos.Desconto.DescricaoGrupo = linha("descricao").ToString

                If cadastros.Produtos.Desconto.CarregaListaDeSubgruposDentroDoGrupoDesconto Then
                    grdControlSubgrupo.DataSource = cadastros.Produtos.Desconto.DtDadosSubgrupoNoDesconto
                End If

                cmbSubgrupo.Text = ""
                ' Cleared first so a non-numeric stored percentage leaves the box empty instead of
                ' keeping the previous row's value.
                txtPercentualDesconto.Text = ""
                ' Replacing the dot turns a stored "12.5" into "12,5", so CDec reads it with a
                ' comma decimal separator before it is formatted to 2 decimals.
                If IsNumeric(linha("porcentagem").ToString) Then txtPercentualDesconto.Text = utilitarios.FormataMoedaBrasil(CDec(Replace(linha("porcentagem").ToString, ".", ",")), True, 2)
                ' When the text changes, txtDescricao_TextChanged repeats the existence lookup,
                ' resets the mode and replaces DescricaoGrupo with the accent-stripped text.
                txtDescricao.Text = linha("descricao").ToString
                chkAplicarTodos.Checked = IIf(linha("todos").ToString = "TODOS", True, False)
                CarregaGridHistorico(linha("id"))
            End If

            If grid.Equals(grdViewSubgrupo) Then
                If IsNothing(linha) Then
                    Return False
                End If

                AcoesBotoesFormulario(OperacoesFormularioEnum.ALTERAR)

                cadastros.Produtos.Desconto.IdReferencia = linha("id_referencia")
                cadastros.Produtos.Desconto.SubGrupo = linha("subgrupo").ToString
                cmbSubgrupo.Text = linha("subgrupo").ToString
                ' The return value is discarded; the call fills Porcentagem on the shared object,
                ' and the next line reads it back.
                cadastros.Produtos.Desconto.CarregaListagemSubGrupoDoGrupoDesconto()
                txtPercentualDesconto.Text = cadastros.Produtos.Desconto.Porcentagem
            End If

            Return False
        Catch ex As Exception
            utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GERAL, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The Shown event fires on the first display of an instance. Reopening after Fechar's Hide
    ''' keeps the previous state unless NovoFormLoad, which is Public, is called again.
    ''' </summary>
    Private Sub frm_cadastro_produto_desconto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_cadastro_produto_desconto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled. Fechar only hides the form after confirmation, so the
        ' instance, its grid columns and its shared cadastros state live on and are reused the
        ' next time it is shown.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        Fechar()
    End Sub

    ''' <summary>
    ''' F5 and F6 go through the Enabled guards in Gravar and Excluir, so those keys follow the
    ''' current mode and permissions. F3 has no guard and toggles the mode from any state.
    ''' </summary>
    Private Sub frm_cadastro_produto_desconto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F6 Then Excluir(True)
        If e.KeyCode = Keys.Escape Then Fechar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Fechar()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir(True)
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    ''' <summary>
    ''' sender is the GridView that raised the event, which ObtemDadosDasGrids compares against each
    ''' view.
    ''' </summary>
    Private Sub grdViewDescontos_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewDescontos.RowClick
        ObtemDadosDasGrids(sender)
    End Sub

    Private Sub grdViewSubgrupo_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdViewSubgrupo.RowClick
        ObtemDadosDasGrids(sender)
    End Sub

    Private Sub grdViewDescontos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewDescontos.KeyDown
        If Not Me.Enabled Then Exit Sub

        ' Delete runs the same guarded deletion as F6. It acts on the group last loaded into the
        ' form, not on a row reached by keyboard navigation without a click.
        If e.KeyCode = Keys.Delete Then Excluir(True)
    End Sub

    Private Sub tlViewHistoricoExcluido_KeyDown(sender As Object, e As KeyEventArgs) Handles tlViewHistoricoExcluido.KeyDown
    End Sub

    Private Sub grdViewSubgrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewSubgrupo.KeyDown
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            ExcluirSubgrupoDoDesconto()
        End If
    End Sub

    ''' <summary>
    ''' Also fires when code sets Checked to a different value, as LimparCampos and
    ''' ObtemDadosDasGrids do.
    ''' </summary>
    Private Sub chkAplicarTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarTodos.CheckedChanged
        HabilitarCampos()
    End Sub

    Private Sub txtDescricao_TextChanged(sender As Object, e As EventArgs) Handles txtDescricao.TextChanged
        'Esta função verifica se há algum grupo de desconto no banco com o mesmo nome
        'no textbox, caso tenha haja, altera os botões para fazer uma alteração neste
        'grupo de desconto, caso não haja, deixa os botões para inserir um novo desconto
        AlteraEstadoDoFormulario()
    End Sub

    ''' <summary>
    ''' Enter in the percentage box saves directly, through the same guard as F5.
    ''' </summary>
    Private Sub txtPercentualDesconto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPercentualDesconto.KeyDown
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub

End Class
