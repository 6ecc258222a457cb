' Windows form for editing cash-closing settings: print options on checkboxes, a list of SMS
' recipients, and an editable grid of closing options. The constructor builds the grid columns
' first. The Shown event then loads the settings, the SMS list and the closing options, in that
' order. Saving writes the checkboxes, the SMS entry being edited and the closing grid, then
' reloads both grids. Each operation creates its own cls_configuracao in the shared configuracao
' field and sets it back to Nothing. The "do not print closing tape" and "bordero only" checkboxes
' switch each other off through their CheckedChanged handlers.
Imports GwCadastro
Imports GwDllImpressor
Imports MireVel

Imports DevExpress.XtraEditors


Public Class frm_controle_vendas_fechamento_caixa
    ''' <summary>
    ''' Holds a cls_configuracao only while one method is running. Each method creates a new one and
    ''' clears it to Nothing when it is done.
    ''' </summary>
    Private configuracao As cls_configuracao
    ''' <summary>
    ''' Created at construction. Every method that uses it checks for Nothing and creates it again,
    ''' so it can be used even after it has been cleared.
    ''' </summary>
    Private configDll As New Configuracao.Funcoes
    Public Sub New()
        InitializeComponent()
        ' Columns must exist before NovoForm runs, because CarregaConfigFechamentos and CriaGrid
        ' look up columns such as "grupo" and "check" by name.
        CriaGrid()
    End Sub

    Public Sub CriaGrid()
        Try
            ' This check editor is attached to the "check" column further down. It maps checked
            ' and unchecked to 1 and 0, so the bound field holds numbers rather than Booleans.
            Dim repositoryItemCheckEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            With repositoryItemCheckEdit1
                .ValueChecked = 1
                .ValueUnchecked = 0
                .ValueGrayed = ""
            End With

            ' Column field names must match those returned by CarregaSmsListagem. CarregaDadosSms
            ' and ExcluiSms also read id, ddd, telefone, nome_completo, fechamentos and
            ' previa_movimento from the focused row by these names.
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, True, "id", "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, False, "nome_completo", "Nome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, False, "ddd", "Ddd", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, False, "telefone", "Telefone", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, False, "fechamentos", "Permitir Fechamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, False, "previa_movimento", "Permitir Prévia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, False, "datahora", "Data", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            UtilitariosDll.CriaColunaGridGeral(grdViewSms, grdControlSms, False, "nome_operador", "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, DevExpress.Data.SummaryItemType.Sum, False, True, 0, False)
            grdViewSms.BestFitColumns()

            ' Only this first call sets limparGrid to True; the four that follow set it to False.
            ' It is also the only column with habilitarEdicaoDados True, so "check" is the one
            ' field the user can change here.
            UtilitariosDll.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                               .limparGrid = True,
                                               .grdView = grdViewFechamentos,
                                               .grdControl = grdControlFechamentos,
                                               .captionDaColuna = "Check",
                                               .nomeCampoTabela = "check",
                                               .tipoColuna = DevExpress.Utils.FormatType.Custom,
                                               .visualizacaoGrupo = CType(-1, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode),
                                               .exibirRodape = False,
                                               .habilitarEdicaoDados = True
                                               })
            UtilitariosDll.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                               .limparGrid = False,
                                               .grdView = grdViewFechamentos,
                                               .grdControl = grdControlFechamentos,
                                               .captionDaColuna = "Opção do Fechamento",
                                               .nomeCampoTabela = "opcao",
                                               .tipoColuna = DevExpress.Utils.FormatType.None,
                                               .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                               .exibirRodape = False,
                                               .habilitarEdicaoDados = False
                                               })
            ' Grupo, posicao and campo are built but not visible. Grupo is still used as the
            ' grouping column in CarregaConfigFechamentos.
            UtilitariosDll.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                               .limparGrid = False,
                                               .grdView = grdViewFechamentos,
                                               .grdControl = grdControlFechamentos,
                                               .captionDaColuna = "Grupo",
                                               .nomeCampoTabela = "grupo",
                                               .tipoColuna = DevExpress.Utils.FormatType.None,
                                               .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                               .exibirRodape = False,
                                               .habilitarEdicaoDados = False,
                                               .colunaVisivel = False
                                               })
            UtilitariosDll.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                               .limparGrid = False,
                                               .grdView = grdViewFechamentos,
                                               .grdControl = grdControlFechamentos,
                                               .captionDaColuna = "Posição",
                                               .nomeCampoTabela = "posicao",
                                               .tipoColuna = DevExpress.Utils.FormatType.Numeric,
                                               .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                               .exibirRodape = False,
                                               .habilitarEdicaoDados = False,
                                               .colunaVisivel = False
                                               })
            UtilitariosDll.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {
                                               .limparGrid = False,
                                               .grdView = grdViewFechamentos,
                                               .grdControl = grdControlFechamentos,
                                               .captionDaColuna = "Campo",
                                               .nomeCampoTabela = "campo",
                                               .tipoColuna = DevExpress.Utils.FormatType.None,
                                               .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden,
                                               .exibirRodape = False,
                                               .habilitarEdicaoDados = False,
                                               .colunaVisivel = False
                                               })
            ' If no "check" column was created, this lookup fails and the exception is logged by
            ' the catch below. The grid then has no check editor.
            grdViewFechamentos.Columns("check").ColumnEdit = repositoryItemCheckEdit1
            grdViewFechamentos.BestFitColumns()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the checkboxes are loaded first, then the SMS grid, then the closing grid. An
    ''' exception rethrown by CarregaConfigFechamentos is logged by the catch here.
    ''' </summary>
    Public Sub NovoForm()
        Try
            CarregaConfiguracao()
            CarregaListagemSms()
            CarregaConfigFechamentos()
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs at load and again after each save. Because the grid is rebound each time, the grouping
    ''' and expansion are set again after every DataSource assignment.
    ''' </summary>
    Public Sub CarregaConfigFechamentos()
        Try
            If IsNothing(configDll) Then configDll = New Configuracao.Funcoes

            ' The object bound here is the same one later handed to GravaConfigFechamentos.
            ' Check-box edits made in the grid are therefore saved without being copied.
            grdControlFechamentos.DataSource = configDll.CarregaConfiguracaoFechamentos
            ' Groups by the hidden grupo column in descending order, then expands every group so
            ' the option rows are visible without clicking.
            grdViewFechamentos.Columns("grupo").GroupIndex = 0
            grdViewFechamentos.Columns("grupo").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewFechamentos.ExpandAllGroups()
            grdViewFechamentos.BestFitColumns()
        Catch ex As Exception
            ' Only the message is passed on. The caller's handler logs it, and in
            ' GravarConfiguracao the success message is skipped.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    Public Sub CarregaConfiguracao()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()

            If IsNothing(configDll) Then configDll = New Configuracao.Funcoes

            ' Fills configDll.Geral, which supplies the "bordero only" value read below. This call
            ' must therefore come before that read.
            configDll.ObterConfiguracao(0)

            ' If this load returns False, no checkbox is changed and each keeps its current value.
            If configuracao.ControleVendasFechamentoCaixa.CarregaConfiguracao(configuracao.IdConfiguracao) Then
                ' Setting Checked from code raises the CheckedChanged handlers. As each line runs,
                ' StatusFitaFechamento or statusSomenteBordero may already switch other controls.
                chkSomenteBordero.Checked = configDll.Geral.FechamentoSomenteBordero
                chkNaoImpFitaFechamento.Checked = configuracao.ControleVendasFechamentoCaixa.NaoImprimirFitaFechamento
                chkImpProdutosVendidos.Checked = configuracao.ControleVendasFechamentoCaixa.ImpProdutosVendidos
                chkImpProdutosTransferidos.Checked = configuracao.ControleVendasFechamentoCaixa.ImpProdutosTransferidos
                chkImpProdutosCancelados.Checked = configuracao.ControleVendasFechamentoCaixa.ImpProdutosCancelados
                chkImpCuponsRecebidos.Checked = configuracao.ControleVendasFechamentoCaixa.ImpCuponsRecebidos
                chkImpCuponsCancelados.Checked = configuracao.ControleVendasFechamentoCaixa.ImpCuponsCancelados
                chkImpAltercaoQuantidade.Checked = configuracao.ControleVendasFechamentoCaixa.ImpAlteracaoQuantidade
            End If

            configuracao = Nothing
            ' Called explicitly because CheckedChanged does not fire when a loaded value equals
            ' the current one, for example when both checkboxes stay False. statusSomenteBordero
            ' runs last, so its rule is applied after the tape rule.
            StatusFitaFechamento()

            statusSomenteBordero()

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub CarregaListagemSms()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()
            ' The grid is rebound to a fresh listing on every call, so the rows always come from
            ' storage and never from edits in memory.
            grdControlSms.DataSource = configuracao.ControleVendasFechamentoCaixa.CarregaSmsListagem
            configuracao = Nothing
        Catch ex As Exception
            ' The field is cleared on failure too, so no half-used object is left behind.
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The print options are copied onto the object first. Any failed validation exits before
    ''' GravaConfiguracao, so nothing is persisted and configuracao stays set until the next method
    ''' replaces it.
    ''' </summary>
    Public Sub GravarConfiguracao()
        Try
            configuracao = New cls_configuracao
            configuracao.ObtemIdConfiguracao()

            configuracao.ControleVendasFechamentoCaixa.FechamentoSomenteBordero = chkSomenteBordero.Checked
            configuracao.ControleVendasFechamentoCaixa.NaoImprimirFitaFechamento = chkNaoImpFitaFechamento.Checked
            configuracao.ControleVendasFechamentoCaixa.ImpAlteracaoQuantidade = chkImpAltercaoQuantidade.Checked
            configuracao.ControleVendasFechamentoCaixa.ImpCuponsCancelados = chkImpCuponsCancelados.Checked
            configuracao.ControleVendasFechamentoCaixa.ImpCuponsRecebidos = chkImpCuponsRecebidos.Checked
            configuracao.ControleVendasFechamentoCaixa.ImpProdutosCancelados = chkImpProdutosCancelados.Checked
            configuracao.ControleVendasFechamentoCaixa.ImpProdutosTransferidos = chkImpProdutosTransferidos.Checked
            configuracao.ControleVendasFechamentoCaixa.ImpProdutosVendidos = chkImpProdutosVendidos.Checked

            ' Validações
            If txtDdd.Text <> "" And txtCelular.Text <> "" Then
                ' The checks run only when both DDD and cellphone are filled. DDD must be exactly
                ' 3 characters and cellphone exactly 9. For example, DDD "11" is rejected while
                ' "011" with "912345678" passes. If either field is empty, no check runs and the
                ' values are still assigned below.
                If Len(txtDdd.Text) <> 3 Then
                    MsgBox("Ddd inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtDdd.Focus()
                    Exit Sub
                End If

                If Len(txtCelular.Text) <> 9 Then
                    MsgBox("Celular inválido!", MsgBoxStyle.Critical, "Cydarel")
                    txtCelular.Focus()
                    Exit Sub
                End If

                If Trim(txtNome.Text) = "" Then
                    MsgBox("Necessário informar o nome!", MsgBoxStyle.Critical, "Cydarel")
                    txtNome.Focus()
                    Exit Sub
                End If

                ' At least one of the two send options must be checked for the entry to be
                ' accepted.
                If Not chkFechamento.Checked And Not chkPreviaMovimento.Checked Then
                    MsgBox("Necessário habilitar pelo menos uma opção de envio!", MsgBoxStyle.Critical, "Cydarel")
                    chkFechamento.Focus()
                    Exit Sub
                End If
            End If

            configuracao.ControleVendasFechamentoCaixa.Ddd = txtDdd.Text
            configuracao.ControleVendasFechamentoCaixa.Celular = txtCelular.Text
            configuracao.ControleVendasFechamentoCaixa.NomeCompleto = UtilitariosDll.TrataTextoSemAcentuacaoComLimitador(txtNome.Text, 99)
            configuracao.ControleVendasFechamentoCaixa.Fechamento = chkFechamento.Checked
            configuracao.ControleVendasFechamentoCaixa.PreviaMovimento = chkPreviaMovimento.Checked


            ' Saves the print options and the SMS fields together in one call, using the id
            ' obtained by ObtemIdConfiguracao.
            configuracao.ControleVendasFechamentoCaixa.GravaConfiguracao(configuracao.IdConfiguracao)
            configuracao = Nothing

            If IsNothing(configDll) Then configDll = New Configuracao.Funcoes
            configDll.GravaConfigFechamentos(grdControlFechamentos.DataSource)


            ' Fields are cleared, and then both grids are reloaded so they show what was stored.
            ' The success message comes last, so it appears only if neither reload threw.
            LimpaCamposSms()
            CarregaListagemSms()
            CarregaConfigFechamentos()
            MsgBox("Configuração Salva com Sucesso!", MsgBoxStyle.Information, "Cydarel")
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When tape printing is off, the tape tab is disabled and the "bordero only" box is unchecked
    ''' and disabled. Unchecking it fires statusSomenteBordero, which can re-enable controls before
    ''' the box itself is disabled.
    ''' </summary>
    Public Sub StatusFitaFechamento()
        Try
            If chkNaoImpFitaFechamento.Checked Then
                abaFitaFechamento.Enabled = False

                chkSomenteBordero.Checked = False
                chkSomenteBordero.Enabled = False
            Else
                abaFitaFechamento.Enabled = True

                chkSomenteBordero.Enabled = True
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused SMS row into the edit fields, so saving afterwards overwrites that entry
    ''' with the edited values.
    ''' </summary>
    Public Sub CarregaDadosSms()
        Try
            ' The RowCount check covers an empty grid. The Nothing check covers a focus that is
            ' not on a data row.
            If grdViewSms.RowCount > 0 Then
                Dim dr As DataRow = grdViewSms.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    txtDdd.Text = dr("ddd").ToString
                    txtCelular.Text = dr("telefone").ToString
                    txtNome.Text = dr("nome_completo").ToString

                    ' Only the exact text "SIM" checks the box. Any other value, including an
                    ' empty or null field, leaves it unchecked.
                    chkFechamento.Checked = IIf(dr("fechamentos").ToString = "SIM", True, False)
                    chkPreviaMovimento.Checked = IIf(dr("previa_movimento").ToString = "SIM", True, False)
                End If
            End If
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Public Sub LimpaCamposSms()
        Try
            txtDdd.Text = ""
            txtCelular.Text = ""
            txtNome.Text = ""
            chkFechamento.Checked = False
            chkPreviaMovimento.Checked = False
        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused SMS entry by its id column, then clears the fields and reloads the list.
    ''' </summary>
    Public Sub ExcluiSms()
        Try
            If grdViewSms.RowCount > 0 Then
                Dim dr As DataRow = grdViewSms.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    ' DefaultButton2 makes No the default answer, so pressing Enter cancels the
                    ' deletion.
                    If MsgBox("Você confirma a exclusão deste registro?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then Exit Sub

                    configuracao = New cls_configuracao
                    configuracao.ControleVendasFechamentoCaixa.ExcluiSms(dr("id").ToString)
                    configuracao = Nothing

                    LimpaCamposSms()
                    CarregaListagemSms()


                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Cydarel")
                End If
            End If
        Catch ex As Exception
            configuracao = Nothing
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of StatusFitaFechamento: "bordero only" unchecks and disables the no-tape option and
    ''' disables the tape tab. Unchecking "bordero only" enables both again.
    ''' </summary>
    Public Sub statusSomenteBordero()
        Try
            If chkSomenteBordero.Checked Then
                chkNaoImpFitaFechamento.Checked = False
                chkNaoImpFitaFechamento.Enabled = False

                abaFitaFechamento.Enabled = False

            Else
                chkNaoImpFitaFechamento.Enabled = True

                abaFitaFechamento.Enabled = True
            End If

        Catch ex As Exception
            ErroGeral.GravaErro(ex)
        End Try
    End Sub

    Private Sub frm_controle_vendas_fechamento_caixa_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NovoForm()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        GravarConfiguracao()
    End Sub

    Private Sub chkNaoImpFitaFechamento_CheckedChanged(sender As Object, e As EventArgs) Handles chkNaoImpFitaFechamento.CheckedChanged
        StatusFitaFechamento()
    End Sub

    Private Sub txtDdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCelular.KeyPress, txtDdd.KeyPress
        ' The typed character is replaced by whatever SomenteNumeros returns. That helper alone
        ' decides what reaches the DDD and cellphone fields, whose lengths are checked on save.
        e.KeyChar = UtilitariosDll.SomenteNumeros(e)
    End Sub

    Private Sub grdControlSms_Click(sender As Object, e As EventArgs) Handles grdControlSms.Click
        CarregaDadosSms()
    End Sub

    Private Sub grdControlSms_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSms.KeyUp
        ' KeyUp fires after the grid has moved focus with the arrow key, so the newly focused row
        ' is the one loaded.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDadosSms()
        End If
    End Sub

    Private Sub grdControlSms_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSms.KeyDown
        ' Delete on the SMS grid goes through ExcluiSms, which still asks for confirmation.
        If e.KeyCode = Keys.Delete Then
            ExcluiSms()
        End If
    End Sub

    Private Sub chkSomenteBordero_CheckedChanged(sender As Object, e As EventArgs) Handles chkSomenteBordero.CheckedChanged
        statusSomenteBordero()
    End Sub

End Class
