' Code-behind for the keyboard-driven sales screen that serves the counter, table and card modes.
' It sets which launch buttons and fields are visible from the licence modules and settings. It
' also resets the screen for a new sale, reloads the grid of items sold with the totals labels,
' refreshes the status bar from a timer, and clears or looks up the product being typed. All of it
' reads and writes shared state in vendasFuncoes.LancamentoDados, configuracao, licenca and
' cadastro.Produtos, so the order of calls decides which values the labels and lookups see. Each
' method records its own errors through funcoesLocais.GravaErroGeral.
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports GwDllImpressor
Imports GwDllNFC
Imports GwDllMonitorPedido
Imports GwEnum
Imports GwOffice
Imports TorvaBex
Imports GwLicenca
Imports GwCadastro
Imports GwFiscal
Imports CytaRio
Imports GwValetDLL
Imports MireVel

Partial Public Class frm_mesa_cartao_balcao_teclado
    Inherits DevExpress.XtraEditors.XtraForm


    Sub OcultaCamposBaseLicencaConfiguracao()
        Try
            ' IdLoja is set first so that the pizza check runs against the licensed store.
            cadastro.Produtos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            btnMontagemPizza.Enabled = cadastro.Produtos.VerificaProdutoComPizzaHabilitado
            ' The salon map and consumption buttons appear when any of the four table or card
            ' modules is licensed, and are hidden otherwise.
            If licenca.Cliente.Item(0).Modulos.Mesa Or licenca.Cliente.Item(0).Modulos.MesaLancamento Or
               licenca.Cliente.Item(0).Modulos.Cartao Or licenca.Cliente.Item(0).Modulos.CartaoLancamento Then
                lciBtnConfiraMapaSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciBtnConsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciBtnConfiraMapaSalao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciBtnConsumo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The position-transfer button follows the same MesaPosicaoMesa setting that
            ' DesabilitarCamposLancamento uses to gate the position field.
            If configuracao.Geral.MesaPosicaoMesa = True Then
                lciBtnTransferenciaPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciBtnTransferenciaPosicaoMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            ' Deliver-to-table is shown only when the listing mode is Cartao and CartaoEntregaMesa
            ' is on. Every other mode hides it.
            If vendasFuncoes.Abertura.ModuloSelecaoListagem = ModuloCaixaSelecionado.Cartao Then
                lciEntregarNaMesa.Visibility = IIf(configuracao.Geral.CartaoEntregaMesa = True,
                                                  DevExpress.XtraLayout.Utils.LayoutVisibility.Always,
                                                  DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
            Else
                lciEntregarNaMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Despite the name, each argument is assigned straight to Enabled, so True enables the field.
    ''' </summary>
    Sub DesabilitarCamposLancamento(ByVal habilitarMesa As Boolean, ByVal habilitarPosicao As Boolean, ByVal habilitarEntregarMesa As Boolean,
                              ByVal habilitarCodigoAtendente As Boolean, ByVal habilitarCodigoProduto As Boolean, ByVal habilitarQtd As Boolean, ByVal habilitarObs As Boolean)

        Try
            txtMesa.Enabled = habilitarMesa
            ' The position field stays disabled while MesaPosicaoMesa is off, whatever
            ' habilitarPosicao says.
            If configuracao.Geral.MesaPosicaoMesa = True Then
                txtPosicaoMesa.Enabled = habilitarPosicao
            Else
                txtPosicaoMesa.Enabled = False
            End If


            txtEntregarNaMesa.Enabled = habilitarEntregarMesa
            txtCodigoAtendente.Enabled = habilitarCodigoAtendente
            txtCodigoProduto.Enabled = habilitarCodigoProduto
            txtQtd.Enabled = habilitarQtd
            cmbObservacoes.Enabled = habilitarObs
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub NovaVenda()
        Try
            ' The notes list is rebuilt from whatever code is still in txtCodigoProduto, and the
            ' code field is only cleared later by LimpaCamposLancamentoProduto.
            CarregaObservacaoCadastrada()

            pctImagemProduto.Image = Nothing
            lblTotalContador.Text = "     Total"
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.NaoInformado


                Case ModuloSistema.BALCAO
                    ' Reloads the counter items first so that RowCount shows whether a sale is
                    ' still open.
                    CarregaListagemProdutosVendidos(False)
                    If grdViewProdutos.RowCount > 0 Then
                        If MsgBox("Existe uma venda em aberto, você deseja realemente cancelar esta venda?", vbYesNo + vbDefaultButton2, "Cydarel") = vbNo Then
                            ' Answering No leaves the open sale, the fields and the focus exactly
                            ' as they were.
                            Exit Sub
                        End If
                        ' Every row is flagged excluido = 1 and all rows are selected, so that
                        ' ExcluiProduto(False) removes the whole sale rather than a single item.
                        For i As Integer = 0 To grdViewProdutos.RowCount - 1
                            grdViewProdutos.SetRowCellValue(i, "excluido", 1)
                        Next
                        grdViewProdutos.SelectAll()
                        ExcluiProduto(False)
                        lblTotalContador.Text = "     Total"
                    End If
                    ' The sale module is reset to the module chosen at opening.
                    vendasFuncoes.LancamentoDados.Modulo = vendasFuncoes.Abertura.Modulo
                Case ModuloSistema.Mesa, ModuloSistema.Cartao
                    ' The pending check runs only when the grid has rows and a table or card
                    ' number is set.
                    If grdViewProdutos.RowCount > 0 And vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                        If vendasFuncoes.MesaVerificaMesaComLancamentoPendente() = True Then
                            funcoesLocais.BarraFechar()
                            If MsgBox("Existe lançamento pendente de finalização você deseja cancelar este lançamento?", vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
                                ' With the password setting on, the unfinished items are removed
                                ' only if the user passes the ExcluirProdutoLancadoEmAberto
                                ' profile check. A failed check leaves NovaVenda with nothing
                                ' cleared.
                                If configuracao.Geral.Senha_produto_nao_finalizado_mesa_cartao = True Then
                                    If funcoesLocais.VerificaNivelAcessoUsuario(EnumGw.DescricaoPerfilEnum.ExcluirProdutoLancadoEmAberto) = False Then
                                        Exit Sub
                                    End If
                                    vendasFuncoes.MesaExcluiProdutoNaoFinalizado()
                                Else
                                    vendasFuncoes.MesaExcluiProdutoNaoFinalizado()
                                End If
                                funcoesLocais.BarraFechar()
                            Else
                                ' Declining the cancel finalises the pending order instead of
                                ' discarding it.
                                vendasFuncoes.MesaFinalizaPedido(True)
                                funcoesLocais.BarraFechar()
                            End If
                        End If
                    End If

                    If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                        ' Runs for any table or card number above zero, whether or not anything
                        ' was pending.
                        vendasFuncoes.MesaBloqueiaMesaCartao(False, True, False)
                        funcoesLocais.BarraFechar()
                    End If
            End Select

            ' The sale variables are cleared before the totals labels below are refilled, so those
            ' labels show the values left after this reset.
            funcoesLocais.LimpaVariaveisVenda(True)
            LimpaCamposLancamentoProduto(True)
            vendasFuncoes.LancamentoDados.CodigoCliente = 0
            cadastro.Cliente.CodigoCliente = 0
            lciAtendente.Text = "Atendente"
            ' A turnstile error is shown to the user but does not stop the reset. The progress bar
            ' is closed on both paths.
            Try
                vendasFuncoes.CatracaAcionar()
                funcoesLocais.BarraFechar()
            Catch ex As Exception
                funcoesLocais.BarraFechar()
                MessageBox.Show(ex.Message, "Cydarel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            utilitarios.FocaFormulario(Me)
            Select Case vendasFuncoes.Abertura.ModuloSelecaoListagem
                Case ModuloCaixaSelecionado.BALCAO_TECLADO
                    ' The argument order is table, position, deliver-to-table, attendant, product,
                    ' quantity, notes. The counter starts at the product code; table and card
                    ' modes start at the table number only.
                    DesabilitarCamposLancamento(False, False, False, False, True, True, True)
                    lciBtnFecharConta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    txtCodigoProduto.Focus()
                Case ModuloCaixaSelecionado.MESA_TECLADO, ModuloCaixaSelecionado.CARTAO_TECLADO
                    DesabilitarCamposLancamento(True, False, False, False, False, False, False)
                    lciBtnFecharConta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    ' Table and card modes start with an empty grid. The tables shown are rebuilt
                    ' by clearing dtMesaLancamento and ListaMesasAgrupadas before
                    ' CarregaMesaLancamento.
                    grdControlProdutos.DataSource = Nothing
                    grdViewProdutos.BestFitColumns()
                    lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal, True, 2)
                    lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo, True, 2)
                    lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto, True, 2)
                    lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico, True, 2)
                    ' The total gets an "R$ " prefix and two trailing spaces. The other labels are
                    ' plain values with two decimals.
                    lblTotal.Text = "R$ " + utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico, True, 2) & Space(2)


                    txtMesa.Text = ""
                    txtPosicaoMesa.Text = ""
                    txtEntregarNaMesa.Text = ""
                    txtCodigoAtendente.Text = ""
                    dtMesaLancamento.Rows.Clear()
                    ListaMesasAgrupadas.Clear()
                    CarregaMesaLancamento()
                    txtMesa.Focus()
            End Select
            ' Both modes end on the launch page of the navigation frame.
            nvpFrameBase.SelectedPage = nvpBaseLancamento

        Catch ex As Exception
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub CarregaListagemProdutosVendidos(Optional ByVal somenteItensAindaNaoFinalizados As Boolean = False)

        Try
            ' The attendant is reset to the operator who opened the till before the items are
            ' listed.
            vendasFuncoes.LancamentoDados.CodigoAtendente = vendasFuncoes.Abertura.CodigoOperadorAbertura
            vendasFuncoes.LancamentoDados.NomeAtendente = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
            ' The grid is emptied first, so a counter sale without an order number, and table or
            ' card sales without a number, show no rows.
            grdControlProdutos.DataSource = Nothing
            Select Case vendasFuncoes.LancamentoDados.Modulo
                Case ModuloSistema.NaoInformado
                Case ModuloSistema.Mesa, ModuloSistema.Cartao
                    If vendasFuncoes.LancamentoDados.MesaCartao > 0 Then
                        ' Both table or card and counter listings use the same loader call. Which
                        ' sale it loads comes from LancamentoDados: the table or card number in
                        ' one case and the order number in the other.
                        grdControlProdutos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)
                    End If
                ' Ficha and NaoInformado leave the grid empty but still refresh the totals.
                Case ModuloSistema.Ficha
                Case ModuloSistema.BALCAO
                    If vendasFuncoes.LancamentoDados.NumeroPedido > 0 Then
                        grdControlProdutos.DataSource = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, OrdenacaoProdutosVendidos.ID_DESC, False, False, False, False, False, False, opcaoAgrupamentoProdutosVendidos.SEM_AGRUPAMENTO, False, False, True, OpcaoSmsProdutoVendidos.TODOS, "", False, OpcaoTabelaProdutosVendidosEnum.GW_VENDAS, "", True, False, 0L, True, True)
                        If grdViewProdutos.RowCount >= 0 Then
                            ' The counter caption becomes the item count, for example "Itens(3)"
                            ' for three rows.
                            lblTotalContador.Text = "    Itens(" & grdViewProdutos.RowCount & ")"
                        End If
                    End If
            End Select
            ' The totals are refreshed from LancamentoDados in every mode, including when no sale
            ' was loaded.
            lblSubTotal.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.SubTotal, True, 2)
            lblAcrescimo.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Acrescimo, True, 2)
            lblDesconto.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Desconto, True, 2)
            lblServico.Text = utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.Servico, True, 2)
            lblTotal.Text = "R$ " + utilitarios.FormataMoedaBrasil(vendasFuncoes.LancamentoDados.TotalComServico, True, 2) & Space(2)


            ' Called with False after the labels are filled.
            funcoesLocais.LimpaVariaveisVenda(False)
        Catch ex As Exception
            funcoesLocais.BarraFechar()
            funcoesLocais.GravaErroGeral(ex, False)
        End Try
    End Sub

    Sub HoraSistema()
        Try
            ' The timer is stopped while this runs and is restarted at the end, or in the Catch
            ' after an error, so an exception cannot leave it off.
            tmrHoraAtual.Enabled = False
            ' The untransmitted-receipt warning is checked only when NFC-e is the active emitter
            ' and offline mode is on.
            If configuracao.Caixa.EmissorAtivo = ModeloEmissor.Emissor_Nfce And configuracao.Caixa.NfceOffLine = True Then
                If funcoesLocais.NfceCupomOffLine > 0 Then
                    lblEmpresa.Text = funcoesLocais.NfceCupomOffLine & " Cupon(s) não TRANSMITIDOS"
                    lblEmpresa.BackColor = Color.DarkRed
                    lblEmpresa.ForeColor = Color.White
                    ' Each call with pending receipts flips the company label's visibility, so
                    ' repeated calls make the warning alternate between shown and hidden.
                    If lciLblnomeEmpresa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                        lciLblnomeEmpresa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    Else
                        lciLblnomeEmpresa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    End If
                Else
                    lciLblnomeEmpresa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    ' Restores the trade name in proper case, without the terminal or managerial
                    ' suffix that CarregaDadosPadroes adds.
                    lblEmpresa.Text = StrConv(licenca.Cliente.Item(0).DadosFiscais.Fantasia, VbStrConv.ProperCase)
                    lblEmpresa.BackColor = Color.White
                    lblEmpresa.ForeColor = Color.Black
                End If
            End If

            ' Date and time are shown as day/month/year and 24-hour hours:minutes.
            lblHora2.Text = Format(Date.Now, "dd/MM/yyyy") & " " & Format(Now, "HH:mm")
            ' While the SAT reports days without a connection, the till number is hidden and the
            ' server label becomes a red warning that flips visibility on each call, like the
            ' NFC-e warning.
            If vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao > 0 Then
                lciNumeroCaixa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lblServidor.Text = "SAT " & vendasFuncoes.fiscal.Sat.InformacoesSat.DiasSemConexao & " DIA(S) SEM INTERNET CUIDADO COM MULTA!"
                lblServidor.Appearance.BackColor = Color.DarkRed
                lblServidor.Appearance.ForeColor = Color.WhiteSmoke
                lciServidor.ControlMaxSize = New Size(335, 0)
                If lciServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    lciServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    lciServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
            ElseIf lciNumeroCaixa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                ' Connection is back: the box number and the server label return to their normal state.
                lciNumeroCaixa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lciServidor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                lblServidor.Text = utilitarios.NomeServidor
                lblServidor.Appearance.BackColor = Color.FromArgb(132, 138, 143)
                lblServidor.Appearance.ForeColor = Color.White
                lciServidor.MaxSize = New Size(128, 25)
            End If
            tmrHoraAtual.Enabled = True
        Catch ex As Exception
            tmrHoraAtual.Enabled = True
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CarregaDadosPadroes()
        Try
            Dim comp As String = ""
            ' The terminal suffix takes precedence: a launch terminal with the managerial module
            ' shows only " (TERMINAL DE LANÇAMENTO)".
            If configuracao.Caixa.TerminalLancamento = True Then
                comp = " (TERMINAL DE LANÇAMENTO)"
            ElseIf licenca.Cliente.Item(0).Modulos.ModoGerencial Then
                comp = " (GERENCIAL)"
            End If

            lblEmpresa.Text = StrConv(licenca.Cliente.Item(0).DadosFiscais.Fantasia, VbStrConv.ProperCase) & comp
            lblOperador.Text = StrConv(vendasFuncoes.Abertura.NomeCompletoOperadorAbertura, VbStrConv.ProperCase)
            lblNumeroCaixa.Text = licenca.Cliente.Item(0).DadosFiscais.NumeroCaixa
            lblServidor.Text = utilitarios.NomeServidor
            lblVersao.Text = utilitarios.VersaoSistemaSomenteNumero
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub LimpaCamposLancamentoProduto(Optional ByVal habilitaFocoNoCodigo As Boolean = True)
        Try
            lblDescricaoProduto.Text = ""
            lblValorUnitario.Text = ""
            lblUnidade.Text = ""
            txtQtd.Text = ""
            ' The old image is detached before it is disposed, so the picture box never holds a
            ' disposed image.
            Dim imgAnterior As Image = pctImagemProduto.Image
            pctImagemProduto.Image = Nothing
            If Not imgAnterior Is Nothing Then imgAnterior.Dispose()
            Try
                If configuracao.Geral.LogoEmpresa <> "" Then
                    ' The company logo is cached as Temp\<IdLoja>.jpg under the startup folder and
                    ' is downloaded only when that file is absent.
                    If File.Exists(Application.StartupPath + "\Temp\" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & ".jpg") = False Then
                        utilitarios.DownLoadArquivo(utilitarios.CaminhoCompletoServidorWamp + configuracao.Geral.LogoEmpresa, Application.StartupPath + "\Temp\" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & ".jpg")
                    End If
                    If File.Exists(Application.StartupPath + "\Temp\" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & ".jpg") Then
                        ' The logo is copied into a new Bitmap inside Using, because
                        ' Image.FromFile keeps the file locked until the image is disposed. The
                        ' copy outlives the file handle.
                        Using imgArquivo As Image = Image.FromFile(Application.StartupPath + "\Temp\" & licenca.Cliente.Item(0).DadosFiscais.IdLoja & ".jpg")
                            pctImagemProduto.Image = New Bitmap(imgArquivo)
                        End Using
                    End If

                End If
            Catch ex As Exception

            End Try
            cmbObservacoes.Text = ""
            ' The notes list is emptied here and is refilled only by CarregaObservacaoCadastrada.
            cmbObservacoes.Properties.Items.Clear()
            ' The caller chooses whether the code field is cleared and focused.
            ' ValidaTextoProcuraProdutos passes False, so the typed empty code stays in place.
            If habilitaFocoNoCodigo Then
                txtCodigoProduto.Text = ""
                txtCodigoProduto.Focus()

            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub ValidaTextoProcuraProdutos()
        Try
            ' On the counter an empty code only clears the fields. In other modes an empty
            ' code is looked up as 0 below.
            If Trim(txtCodigoProduto.Text) = "" And vendasFuncoes.LancamentoDados.Modulo = ModuloSistema.BALCAO Then
                LimpaCamposLancamentoProduto(False)
                Exit Sub
            End If
            ' A numeric entry is looked up directly as a product code.
            If IsNumeric(txtCodigoProduto.Text) Then
                ConsultaProduto(txtCodigoProduto.Text)
            Else
                If Trim(txtCodigoProduto.Text) = "" Then
                    ConsultaProduto(0)
                    Exit Sub
                End If
                ' The search form is created once and then reused on later calls.
                If IsNothing(form_procura_produtos) Then
                    form_procura_produtos = New frm_pesquisa_produtos()
                End If
                ' Non-numeric text is passed through RemoveAcentuacao and trimmed, then handed to
                ' the search box. The code field is emptied before the dialog opens.
                txtCodigoProduto.Text = Trim(utilitarios.RemoveAcentuacao(txtCodigoProduto.Text, False, True, 0L, False, False, False, False, False))
                form_procura_produtos.teclandoManual = True
                form_procura_produtos.gwTxtPesquisa.txt.Text = txtCodigoProduto.Text
                txtCodigoProduto.Text = ""
                form_procura_produtos.ShowDialog()

                ' A selection above zero is written back as the code. EnterCodigoProduto runs only
                ' if that code is found, and cancelling leaves the field empty.
                If form_procura_produtos.codigoSelecionado > 0 Then
                    txtCodigoProduto.Text = form_procura_produtos.codigoSelecionado
                    If ConsultaProduto(form_procura_produtos.codigoSelecionado) Then
                        EnterCodigoProduto()
                    End If
                End If
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CarregaObservacaoCadastrada()
        Try
            cmbObservacoes.Properties.Items.Clear()
            Dim dt As New DataTable
            ' The licence is loaded on demand because Item(0) is read just below and would fail on
            ' an empty client list.
            If licenca.Cliente.Count <= 0 Then
                licenca.ObterDadosLicenca()
            End If
            cadastro.Produtos.Observacao.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
            ' Notes are loaded only for a numeric code that matches a product with a non-empty
            ' notes group. Otherwise the list stays empty.
            If IsNumeric(txtCodigoProduto.Text) Then
                cadastro.Produtos.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
                cadastro.Produtos.DadosGerais.CodigoProduto = txtCodigoProduto.Text
                If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(TipoConexaoBancoDados.Local, True, True, False, False, "", False) = True Then

                    If cadastro.Produtos.DadosGerais.grupoObservacao <> "" Then
                        cadastro.Produtos.Observacao.IdLoja = licenca.Cliente.Item(0).DadosFiscais.IdLoja
                        cadastro.Produtos.Observacao.Titulo = cadastro.Produtos.DadosGerais.grupoObservacao
                        dt = cadastro.Produtos.Observacao.CarregaObservacaoPeloTitulo()
                        If dt.Rows.Count > 0 Then
                            For i As Integer = 0 To dt.Rows.Count - 1
                                ' Each row's "obs" column becomes one choice. The rows are those
                                ' whose title equals the product's notes group.
                                cmbObservacoes.Properties.Items.Add(dt.Rows(i).Item("obs"))
                            Next
                        End If
                    Else
                        cmbObservacoes.Properties.Items.Clear()
                    End If
                End If
            End If
            cmbObservacoes.Text = ""
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

    Sub CalculaValorProduto()
        Try
            Dim qtd As Decimal = 0
            Dim valorTotal As Decimal = 0
            ' A non-numeric code leaves lblSubTotal unchanged.
            If IsNumeric(txtCodigoProduto.Text) = False Then
                Exit Sub
            End If
            If ConsultaProduto(txtCodigoProduto.Text) = True Then
                ' A quantity that is not numeric counts as 1. For example, price 12.50 with
                ' quantity 3 gives 37.50, and with an empty quantity it gives 12.50.
                qtd = IIf(IsNumeric(txtQtd.Text), txtQtd.Text, 1)
                valorTotal = cadastro.Produtos.DadosGerais.PrecoVenda * qtd
                ' The result overwrites lblSubTotal, the same label that holds the sale subtotal
                ' elsewhere.
                lblSubTotal.Text = utilitarios.FormataMoedaBrasil(valorTotal, True, 2)
            Else
                ' An unknown code shows "0,00".
                lblSubTotal.Text = "0,00"
            End If
        Catch ex As Exception
            funcoesLocais.GravaErroGeral(ex, True)
        End Try
    End Sub

End Class
