' Hosts the menu actions of the touch sales screen that work on tables, cards and the counter
' (Balcão): quantities, password and terminal resets, salon summaries, map, transfer, partial
' payment, card blocking, consumption queries and entrance cards, plus clicks on product cards.
' Most actions first call funcoesLocais.VerificaVendaAberta and stop or finalize when it reports
' an open sale, then show a modal form kept in mdl_formularios. Afterwards they either reload the
' sold items with CarregaListagemProdutosVendidos or reset the screen with NovaVenda, on this form
' when Abertura.ETelaTouch is set, otherwise on the keyboard form. State is shared through
' vendasFuncoes.LancamentoDados (Modulo, MesaCartao, IdProdutoLancamento), linhaSelecionadaGrid
' and ProdutosSelecionados, so card clicks must store the row handle before the quantity methods
' run.
Imports MireVel
Imports GwDllImpressor
Imports GwEnum
Imports GwOffice.EnumGw
Imports GwOffice.EnumFiscal
Imports GwOffice.Models
Imports TorvaBex
Imports DevExpress.XtraGrid.Views.Layout.Events
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports GwCadastro
Imports GwVendas.mdl_formularios
Imports GwOffice.EnumFiscal.Gw.Fiscal

Partial Public Class frm_mesa_cartao_balcao_touch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PRIVADO"

#End Region

#Region "SUB-ROTINAS"

    ''' <summary>
    ''' Asks for a default quantity and arms automatic launching by setting qtdAutomaticaLancamento
    ''' and lancarProdutoAutomatico together; nothing is changed unless the entry passes both
    ''' checks.
    ''' </summary>
    Public Sub QuantidadePadrao()
        Try

            Dim valorQtdInformardo As String = InputBox("Informe a Quantidade", "Quantidade", "")

            ' A cancelled or non-numeric entry leaves silently, with no message.
            If Not IsNumeric(valorQtdInformardo) Then
                Exit Sub
            End If

            ' Numeric but not positive is rejected with a message, so "0" or "-2" never reach the
            ' fields, while "3" sets the quantity to 3 and the flag to True.
            If CDec(valorQtdInformardo) <= 0 Then
                MsgBox("Quantidade inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            qtdAutomaticaLancamento = CDec(valorQtdInformardo)
            lancarProdutoAutomatico = True

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Blocked while a sale is open; the operation is written to the system log before and after
    ''' the counter password reset.
    ''' </summary>
    Public Sub ZerarSenhaBalcao()
        Try

            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            cadastro.Operadores.GravaLogSistema("Zeramento de Senha Balcão", OperacoesFormularioEnum.Gravar, SetorOperacaoLogEnum.Outros, 0, 0)

            vendasFuncoes.BalcaoZeraSenha()

            ' Written only when BalcaoZeraSenha returns normally, because an exception jumps
            ' straight to the Catch, leaving just the first log entry.
            cadastro.Operadores.GravaLogSistema("Zeramento de Senha Balcão com sucesso", OperacoesFormularioEnum.Gravar, SetorOperacaoLogEnum.Outros, 0, 0)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same guard and log-before-and-after pattern as ZerarSenhaBalcao, applied to resetting the
    ''' terminal number.
    ''' </summary>
    Public Sub ZeraNumeroTerminal()
        Try

            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            cadastro.Operadores.GravaLogSistema("Zeramento Numero Terminal", OperacoesFormularioEnum.Gravar, SetorOperacaoLogEnum.Outros, 0, 0)

            vendasFuncoes.TerminalZeraNumero()

            cadastro.Operadores.GravaLogSistema("Zeramento Numero Terminal com sucesso", OperacoesFormularioEnum.Gravar, SetorOperacaoLogEnum.Outros, 0, 0)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints a non-fiscal summary: a pre-bill of the current table or card when a sale is open,
    ''' otherwise the salon summary.
    ''' </summary>
    Public Sub ResumoMovimentoSalao()
        Try

            ' The access profile is checked before the status bar is opened, so a refused user
            ' never sees "Imprimindo...".
            If _
                Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ResumoMapaSaloaoTouch) _
                Then
                Exit Sub
            End If

            funcoesLocais.BarraStatus(Me, 1, 2, "Imprimindo...")

            ' Called with False here, and its result picks the report instead of stopping the
            ' action.
            If funcoesLocais.VerificaVendaAberta(False) Then


                impressor.DadosPesquisa = New cls_dados_consulta_impressora With {.NumeroControle = vendasFuncoes.LancamentoDados.MesaCartao}
                ' On failure the status bar is closed, the form re-enabled, the error shown and
                ' the screen reset before leaving.
                If Not impressor.PreConta(False, True) Then
                    funcoesLocais.BarraFechar()

                    Me.Enabled = True

                    MsgBox("Ocorreu um erro ao realizar o resumo!", MsgBoxStyle.Critical, "Gw")

                    NovaVenda()

                    Exit Sub
                End If

                ' The text the printer object produced becomes the single entry of the print
                ' content list before the non-fiscal document is printed.
                vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao) From {
                    New cls_impressao(impressor.ConteudoImpressao)
                }

                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.Padrao, "", 0)

            Else

                impressor.DadosPesquisa = New cls_dados_consulta_impressora With {.NumeroControle = vendasFuncoes.LancamentoDados.MesaCartao}

                ' Same failure handling as the pre-bill branch, with ResumoSalao called using the
                ' argument 42.
                If Not impressor.ResumoSalao(42) Then
                    funcoesLocais.BarraFechar()



                    Me.Enabled = True

                    MsgBox("Ocorreu um erro ao realizar o resumo!", MsgBoxStyle.Critical, "Gw")

                    NovaVenda()

                    Exit Sub
                End If

                vendasFuncoes.Impressao.Conteudo = New List(Of cls_impressao) From {
                    New cls_impressao(impressor.ConteudoImpressao)
                }

                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, VesaoSistemaEnum.Padrao, "", 0)

            End If


            funcoesLocais.BarraFechar()

        Catch ex As Exception
            ' Closes the status bar on any exception so it does not stay on screen.
            funcoesLocais.BarraFechar()

            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the salon map and loads the chosen table; a result of zero or less from the map means
    ''' nothing was picked and the screen is reset.
    ''' </summary>
    Public Sub MapaSalao()

        Try

            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            form_mapa_salao.ShowDialog()

            If form_mapa_salao.numeroMesaSelecionada > 0 Then


                ' The launch data gets the terminal from the first license client's cash-register
                ' number and the module from the opening data before the table number is set.
                vendasFuncoes.LancamentoDados.NumeroTerminalLancamento = CInt(licenca.Cliente(0).DadosFiscais.NumeroCaixa)
                vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo

                vendasFuncoes.LancamentoDados.MesaCartao = form_mapa_salao.numeroMesaSelecionada

                ' The label shows the text returned by MesaMontaSqlMesaCartao with the Marcar
                ' option for the selected number.
                If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                    lblNumeroMesaCartao.Text = ""
                    lblNumeroMesaCartao.Text =
                        vendasFuncoes.MesaMontaSqlMesaCartao(
                            TorvaBex.opcaoMontagemSqlEnum.Marcar,
                            False,
                            True,
                            False,
                            "",
                            0L)
                Else
                    lblNumeroMesaCartao.Text = ""
                End If

                'Se um usuário escolher um cartão que esteja fechado! 
                If vendasFuncoes.MesaVerificaMesaCartaoFechada() Then

                    ' A closed table or card is reopened only on Yes; No resets the screen and
                    ' stops before validation.
                    If _
                        MessageBox.Show(
                            "Mesa\Cartão fechado você deseja reabrir?", "Gw", MessageBoxButtons.YesNo,
                            MessageBoxIcon.Question) = DialogResult.Yes Then
                        vendasFuncoes.MesaReabreMesaFechada()

                    Else
                        NovaVenda()
                        Exit Sub
                    End If
                End If

                'Se está novamente na mesma mesa
                Try
                    ' Validation errors are caught here, shown by their message and followed by
                    ' NovaVenda, so they do not reach the outer Catch and are not passed to
                    ' GravaErroGeral.
                    vendasFuncoes.MesaValidaMesaCartao()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    NovaVenda()
                    Exit Sub
                End Try

                CarregaListagemProdutosVendidos(False)


            Else

                NovaVenda()

            End If


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the transfer screen; the keyboard form is created first because it may receive
    ''' NovaVenda at the end.
    ''' </summary>
    Public Sub AbreTransferenciaMesaCartao()
        Try


            If IsNothing(mdl_formularios.form_mesa_cartao_balcao_teclado) Then
                mdl_formularios.form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            End If

            'Verifica se está aberto
            Select Case vendasFuncoes.LancamentoDados.Modulo
                ' For counter and table the open order is finalized before transferring, whereas
                ' for cards an open sale stops the action; other modules skip both checks.
                Case ModuloSistema.Balcao, ModuloSistema.Mesa
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
                Case ModuloSistema.Cartao
                    If funcoesLocais.VerificaVendaAberta(True) Then
                        Exit Sub
                    End If

            End Select

            form_transferencia.ShowDialog()

            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                mdl_formularios.form_mesa_cartao_balcao_teclado.NovaVenda()
            End If

        Catch ex As Exception
            ' Errors here are passed to GravaErroGeral with False, unlike the other actions in
            ' this file, which pass True.
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the counter password control dialog only when no sale is open, creating the form on
    ''' first use.
    ''' </summary>
    Public Sub ControleSenhaBalcao()
        Try


            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If IsNothing(mdl_formularios.form_sms_controle_senha_balcao) Then
                mdl_formularios.form_sms_controle_senha_balcao = New frm_sms_controle_senha_balcao
            End If

            form_sms_controle_senha_balcao.ShowDialog()


        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the map configuration with the same module rules as the transfer: counter and table
    ''' finalize the open order, cards with an open sale stop.
    ''' </summary>
    Public Sub MapaSalaoConfiguracao()
        Try

            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.Balcao, ModuloSistema.Mesa
                    If funcoesLocais.VerificaVendaAberta(False) Then
                        vendasFuncoes.MesaFinalizaPedido(True)
                    End If
                Case ModuloSistema.Cartao
                    If funcoesLocais.VerificaVendaAberta(True) Then
                        Exit Sub
                    End If
            End Select

            If IsNothing(mdl_formularios.form_mapa_configuracao) Then
                mdl_formularios.form_mapa_configuracao = New frm_configuracao_mapa_mesa_cartao
            End If

            form_mapa_configuracao.ShowDialog()

            ' The reset goes to whichever screen is active, touch or keyboard.
            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                mdl_formularios.form_mesa_cartao_balcao_teclado.NovaVenda()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Chama o formulário de pagamento parcial
    ''' </summary>
    Public Sub CalculoParcial()
        ' Only counter and table modules, read from the opening data, show the dialog; any other
        ' module returns without doing anything.
        Try

            If IsNothing(form_pagamento_parcial) Then
                form_pagamento_parcial = New frm_pagamento_parcial
            End If

            If vendasFuncoes.Abertura.Modulo = ModuloSistema.Balcao Or vendasFuncoes.Abertura.Modulo = ModuloSistema.Mesa Then

                ' The owner of the dialog and the screen that gets reset both follow the touch or
                ' keyboard mode.
                If vendasFuncoes.Abertura.ETelaTouch Then
                    form_pagamento_parcial.ShowDialog(Me)
                    NovaVenda()
                Else
                    form_pagamento_parcial.ShowDialog(form_mesa_cartao_balcao_teclado)
                    mdl_formularios.form_mesa_cartao_balcao_teclado.NovaVenda()
                End If

            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens card blocking; the keyboard form is created before the open-sale check because the
    ''' non-touch path resets it afterwards.
    ''' </summary>
    Public Sub BloqueioDeCartao()
        Try

            If IsNothing(mdl_formularios.form_mesa_cartao_balcao_teclado) Then
                mdl_formularios.form_mesa_cartao_balcao_teclado = New frm_mesa_cartao_balcao_teclado
            End If

            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If IsNothing(mdl_formularios.form_bloquear_cartao) Then
                mdl_formularios.form_bloquear_cartao = New frm_bloquear_cartao
            End If

            form_bloquear_cartao.ShowDialog()

            If vendasFuncoes.Abertura.ETelaTouch Then
                NovaVenda()
            Else
                mdl_formularios.form_mesa_cartao_balcao_teclado.NovaVenda()
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the consumption query and then loads whatever table or card is set in the launch data,
    ''' resetting when none is.
    ''' </summary>
    Public Sub ConsultaConsumoCliente()
        Try

            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If IsNothing(mdl_formularios.form_consulta_consumo) Then
                mdl_formularios.form_consulta_consumo = New frm_consulta_consumo_cartao
            End If

            form_consulta_consumo.ShowDialog()

            ' A number above zero after the dialog is treated as a chosen table or card, which
            ' then gets the current module, validation and the product reload.
            If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then

                'Quando escolhe alguma mesa
                vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo

                vendasFuncoes.MesaValidaMesaCartao()

                CarregaListagemProdutosVendidos(False)

            Else

                NovaVenda()

            End If

        Catch ex As Exception
            ' Unlike MapaSalao, a validation failure here is logged and the screen is still reset.
            funcoesLocais.GravaErroGeral(ex, True)
            NovaVenda()
        End Try
    End Sub

    ''' <summary>
    ''' Generates an entrance card; the open-sale check runs before the access check, and the screen
    ''' is always reset once the dialog closes.
    ''' </summary>
    Public Sub PortariaGeraCartao()
        Try

            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If _
                Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.GeraCartaoPortaria) _
                Then
                Exit Sub
            End If

            ' The launch module is copied from the opening data before the dialog opens.
            vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo

            If IsNothing(form_portaria_geracao) Then
                form_portaria_geracao = New frm_portaria_geracao
            End If

            form_portaria_geracao.ShowDialog()


            NovaVenda()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Entrance card validation, with the same guard order, module copy and unconditional reset as
    ''' PortariaGeraCartao.
    ''' </summary>
    Public Sub ValidacaoCartao()
        Try

            If funcoesLocais.VerificaVendaAberta(True) Then
                Exit Sub
            End If

            If _
                Not funcoesLocais.VerificaNivelAcessoUsuario(DescricaoPerfilEnum.ValidaCartaoPortaria) _
                Then
                Exit Sub
            End If

            vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo

            If IsNothing(form_portaria_validacao) Then
                form_portaria_validacao = New frm_portaria_validacao
            End If

            form_portaria_validacao.ShowDialog()

            NovaVenda()

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub AlteraCamposPorModuloSelecionado()
        Try
            ' Sets the caption to the selected module name after four spaces; any other value
            ' leaves the caption as it was.
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case ModuloCaixaSelecionado.Balcao
                    lcilblNumeroMesaCartao.Text = Space(4) & "Balcão"
                Case ModuloCaixaSelecionado.Mesa
                    lcilblNumeroMesaCartao.Text = Space(4) & "Mesa"
                Case ModuloCaixaSelecionado.Cartao
                    lcilblNumeroMesaCartao.Text = Space(4) & "Cartão"
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Altera quantidade do produto no grid
    ''' </summary>
    Public Sub AlteraQtdProduto(aumentar As Boolean)
        Try

            ' The product id comes from ObterIdProdutoLancamento, not from the grid row, before
            ' the quantity is raised or lowered.
            vendasFuncoes.LancamentoDados.IdProdutoLancamento = ObterIdProdutoLancamento()

            vendasFuncoes.AlteraQuantidadeProduto(aumentar)

            CarregaListagemProdutosVendidos(False)

            ' After the list is reloaded, focus goes back to the clicked card only while the grid
            ' still has a row at that handle.
            If ltViewProdutos.RowCount > linhaSelecionadaGrid Then
                ltViewProdutos.FocusedRowHandle = linhaSelecionadaGrid
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Raises the quantity of the product on the card stored in linhaSelecionadaGrid, reading its
    ''' id from the grid row.
    ''' </summary>
    Public Sub AumentaQuantidadeProduto()
        Try
            ' Focus is moved first because GetFocusedDataRow reads the focused row; no row at that
            ' handle means nothing changes.
            ltViewProdutos.FocusedRowHandle = linhaSelecionadaGrid

            Dim row As DataRow = ltViewProdutos.GetFocusedDataRow
            If IsNothing(row) Then Exit Sub

            vendasFuncoes.LancamentoDados.IdProdutoLancamento = CDbl(row("id").ToString)

            vendasFuncoes.AlteraQuantidadeProduto(True)

            CarregaListagemProdutosVendidos(False)

            ' Unlike AlteraQtdProduto, the test is >=, so with 4 rows a handle of 4 is also
            ' assigned.
            If ltViewProdutos.RowCount >= linhaSelecionadaGrid Then
                ltViewProdutos.FocusedRowHandle = linhaSelecionadaGrid
            End If

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Verifica o tipo de click dado, e manipula ação a ser tomada.
    ''' </summary>
    Public Sub ManipulaEventosBotoesCard(coluna As LayoutViewColumn, e As CardClickEventArgs)
        Try
            ' Stored first because AlteraQtdProduto, the delete button and the selection toggle
            ' all read linhaSelecionadaGrid.
            linhaSelecionadaGrid = e.RowHandle

            Select Case coluna.FieldName
                Case btnMais.FieldName
                    AlteraQtdProduto(True)
                Case btnMenos.FieldName
                    AlteraQtdProduto(False)
                Case btnEdit.FieldName
                    EditaProdutoEspecial()
                Case btnExcluirProdutos.FieldName
                    ' The row is flagged as excluded before ExcluiProdutoSelecionado runs.
                    ltViewProdutos.SetRowCellValue(linhaSelecionadaGrid, columnExcluido, 1)
                    ExcluiProdutoSelecionado()
                ' Clicks on the observation delete button do nothing here.
                Case btnExcluiObs.FieldName

                Case Else

                    ' A click on the card body prepares the observation form for that product and
                    ' toggles the product's selection.
                    ltViewProdutos.FocusedRowHandle = linhaSelecionadaGrid

                    Dim row As DataRow = ltViewProdutos.GetFocusedDataRow

                    If Not IsNothing(row) Then


                        ' The row is copied into a gw_vendas object, which is what goes into
                        ' ProdutosSelecionados.
                        Dim produtoLancamentoSelecionado As gw_vendas = utilitarios.ConvertDataRowToObject(Of gw_vendas)(row)

                        vendasFuncoes.LancamentoDados.IdProdutoLancamento = CDbl(row("id").ToString)

                        ' The observation form receives the product code and subgroup before its
                        ' tiles are loaded.
                        form_touch_sub_prod_obs.codigoProdutoSelecionado = CDbl(row("codigo_produto").ToString)

                        form_touch_sub_prod_obs.subGrupoSelecionado = row("subgrupo").ToString

                        form_touch_sub_prod_obs.CarregaProdutosTile()

                        ' Flips the flag: a cell equal to 1 is set to False, and any other value
                        ' is set to True.
                        ltViewProdutos.SetRowCellValue(linhaSelecionadaGrid,
                                columnExcluido,
                                Not _
                                IIf(ltViewProdutos.GetRowCellValue(linhaSelecionadaGrid, columnExcluido) = 1, True,
                                    False))

                        ' The value read back decides the list: selected rows are added, and
                        ' unselected rows have every entry with the same id removed, so repeated
                        ' entries for that id are cleared as well.
                        If ltViewProdutos.GetRowCellValue(linhaSelecionadaGrid, columnExcluido) = 1 Then
                            If Not IsNothing(produtoLancamentoSelecionado) Then
                                ProdutosSelecionados.Add(produtoLancamentoSelecionado)
                            End If
                        Else
                            If ProdutosSelecionados.Any(Function(x) x.id = produtoLancamentoSelecionado.id) Then
                                ProdutosSelecionados.RemoveAll(Function(p) p.id = produtoLancamentoSelecionado.id)
                            End If
                        End If

                    End If
            End Select

        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub


#End Region

End Class
