''' <summary>
''' Issues a numbered range of cards with a consumption limit and an optional list of products, and
''' lists the issues made so far. The operator types the start number, end number and limit, then
''' adds products by code into the in-memory table dtProduto; GeraCartao validates everything and
''' passes the range, limit and table to vendasFuncoes.PortariaGerar. The products grid is shared by
''' two sources: it is bound either to dtProduto (pending items) or to the products of the focused
''' row in the cards grid. After a generation or a deletion, a non-empty vendasFuncoes.Ocorrencia
''' prints a slip and shows a warning, and NovoLancamento then resets the screen for the next entry.
''' Closing is always cancelled and turned into either a hide or a confirmed shutdown, depending on
''' a configuration flag.
''' </summary>
Public Class frm_portaria_geracao


    ''' <summary>
    ''' Pending products for the next issue. CriaGrid defines its columns, and their names must
    ''' match the products grid field names because the grid binds to this table directly.
    ''' GravaProduto adds rows, ExcluirProduto removes them and NovoLancamento clears them.
    ''' </summary>
    Dim dtProduto As New DataTable
    ''' <summary>
    ''' Fechar sets this just before FechaSistema, so the Closing handler does not ask a second time
    ''' after the user has already confirmed.
    ''' </summary>
    Dim fechamentoSistema As Boolean = False

    Public Sub New()

        ' Esta chamada é requerida pelo Windows Form Designer.
        InitializeComponent()

        ' Adicione qualquer inicialização após a chamada InitializeComponent().
        Me.CriaGrid()
        ' The search form lives in a shared variable and is created only when missing, so
        ' ProcuraProdutos reuses the same instance every time.
        If IsNothing(form_procura_produtos) Then
            form_procura_produtos = New frm_pesquisa_produtos
        End If
        configuracao.MelhoraPerfomance(Me)
    End Sub

    Public Sub CriaGrid()
        Try

            ' In each grid, only the first column passes limparGrid = True, which resets that
            ' grid; the later calls add columns in display order. These field names must match the
            ' columns returned by PortariaCarregaListagemCartoesGerados.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewCartoes, .grdControl = grdControlCartoes, .limparGrid = True, .nomeCampoTabela = "numero_geracao", .captionDaColuna = "Nº Geração", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, .exibirRodape = False, .habilitarFiltroNaGrid = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewCartoes, .grdControl = grdControlCartoes, .nomeCampoTabela = "numero_inicial", .captionDaColuna = "Nº Inicial", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewCartoes, .grdControl = grdControlCartoes, .nomeCampoTabela = "numero_final", .captionDaColuna = "Nº Final", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewCartoes, .grdControl = grdControlCartoes, .nomeCampoTabela = "limite", .captionDaColuna = "Limite Consumo", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewCartoes, .grdControl = grdControlCartoes, .nomeCampoTabela = "datahora", .captionDaColuna = "Data", .tipoColuna = DevExpress.Utils.FormatType.Custom, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewCartoes, .grdControl = grdControlCartoes, .nomeCampoTabela = "nome_operador", .captionDaColuna = "Operador", .tipoColuna = DevExpress.Utils.FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewCartoes, .grdControl = grdControlCartoes, .nomeCampoTabela = "ocorrencia", .captionDaColuna = "Ocorrência", .tipoColuna = DevExpress.Utils.FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            grdViewCartoes.BestFitColumns()
            ' Products grid columns. Their field names must match both dtProduto and the table
            ' from PortariaProdutosSelecionadoPeloNumero, because the same grid shows either
            ' source. Only this grid turns its footer on.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewProdutos, .grdControl = grdControlProdutos, .nomeCampoTabela = "codigo_produto", .captionDaColuna = "Código", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .limparGrid = True, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .visualizacaoGrupo = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden, .exibirRodape = True, .habilitarFiltroNaGrid = False, .permitirPainelDeBusca = DevExpress.Utils.DefaultBoolean.[True], .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewProdutos, .grdControl = grdControlProdutos, .limparGrid = False, .nomeCampoTabela = "descricao_produto", .captionDaColuna = "Descrição", .tipoColuna = DevExpress.Utils.FormatType.None, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewProdutos, .grdControl = grdControlProdutos, .limparGrid = False, .nomeCampoTabela = "valor_unitario", .captionDaColuna = "Preço", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}})
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewProdutos, .grdControl = grdControlProdutos, .limparGrid = False, .nomeCampoTabela = "qtd", .captionDaColuna = "Qtd.", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = False, .permitirOrdenacaoDaColuna = False, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}, .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Center}})
            ' "total" is the only column with a footer sum, so the footer shows the summed value
            ' of whatever products are listed.
            utilitarios.CriaColunaGridAtivo(New CytaRio.cls_configuracao_grid With {.grdView = grdViewProdutos, .grdControl = grdControlProdutos, .limparGrid = False, .nomeCampoTabela = "total", .captionDaColuna = "Total", .tipoColuna = DevExpress.Utils.FormatType.Numeric, .formatacaoDoCampo = "{0:c2}", .habilitarEdicaoDados = False, .habilitarProcuraColuna = False, .habilitaSomaDaColuna = True, .permitirOrdenacaoDaColuna = False, .configuracaoFonteCabecalhoColuna = New CytaRio.cls_configuracao_grid_cabecalho() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}, .configuracaoFonteLinha = New CytaRio.cls_configuracao_grid_linha() With {.alinhamentoHorizontal = DevExpress.Utils.HorzAlignment.Near}})
            grdViewProdutos.BestFitColumns()

            ' Columns are cleared first so CriaGrid can run again without duplicate-column errors.
            ' The "und" column keeps the sale unit but has no grid column.
            dtProduto.Columns.Clear()
            dtProduto.Columns.Add("codigo_produto", GetType(Decimal))
            dtProduto.Columns.Add("descricao_produto", GetType(String))
            dtProduto.Columns.Add("valor_unitario", GetType(Decimal))
            dtProduto.Columns.Add("qtd", GetType(Decimal))
            dtProduto.Columns.Add("und", GetType(String))
            dtProduto.Columns.Add("total", GetType(Decimal))
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoFormload()
        Try
            ' The store id comes from the first licensed client entry and is set before any
            ' product lookup by code runs on this screen.
            cadastro.Produtos.IdLoja = CInt(licenca.Cliente(0).DadosFiscais.IdLoja)
            lblTitulo.lblTituloBrancoSuperior.Text = Space(4) & "Gerar Cartão"
            Me.IncluiTeclado()
            utilitarios.FocaFormulario(Me)
            ' NovoLancamento runs before the start field is selected, so the cleared form opens
            ' with the cursor on the start number.
            Me.NovoLancamento()
            gwTxtInicio.Select()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub IncluiTeclado()
        Try
            ' The keypad starts in start-number mode because the start field receives focus first;
            ' the GotFocus handlers switch the mode as focus moves.
            funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.PORTARIA_GERACAO_INICIO, True)
            ' The keypad panel is loaded in both cases; only its layout item is shown on touch
            ' screens or hidden otherwise.
            If vendasFuncoes.Abertura.ETelaTouch Then
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciTeclado.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub NovoLancamento()
        Try
            grdControlCartoes.DataSource = Nothing
            Me.DesabilitaCamposLancamento(True)
            dtProduto.Rows.Clear()
            ' CarregaListagemCartoesGerados also binds the products grid to the focused past
            ' issue. Unbinding it on the next line is what leaves that grid empty for a new entry,
            ' so these two lines must keep this order.
            Me.CarregaListagemCartoesGerados()
            grdControlProdutos.DataSource = Nothing
            Me.LimpaCamposProduto()
            gwTxtInicio.txt.Text = ""
            gwTxtFinal.txt.Text = ""
            gwTxtLimiteConsumo.txt.Text = ""
            gwTxtInicio.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, True enables and False disables the start, end, limit, code and quantity
    ''' inputs together.
    ''' </summary>
    Public Sub DesabilitaCamposLancamento(habilitar As Boolean)
        Try
            gwTxtInicio.Enabled = habilitar
            gwTxtFinal.Enabled = habilitar
            gwTxtLimiteConsumo.Enabled = habilitar
            gwTxtCodigo.Enabled = habilitar
            gwTxtQuantidade.Enabled = habilitar
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub Fechar()
        ' When PortariaAbrirTelaCadastro is on, this screen acts as the main window: a Yes (the
        ' default button is No) ends the program. Otherwise the form is only hidden. Shown is
        ' raised only on first display, so a hidden form that is shown again keeps its state.
        If configuracao.Geral.PortariaAbrirTelaCadastro Then
            If MessageBox.Show("Você deseja realmente fechar o sistema?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                fechamentoSistema = True
                funcoesLocais.FechaSistema()
            End If
        Else
            Me.Hide()
        End If
    End Sub

    Public Sub GeraCartao()
        Try
            ' Checks run in this order: start is numeric, end is numeric, start is positive, end
            ' is positive, start is not after end. The first failure shows a message and focuses
            ' that field. Example: start 50 and end 10 give "Cartão inicial superior" with focus
            ' on the start field. Text beyond the Integer range makes CInt throw, and the Catch
            ' below handles it.
            If Not IsNumeric(gwTxtInicio.txt.Text) Then
                MessageBox.Show("Necessário informar o cartão inicial!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtInicio.Focus()
            ElseIf Not IsNumeric(gwTxtFinal.txt.Text) Then
                MessageBox.Show("Necessário informar o cartão final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtFinal.Focus()
            ElseIf CInt(gwTxtInicio.txt.Text) <= 0 Then
                MessageBox.Show("Necessário informar o cartão inicial!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtInicio.Focus()
            ElseIf CInt(gwTxtFinal.txt.Text) <= 0 Then
                MessageBox.Show("Necessário informar o cartão final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtFinal.Focus()
            ElseIf CInt(gwTxtInicio.txt.Text) > CInt(gwTxtFinal.txt.Text) Then
                MessageBox.Show("Cartão inicial superior ao cartão final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtInicio.Focus()
            Else
                ' A blank or non-numeric limit is written back as "0", so the CDec calls that
                ' follow always read a number.
                If Not IsNumeric(gwTxtLimiteConsumo.txt.Text) Then gwTxtLimiteConsumo.txt.Text = "0"
                If CDec(gwTxtLimiteConsumo.txt.Text) < 0 Then
                    MessageBox.Show("Limite de consumo inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtLimiteConsumo.Focus()
                ElseIf funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.Portaria_Geracao_Cartao) Then
                    ' An empty product list asks whether to continue anyway; otherwise a plain
                    ' confirmation is shown. Both dialogs default to No, and No leaves without
                    ' changing anything.
                    If dtProduto.Rows.Count <= 0 Then
                        If MessageBox.Show("Não foi informado nenhum produto deseja continuar assim mesmo?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                            Exit Sub
                        End If
                    Else
                        If MessageBox.Show("Confirma a geração do cartão?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                            Exit Sub
                        End If
                    End If
                    ' The form is disabled during the call so the shortcut keys, which the KeyDown
                    ' handler ignores while disabled, can't start a second operation. If anything
                    ' throws, the Catch re-enables the form and closes the status bar.
                    Me.Enabled = False
                    funcoesLocais.BarraStatus(Me, 1, 2, "Gerando cartão aguarde...")
                    ' The products sent are the pending ones in dtProduto, not whatever the
                    ' products grid is bound to at this moment. CarregaListagemProdutos(True)
                    ' rebinds that grid to a past issue's products.
                    vendasFuncoes.PortariaGerar(CDec(gwTxtInicio.txt.Text), CDec(gwTxtFinal.txt.Text), CDec(gwTxtLimiteConsumo.txt.Text), dtProduto)
                    ' The cards list is reloaded before the result message so the grid already
                    ' shows the new issue while the message is open.
                    Me.CarregaListagemCartoesGerados()
                    funcoesLocais.BarraFechar()
                    Me.Enabled = True
                    ' A non-empty Ocorrencia after the call prints the slip first and then shows a
                    ' warning with the text; an empty one shows plain success.
                    If Not vendasFuncoes.Ocorrencia = "" Then
                        Me.ImprimeOcorrencia()
                        MessageBox.Show("Operação concluída porêm com ocorrência:" & vbNewLine & vendasFuncoes.Ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The reset runs on both outcomes and clears dtProduto, the inputs and the
                    ' product fields.
                    Me.NovoLancamento()
                End If
            End If
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a printout with a header, store name, date and time, register number, operator, the
    ''' occurrence text and the system version, then sends it as a non-fiscal document. Nothing is
    ''' printed when Ocorrencia is empty.
    ''' </summary>
    Public Sub ImprimeOcorrencia()
        Try
            If Not vendasFuncoes.Ocorrencia = "" Then
                ' A fresh list replaces the previous content, so lines from an earlier printout
                ' are not repeated.
                vendasFuncoes.Impressao.Conteudo = New List(Of TorvaBex.cls_impressao)
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("<e><ce>Ocorrência</ce></e>" & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("<e><ce>Geração de Cartão</ce></e>" & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("<e><ce>" & licenca.Cliente(0).DadosFiscais.Fantasia & "</ce></e>" & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("</linha_Simples>" & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("Data: " & Now & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("Nº Caixa: " & licenca.Cliente(0).DadosFiscais.NumeroCaixa & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("Operador: " & vendasFuncoes.Abertura.NomeCompletoOperadorAbertura & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("</linha_Simples>" & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao(vendasFuncoes.Ocorrencia & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("</linha_Simples>" & vbNewLine))
                vendasFuncoes.Impressao.Conteudo.Add(New TorvaBex.cls_impressao("<c>" & utilitarios.VersaoSistemaCompleto & "</c>" & vbNewLine))
                vendasFuncoes.Impressao.ImprimeDocumentoNaoFiscal(vendasFuncoes.fiscal, TorvaBex.VesaoSistemaEnum.Padrao, "", 0)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub CarregaListagemCartoesGerados()
        Try
            ' After rebinding, the cards grid's focused row decides which past issue the products
            ' grid shows on the next line.
            grdControlCartoes.DataSource = vendasFuncoes.PortariaCarregaListagemCartoesGerados()
            grdViewCartoes.BestFitColumns()
            Me.CarregaListagemProdutos(True)
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub GravaProduto()
        Try
            ' These are the same range checks as GeraCartao, done with CDec, so a product can be
            ' added only after a valid range is typed. The code is then checked as numeric and
            ' positive. Example: start 1, end 20, code 0 give "Código do produto inválido".
            If Not IsNumeric(gwTxtInicio.txt.Text) Then
                MessageBox.Show("Necessário informar o cartão inicial!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtInicio.Focus()
            ElseIf Not IsNumeric(gwTxtFinal.txt.Text) Then
                MessageBox.Show("Necessário informar o cartão final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtFinal.Focus()
            ElseIf CDec(gwTxtInicio.txt.Text) <= 0 Then
                MessageBox.Show("Necessário informar o cartão inicial!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtInicio.Focus()
            ElseIf CDec(gwTxtFinal.txt.Text) <= 0 Then
                MessageBox.Show("Necessário informar o cartão final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtFinal.Focus()
            ElseIf CDec(gwTxtInicio.txt.Text) > CDec(gwTxtFinal.txt.Text) Then
                MessageBox.Show("Cartão inicial superior ao cartão final!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtInicio.Focus()
            ElseIf Not IsNumeric(gwTxtCodigo.txt.Text) Then
                MessageBox.Show("Código do produto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtCodigo.Focus()
            ElseIf CDec(gwTxtCodigo.txt.Text) <= 0 Then
                MessageBox.Show("Código do produto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                gwTxtCodigo.Focus()
            Else
                ' A blank quantity becomes 1, so pressing Enter with an empty quantity adds a
                ' single unit.
                If Not IsNumeric(gwTxtQuantidade.txt.Text) Then gwTxtQuantidade.txt.Text = "1"
                If CDec(gwTxtQuantidade.txt.Text) <= 0 Then
                    MessageBox.Show("Quantidade inválida!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    gwTxtQuantidade.Focus()
                Else
                    ' The lookup reads the code from the shared cadastro.Produtos.DadosGerais and,
                    ' on success, fills that same object with price and flags. The checks and the
                    ' row built below read those values.
                    cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(gwTxtCodigo.txt.Text)
                    If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", True) Then
                        MessageBox.Show("Produto inválido!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Me.LimpaCamposProduto()
                    Else
                        ' A fractional quantity is refused for products that don't accept
                        ' fractions. Example: 1.5 is refused and 2 is accepted; products that
                        ' accept fractions take both.
                        If utilitarios.VerificaSeOValorEFracionado(CDbl(gwTxtQuantidade.txt.Text)) = True And cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda = False Then
                            MessageBox.Show("Produto não aceita fração!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            gwTxtQuantidade.Focus()
                        Else
                            ' The same code can't be added twice. The comparison is numeric, so
                            ' "07" matches a row with code 7.
                            If Me.VerificaItemNaListagem = True Then
                                MessageBox.Show("Produto já lançado!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                gwTxtCodigo.Focus()
                            Else
                                ' Values follow dtProduto's column order: code, description, unit
                                ' price, quantity, unit, total. Description and unit come from the
                                ' labels ConsultaProduto filled while the code was typed. Total is
                                ' price × quantity; for example, 4.50 × 3 = 13.50, formatted
                                ' before storing. The DataTable converts text into its Decimal
                                ' columns.
                                dtProduto.Rows.Add(gwTxtCodigo.txt.Text, lblDescricao.Text, cadastro.Produtos.DadosGerais.PrecoVenda, gwTxtQuantidade.txt.Text, lblUnidade.Text, utilitarios.FormataMoedaBrasil(CDec(cadastro.Produtos.DadosGerais.PrecoVenda * CDec(gwTxtQuantidade.txt.Text)), True, 2))
                                ' Rebinding to dtProduto replaces any past-issue products the grid
                                ' was showing, so the operator sees the pending list again.
                                Me.CarregaListagemProdutos()
                                Me.LimpaCamposProduto()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Passing limparCodigo False keeps the code text, so a lookup that fails while the operator is
    ''' still typing doesn't wipe what was typed. Focus always returns to the code field.
    ''' </summary>
    Public Sub LimpaCamposProduto(Optional limparCodigo As Boolean = True)
        Try
            If limparCodigo Then gwTxtCodigo.txt.Text = ""
            gwTxtQuantidade.txt.Text = ""
            lblDescricao.Text = ""
            lblValorUnitario.Text = ""
            lblUnidade.Text = ""
            gwTxtCodigo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ConsultaProduto()
        Try
            ' This runs on every change of the code text. Non-numeric text clears all product
            ' fields, code included. Zero or an unknown code clears only the labels and quantity.
            ' Example: typing "12" looks up product 1 after the first key and product 12 after the
            ' second.
            If Not IsNumeric(gwTxtCodigo.txt.Text) Then
                Me.LimpaCamposProduto()
            ElseIf CDec(gwTxtCodigo.txt.Text) > 0 Then
                cadastro.Produtos.DadosGerais.CodigoProduto = CDbl(gwTxtCodigo.txt.Text)
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", True) Then
                    lblDescricao.Text = cadastro.Produtos.DadosGerais.DescricaoProduto
                    lblValorUnitario.Text = utilitarios.FormataMoedaBrasil(CDec(cadastro.Produtos.DadosGerais.PrecoVenda), True, 2)
                    lblUnidade.Text = cadastro.Produtos.DadosGerais.UnidadeVenda
                Else
                    Me.LimpaCamposProduto(False)
                End If
            Else
                Me.LimpaCamposProduto(False)
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ExcluirProduto()
        Try
            ' Both the pending table and the grid must have rows. The focused grid row supplies
            ' the code, which is then matched against the rows of dtProduto.
            If ((dtProduto.Rows.Count > 0) And (grdViewProdutos.RowCount > 0)) Then
                Dim drow As DataRow
                drow = grdViewProdutos.GetFocusedDataRow()
                If IsNothing(drow) Then Exit Sub
                If MessageBox.Show("Deseja realmente excluir este produto?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
                ' Codes are unique in dtProduto because GravaProduto refuses duplicates, so the
                ' first match is the only one. Delete on a row added but not yet accepted removes
                ' it from the table, and the loop exits at once, so the shifted indexes are never
                ' read.
                For i = 0 To dtProduto.Rows.Count - 1 Step 1
                    If CInt(drow("codigo_produto").ToString) = CInt(dtProduto.Rows(i)("codigo_produto")) Then
                        dtProduto.Rows(i).Delete()
                        Me.CarregaListagemProdutos()
                        Exit For
                    End If
                Next
            End If
            gwTxtCodigo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' False binds the pending dtProduto. True loads the products of the focused row in the cards
    ''' grid by its numero_geracao. The grid is unbound first, so it stays empty when no cards row
    ''' is focused.
    ''' </summary>
    Public Sub CarregaListagemProdutos(Optional jaCadastrados As Boolean = False)
        Try
            grdControlProdutos.DataSource = Nothing
            If Not jaCadastrados Then
                grdControlProdutos.DataSource = dtProduto
                grdViewProdutos.BestFitColumns()
            Else
                Dim drow As DataRow
                drow = grdViewCartoes.GetFocusedDataRow()
                If IsNothing(drow) Then Exit Sub
                grdControlProdutos.DataSource = vendasFuncoes.PortariaProdutosSelecionadoPeloNumero(CInt(drow("numero_geracao")))
                grdViewProdutos.BestFitColumns()
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ExcluiCartaoGerado()
        Try
            ' The method returns silently on an empty grid, no focused row or a failed permission
            ' check. The confirmation defaults to No.
            If Not grdViewCartoes.RowCount > 0 Then Exit Sub
            Dim drow As DataRow
            drow = grdViewCartoes.GetFocusedDataRow()
            If IsNothing(drow) Then Exit Sub
            If Not funcoesLocais.VerificaNivelAcessoUsuario(GwOffice.EnumGw.DescricaoPerfilEnum.Portaria_Desistencia_Cartao) Then Exit Sub
            If MessageBox.Show("Você deseja realmente excluir esta geração?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            ' As in GeraCartao, the form stays disabled during the call, and the Catch restores it
            ' and closes the status bar on failure.
            Me.Enabled = False
            funcoesLocais.BarraStatus(Me, 1, 2, "Aguarde excluíndo geração...")
            vendasFuncoes.PortariaExcluiCartaoGerado(CInt(drow("numero_geracao").ToString))
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            If Not vendasFuncoes.Ocorrencia = "" Then
                Me.ImprimeOcorrencia()
                MessageBox.Show("Operação concluída porêm com ocorrência!" & vbNewLine & vendasFuncoes.Ocorrencia, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MessageBox.Show("Operação concluída com sucesso!", "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The reset reloads the cards list after the deletion and clears the pending entry.
            Me.NovoLancamento()
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            Me.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Public Sub ProcuraProdutos()
        Try
            ' The selection is reset before the dialog opens, so a search that leaves it at 0
            ' doesn't refill the code with an earlier choice. Setting the code text raises
            ' TextChanged, which runs ConsultaProduto and fills the labels.
            form_procura_produtos.codigoSelecionado = 0
            form_procura_produtos.ShowDialog()
            If form_procura_produtos.codigoSelecionado > 0 Then
                gwTxtCodigo.txt.Text = CStr(form_procura_produtos.codigoSelecionado)
            End If
            gwTxtCodigo.Focus()
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the typed code equals any code in dtProduto, compared as Decimal. If the
    ''' conversion throws, the error is logged and Exit Function returns the default, False.
    ''' </summary>
    Public Function VerificaItemNaListagem() As Boolean
        Try
            For i = 0 To dtProduto.Rows.Count - 1 Step 1
                If CDec(gwTxtCodigo.txt.Text) = CDec(dtProduto.Rows(i)("codigo_produto")) Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
            Exit Function
        End Try
    End Function

    'EVENTOS
    Private Sub frm_portaria_geracao_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The screen is initialised only when the form is actually visible at the time Shown is
        ' raised.
        If Me.Visible = True Then
            Me.NovoFormload()
        End If
    End Sub

    Private Sub frm_portaria_geracao_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancel is always set, so this event never lets the window close by itself. The branch
        ' below decides between ending the process and going through Fechar.
        e.Cancel = True
        If configuracao.Geral.PortariaAbrirTelaCadastro Then
            If Not fechamentoSistema Then
                ' End stops the whole process immediately. When fechamentoSistema is already True,
                ' Fechar has already asked and started the shutdown, so no prompt appears.
                If MessageBox.Show("Você deseja realmente fechar o sistema?", "Cydarel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    End
                End If
            End If
        Else
            Me.Fechar()
        End If
    End Sub

    Private Sub frm_portaria_geracao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled during a generation or a deletion. F2
        ' searches, F3 starts a new entry, F8 removes a product, F5 generates, F12 deletes an
        ' issue and Esc closes.
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F2 Then Me.ProcuraProdutos()
        If e.KeyCode = Keys.F3 Then Me.NovoLancamento()
        If e.KeyCode = Keys.F8 Then Me.ExcluirProduto()
        If e.KeyCode = Keys.F5 Then Me.GeraCartao()
        If e.KeyCode = Keys.F12 Then Me.ExcluiCartaoGerado()
        If e.KeyCode = Keys.Escape Then Me.Fechar()
    End Sub

    Private Sub txtInicio_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub txtQtd_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.GravaProduto()
        End If
    End Sub

    ''' <summary>
    ''' Each field switches the shared keypad panel to its own input mode when it receives focus.
    ''' </summary>
    Private Sub txtInicio_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.PORTARIA_GERACAO_INICIO, True)
    End Sub

    Private Sub txtFinal_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.PORTARIA_GERACAO_FINAL, True)
    End Sub

    Private Sub txtLimite_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.PORTARIA_GERACAO_LIMITE, True)
    End Sub

    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.PORTARIA_GERACAO_CODIGO, True)
    End Sub

    Private Sub txtQtd_GotFocus(sender As Object, e As EventArgs)
        funcoesLocais.Teclado.CarregaTecladoPanel(pcTeclado, SetorTecladoDigitado.PORTARIA_GERACAO_QTD, True)
    End Sub

    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs)
        Me.ConsultaProduto()
    End Sub

    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.ExcluirProduto()
        End If
    End Sub

    ''' <summary>
    ''' A click can change the focused card, so the products of the newly focused issue are loaded.
    ''' </summary>
    Private Sub grdViewCartoes_Click(sender As Object, e As EventArgs) Handles grdViewCartoes.Click
        Me.CarregaListagemProdutos(True)
    End Sub

    Private Sub grdViewCartoes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdViewCartoes.KeyUp
        ' KeyUp is used because by then the arrow key has already moved focus to the new row, so
        ' that row's products are loaded.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Me.CarregaListagemProdutos(True)
        End If
    End Sub

    Private Sub grdViewCartoes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewCartoes.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.ExcluiCartaoGerado()
        End If
    End Sub

    Private Sub btnNovo_Click(sender As Object, e As EventArgs) Handles btnNovo.Click
        Me.NovoLancamento()
    End Sub

    Private Sub btnProcura_Click(sender As Object, e As EventArgs) Handles btnProcura.Click
        Me.ProcuraProdutos()
    End Sub

    Private Sub btnExcluirProduto_Click(sender As Object, e As EventArgs) Handles btnExcluirProduto.Click
        Me.ExcluirProduto()
    End Sub

    Private Sub btnConfirma_Click(sender As Object, e As EventArgs) Handles btnConfirma.Click
        Me.GeraCartao()
    End Sub

    Private Sub btnExcluirSequencia_Click(sender As Object, e As EventArgs) Handles btnExcluirSequencia.Click
        Me.ExcluiCartaoGerado()
    End Sub

    Private Sub gwTxtInicio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtInicio.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtFinal.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtLimiteConsumo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtLimiteConsumo.KeyPress
        ' The limit accepts monetary input (decimals), unlike the start and end fields, which
        ' accept digits only.
        e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, gwTxtLimiteConsumo.txt.Text)
    End Sub

    Private Sub gwTxtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtCodigo.KeyPress
        e.KeyChar = utilitarios.SomenteNumeros(e)
    End Sub

    Private Sub gwTxtQuantidade_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtQuantidade.KeyDown
        If e.KeyCode = Keys.Return Then
            Me.GravaProduto()
        End If
    End Sub

    Private Sub gwTxtQuantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles gwTxtQuantidade.KeyPress
        ' The allowed characters depend on the product last loaded into cadastro.Produtos by
        ' ConsultaProduto. Decimal entry is offered only when the product shown accepts fractional
        ' quantities.
        If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then
            e.KeyChar = utilitarios.ValidaValorMonetarioDigitacao(e, gwTxtQuantidade.txt.Text)
        Else
            e.KeyChar = utilitarios.SomenteNumeros(e)
        End If
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        Me.Fechar()
    End Sub

    Private Sub gwTxtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtCodigo.KeyDown
        ' Enter moves focus along start → end → limit → code → quantity, and Enter in the quantity
        ' field adds the product.
        If e.KeyCode = Keys.Enter Then
            gwTxtQuantidade.Focus()
        End If
    End Sub

    Private Sub gwTxtCodigo_TextChanged(sender As Object, e As EventArgs) Handles gwTxtCodigo.TextChanged
        ' Each change to the code triggers a fresh lookup, keeping the description, price and unit
        ' labels in step with what is typed.
        Me.ConsultaProduto()
    End Sub

    Private Sub gwTxtInicio_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtInicio.KeyDown
        If e.KeyCode = Keys.Enter Then
            gwTxtFinal.txt.Focus()
        End If
    End Sub

    Private Sub gwTxtFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            gwTxtLimiteConsumo.txt.Focus()
        End If
    End Sub

    Private Sub gwTxtLimiteConsumo_KeyDown(sender As Object, e As KeyEventArgs) Handles gwTxtLimiteConsumo.KeyDown
        If e.KeyCode = Keys.Enter Then
            gwTxtCodigo.txt.Focus()
        End If
    End Sub
End Class
