' Issues the fiscal coupon for a finished sale on one of two devices, and wires up the receipt
' form's show, load and keyboard events. The SAT routine fills the shared vendasFuncoes.fiscal
' objects from the current sale (LancamentoDados) and the till opening (Abertura). It then either
' emits directly and records the result with GravaDadosFiscal, or hands the whole request to
' GerenciadorSat. The ECF routine drives the printer in a fixed order: check state, open the
' coupon, register items, subtotal, post payments, close with footer text, then record. Both
' routines show their own error boxes and return only True or False, so callers just branch on the
' result.
Imports GwCadastro
Imports GwEnum
Imports GwFiscal
Imports GwUtil
Imports CytaRio.ModuloSistema

Partial Public Class frm_recebimento_venda
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True when the SAT coupon was emitted, either by the direct SAT object or by the
    ''' manager. Any exception inside the outer Try is shown and turned into False. Licence data
    ''' comes first because the store id and till number are read from licenca.Cliente(0).
    ''' </summary>
    Public Function EmiteCupomFiscalSat() As Boolean


        Try

            'Carregando dados da licença
            If licenca.Cliente.Count <= 0 Then
                ' The licence is loaded only when the client list is empty, so the first call pays
                ' the cost and later calls reuse it. Cliente(0) below assumes the list has at
                ' least one entry after this.
                licenca.ObterDadosLicenca()
            End If

            ' This setting chooses the path. True emits through vendasFuncoes.fiscal.Sat in this
            ' process; False sends a request to GerenciadorSat instead.
            If configuracao.Caixa.NaoUsarGerenciadorSat Then

                vendasFuncoes.fiscal.Sat.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
                vendasFuncoes.fiscal.Sat.NumeroPedido = vendasFuncoes.LancamentoDados.NumeroPedido
                vendasFuncoes.fiscal.Sat.MesaCartao = vendasFuncoes.LancamentoDados.MesaCartao
                ' The system module is mapped one to one onto the fiscal library's own enum. A
                ' module outside these four cases leaves Sat.Modulo holding whatever value it had
                ' before.
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case CytaRio.ModuloSistema.Padrao
                        vendasFuncoes.fiscal.Sat.Modulo = GwFiscal.ModuloVenda.Padrao
                    Case CytaRio.ModuloSistema.Balcao
                        vendasFuncoes.fiscal.Sat.Modulo = GwFiscal.ModuloVenda.Balcao
                    Case CytaRio.ModuloSistema.Tele
                        vendasFuncoes.fiscal.Sat.Modulo = GwFiscal.ModuloVenda.Tele
                    Case CytaRio.ModuloSistema.MESA
                        vendasFuncoes.fiscal.Sat.Modulo = GwFiscal.ModuloVenda.MESA
                End Select


                'Enviando cupom Fiscal
                If vendasFuncoes.fiscal.Sat.EmissaoCupomFiscal Then


                    ' Recording runs in its own Try, so a database failure after a successful
                    ' emission only warns the user and the method still returns True.
                    Try
                        ' After emission the table number is looked up again from the order
                        ' number, replacing the value copied from LancamentoDados. This looked-up
                        ' value is the one written to the record.
                        vendasFuncoes.fiscal.Sat.MesaCartao = vendasFuncoes.MesaObterNumeroMesaPeloNumeroPedido(vendasFuncoes.LancamentoDados.NumeroPedido, False)

                        ' The movement date is Abertura.DataBaseMovimento, as on the ECF path. The
                        ' file location is the server link joined to the file name.
                        vendasFuncoes.fiscal.GravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja,
                                                              licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                              vendasFuncoes.fiscal.Sat.NumeroPedido,
                                                              0,
                                                              vendasFuncoes.Abertura.CodigoOperadorAbertura,
                                                              vendasFuncoes.Abertura.NomeCompletoOperadorAbertura,
                                                              vendasFuncoes.fiscal.Sat.XmlSat.informacao.identificacao.dataHoraEmissao,
                                                              vendasFuncoes.Abertura.DataBaseMovimento,
                                                              TipoEmissorSistema.SAT,
                                                              "",
                                                              vendasFuncoes.fiscal.Sat.XmlSat.informacao.identificacao.nCFe,
                                                              vendasFuncoes.fiscal.Sat.XmlSat.informacao.identificacao.nserieSAT,
                                                              vendasFuncoes.fiscal.Sat.XmlSat.informacao.total.valorCupom,
                                                              StatusOperacao.EMITIDO,
                                                              vendasFuncoes.fiscal.Sat.XmlSat.informacao.Id,
                                                              vendasFuncoes.fiscal.Sat.LinkDownloadServidor + vendasFuncoes.fiscal.Sat.nomeArquivoFiscal,
                                                              vendasFuncoes.fiscal.Sat.Modulo,
                                                              vendasFuncoes.fiscal.Sat.MesaCartao)
                    Catch ex As Exception
                        ' The error is shown rather than rethrown, so flow still reaches Return
                        ' True below.
                        MsgBox("Ocorreu um erro na gravação dos dados fiscais na tabela GwFiscal:" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Cydarel")
                    End Try

                    Return True


                Else

                    ' When emission fails, the SAT object's Ocorrencia holds the reason text shown
                    ' to the operator.
                    MsgBox(vendasFuncoes.fiscal.Sat.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Return False

                End If

            Else

                ' On the manager path the order number, operator code and name, and table go into
                ' GerenciadorSat. This branch makes no GravaDadosFiscal call of its own.
                vendasFuncoes.fiscal.GerenciadorSat.NumeroPedido = vendasFuncoes.LancamentoDados.NumeroPedido
                vendasFuncoes.fiscal.GerenciadorSat.CodigoOperador = vendasFuncoes.Abertura.CodigoOperadorAbertura
                vendasFuncoes.fiscal.GerenciadorSat.NomeOperador = vendasFuncoes.Abertura.NomeCompletoOperadorAbertura
                vendasFuncoes.fiscal.GerenciadorSat.MesaCartao = vendasFuncoes.LancamentoDados.MesaCartao

                ' This is the same module mapping as the direct path, but it writes
                ' ModuloVendaSelecao. Unmatched modules again leave the previous value in place.
                Select Case vendasFuncoes.LancamentoDados.Modulo
                    Case CytaRio.ModuloSistema.Padrao
                        vendasFuncoes.fiscal.GerenciadorSat.ModuloVendaSelecao = GwFiscal.ModuloVenda.Padrao
                    Case CytaRio.ModuloSistema.Balcao
                        vendasFuncoes.fiscal.GerenciadorSat.ModuloVendaSelecao = GwFiscal.ModuloVenda.Balcao
                    Case CytaRio.ModuloSistema.Tele
                        vendasFuncoes.fiscal.GerenciadorSat.ModuloVendaSelecao = GwFiscal.ModuloVenda.Tele
                    Case CytaRio.ModuloSistema.MESA
                        vendasFuncoes.fiscal.GerenciadorSat.ModuloVendaSelecao = GwFiscal.ModuloVenda.MESA
                End Select

                ' The shared SAT object also gets this sale's table, so it matches the manager's
                ' value after the call.
                vendasFuncoes.fiscal.Sat.MesaCartao = vendasFuncoes.LancamentoDados.MesaCartao

                'Enviando cupom fiscal
                If vendasFuncoes.fiscal.GerenciadorSat.RealizaComunicacaoServidor(OpcaoSolicitacaoGerenciadorFiscalEnum.SAT_CUPOM_FISCAL) Then

                    Return True

                Else

                    ' The manager's reply message is the only error detail available on this path.
                    MsgBox(vendasFuncoes.fiscal.GerenciadorSat.Resposta.MensangemGerenciador, MsgBoxStyle.Critical, "Cydarel")
                    Return False

                End If
            End If
        Catch ex As Exception
            ' This catches anything thrown while loading the licence, setting properties or
            ' talking to either device.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Prints the coupon on the ECF printer step by step. It returns False at the first step the
    ''' device rejects, after showing Ecf.Ocorrencia. True means the coupon was closed, even if
    ''' recording it in the database failed afterwards.
    ''' </summary>
    Public Function EmiteCupomFiscalECF() As Boolean

        Try

            Dim rst_produtos As DataTable = New DataTable
            Dim formaRecebimentoResumidoCupom As String = ""
            Dim cupomPedido As String = ""
            Dim descontoAplicado As Boolean = False

            ' sequencial counts the items already sent to the printer, starting at 1. It is passed
            ' to every discount or surcharge call and decides the first-item flag for the tax
            ' calculation. It advances only when an item is actually sold, so skipped rows leave
            ' no gaps.
            Dim sequencial As Integer = 1

            'Verificando se o ECF está pronto para emissão
            If Not vendasFuncoes.fiscal.Ecf.EstadoOperacao() Then
                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            'Abrindo o cupom fiscal
            If Not vendasFuncoes.fiscal.Ecf.AbreCupomFiscal(vendasFuncoes.LancamentoDados.CpfCnpj, vendasFuncoes.LancamentoDados.NomeCompletoCliente, vendasFuncoes.LancamentoDados.EnderecoCliente, False) Then
                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            'Criando produtos itens do comprovante
            Do While True

                ' The Do loop runs exactly twice. The first pass lists the sale with fourth
                ' argument 0 and fifth True, and sells only products that accept fractional
                ' quantities. The second pass lists with 1 and False, and sells only products that
                ' don't. A row is sold in a pass only if its product's fractional flag matches
                ' that pass.
                If Not descontoAplicado Then
                    rst_produtos = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, 2, 0, True, True, True, False, False, 26, 0, False, True, 2, "", False, 0, "", True, False, 0, True, True)
                Else
                    rst_produtos = vendasFuncoes.CarregaVendaRealizadaListagem(False, False, 2, 1, False, True, True, False, False, 26, 0, False, True, 2, "", False, 0, "", True, False, 0, True, True)
                End If


                'Incluindo itens do cupom Fiscal
                For i As Integer = 0 To rst_produtos.Rows.Count - 1

                    ' The product search works on shared cadastro.Produtos state. IdLoja and
                    ' CodigoProduto must be set before searching, and the results are read back
                    ' from the same object afterwards.
                    cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja

                    'Carregando dados cadastrais do produto vendidos, com os dados fiscais
                    cadastro.Produtos.DadosGerais.CodigoProduto = rst_produtos.Rows(i).Item("codigo_produto")
                    ' A row whose product can't be found ends the method with False, and the
                    ' message names the row's code and description.
                    If Not cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(0, True, True, False, False, "", False) Then
                        MsgBox("Produto não encontrado no cadastro!" & vbNewLine &
                               "Código: " & rst_produtos.Rows(i).Item("codigo_produto") & " Descrição: " & rst_produtos.Rows(i).Item("descricao_produto"), MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If


                    If Not descontoAplicado Then

                        ' First pass, fractional products only. Quantity and unit price come from
                        ' the sale row; description, rate, tax code and unit come from the product
                        ' register.
                        If cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then

                            If Not vendasFuncoes.fiscal.Ecf.VendeItem(rst_produtos.Rows(i).Item("codigo_produto"), cadastro.Produtos.DadosGerais.DescricaoProduto,
                                                                      cadastro.Produtos.DadosFiscal.EcfAliquota,
                                                                      cadastro.Produtos.DadosFiscal.EcfTributo,
                                                                      rst_produtos.Rows(i).Item("quantidade"),
                                                                      rst_produtos.Rows(i).Item("valor_unitario"),
                                                                      0,
                                                                      cadastro.Produtos.DadosGerais.UnidadeVenda, "$", "D") Then
                                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If


                            'Lancando desconto
                            If CDbl(rst_produtos.Rows(i).Item("desconto")) > 0 Then

                                ' The adjustment applies to the item just sold and is given by
                                ' value. The discount is checked first, so a row with both above
                                ' zero gets only the discount. Example: desconto 2.00 with
                                ' acrescimo 1.00 sends a 2.00 discount and ignores the surcharge.
                                If Not vendasFuncoes.fiscal.Ecf.DescontoAcrescimoItemAnterior(rst_produtos.Rows(i).Item("desconto"), DescontoAcrescimoCupomFiscal.Desconto, OpcaoOperadorCalculo.PorValor, sequencial) Then
                                    MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                                'lançando acrescimo
                            ElseIf CDbl(rst_produtos.Rows(i).Item("acrescimo")) > 0 Then

                                If Not vendasFuncoes.fiscal.Ecf.DescontoAcrescimoItemAnterior(rst_produtos.Rows(i).Item("acrescimo"), DescontoAcrescimoCupomFiscal.Acrescimo, OpcaoOperadorCalculo.PorValor, sequencial) Then
                                    MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            End If

                            ' The tax estimate runs only for products with an NCM code, based on
                            ' the row total. The third argument is True only while sequencial is
                            ' 1, so at most one call per coupon gets True. Example: three items
                            ' sold, all with NCM, give True, False, False.
                            If cadastro.Produtos.DadosFiscal.CodigoNcm <> "" Then
                                'Calculando os valores dos impostos
                                cadastro.Produtos.Ncm.CalculaImpostoIBPT(cadastro.Produtos.DadosFiscal.CodigoNcm, rst_produtos.Rows(i).Item("total"), IIf(sequencial = 1, True, False), False)
                            End If

                            sequencial += 1

                        End If


                    End If


                    If descontoAplicado Then

                        ' Second pass, mirroring the block above for products that don't accept
                        ' fractional quantities. It uses the same adjustment, tax and counter
                        ' rules.
                        If Not cadastro.Produtos.DadosGerais.AceitaQuantidadeFracionadaUnidadeVenda Then

                            If Not vendasFuncoes.fiscal.Ecf.VendeItem(rst_produtos.Rows(i).Item("codigo_produto"), cadastro.Produtos.DadosGerais.DescricaoProduto,
                                                                      cadastro.Produtos.DadosFiscal.EcfAliquota,
                                                                      cadastro.Produtos.DadosFiscal.EcfTributo,
                                                                      rst_produtos.Rows(i).Item("quantidade"),
                                                                      rst_produtos.Rows(i).Item("valor_unitario"),
                                                                      0,
                                                                      cadastro.Produtos.DadosGerais.UnidadeVenda, "$", "D") Then
                                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If


                            'Lancando desconto
                            If CDbl(rst_produtos.Rows(i).Item("desconto")) > 0 Then

                                If Not vendasFuncoes.fiscal.Ecf.DescontoAcrescimoItemAnterior(rst_produtos.Rows(i).Item("desconto"), DescontoAcrescimoCupomFiscal.Desconto, OpcaoOperadorCalculo.PorValor, sequencial) Then
                                    MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If

                                'lançando acrescimo
                            ElseIf CDbl(rst_produtos.Rows(i).Item("acrescimo")) > 0 Then

                                If Not vendasFuncoes.fiscal.Ecf.DescontoAcrescimoItemAnterior(rst_produtos.Rows(i).Item("acrescimo"), DescontoAcrescimoCupomFiscal.Acrescimo, OpcaoOperadorCalculo.PorValor, sequencial) Then
                                    MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            End If

                            If cadastro.Produtos.DadosFiscal.CodigoNcm <> "" Then
                                'Calculando os valores dos impostos
                                cadastro.Produtos.Ncm.CalculaImpostoIBPT(cadastro.Produtos.DadosFiscal.CodigoNcm, rst_produtos.Rows(i).Item("total"), IIf(sequencial = 1, True, False), False)
                            End If

                            sequencial += 1

                        End If
                    End If

                Next

                ' When the loop exits after the second pass, rst_produtos holds the second
                ' listing, which the header below reads.
                If descontoAplicado Then Exit Do
                descontoAplicado = True
            Loop

            'Montando cabeçalho do pedido
            If rst_produtos.Rows.Count > 0 Then

                ' The header is built from the first row of that listing, and only when it has
                ' rows. Only the counter-sale module adds text here; the other modules leave
                ' cupomPedido empty at this point.
                Select Case vendasFuncoes.LancamentoDados.Modulo

                    Case CytaRio.ModuloSistema.Balcao
                        cupomPedido = "BALCÃO" & vbNewLine
                        cupomPedido += "Nº Pedido: " & rst_produtos.Rows(0).Item("numero_pedido") & " Nº Pc: " & rst_produtos.Rows(0).Item("numero_caixa") & vbNewLine
                        cupomPedido += "Operador: " & rst_produtos.Rows(0).Item("nome_operador") & vbNewLine

                        ' The pickup line is added only when senha_pedido is above zero. The
                        ' angle-bracket tags are carried inside the text handed to FechaCupom.
                        If CDbl(rst_produtos.Rows(0).Item("senha_pedido")) > 0 Then
                            cupomPedido += "<ce>Senha Retirada: <e>" & rst_produtos.Rows(0).Item("senha_pedido") & "</e></ce>" & vbNewLine
                        End If

                    Case CytaRio.ModuloSistema.Tele

                    Case CytaRio.ModuloSistema.MESA

                    Case CytaRio.ModuloSistema.Padrao


                End Select

            End If


            'Subtotalizando cupom Fiscal
            If Not vendasFuncoes.fiscal.Ecf.SubtotalizaCupom(0, "") Then
                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If


            ' rst_produtos is reused for the payments already posted for this module. Each row is
            ' sent to the printer as one payment, in list order.
            rst_produtos = vendasFuncoes.CarregaPagamentosLancados(vendasFuncoes.LancamentoDados.Modulo, 0, False, False, False, False, "", True, 0, 0, "")
            'Lancando formas de pagamento
            For i As Integer = 0 To rst_produtos.Rows.Count - 1

                ' The stored type is reduced to the name of a payment form on the printer. Debit
                ' and credit both become Cartao, and boleto is posted as Dinheiro. Any other type
                ' ends the method with False.
                Select Case cadastro.FormasRecebimento.ObtemTipoPagamentoRetornoVariavel(rst_produtos.Rows(i).Item("tipo"))
                    Case TipoPagamentos.Cheque
                        formaRecebimentoResumidoCupom = "Cheque"
                    Case TipoPagamentos.Cortesia
                        formaRecebimentoResumidoCupom = "Cortesia"
                    Case TipoPagamentos.Debito
                        formaRecebimentoResumidoCupom = "Cartao"
                    Case TipoPagamentos.Credito
                        formaRecebimentoResumidoCupom = "Cartao"
                    Case TipoPagamentos.ESPECIE
                        formaRecebimentoResumidoCupom = "Dinheiro"
                    Case TipoPagamentos.Pendura
                        formaRecebimentoResumidoCupom = "Pendura"
                    Case TipoPagamentos.BOLETO
                        formaRecebimentoResumidoCupom = "Dinheiro"
                    Case TipoPagamentos.Ticket
                        formaRecebimentoResumidoCupom = "Ticket"
                    Case TipoPagamentos.Pix
                        formaRecebimentoResumidoCupom = "Pix"
                    Case Else
                        MsgBox("Especie não homologada para pagamento!" & vbNewLine & rst_produtos.Rows(i).Item("tipo"), MsgBoxStyle.Critical, "Cydarel")
                        Return False
                End Select


                ' The printer's index for the name is looked up first. EfetuaPagamento then reads
                ' it back from Ecf.IndiceFormaPagamento, so these two calls must stay in this
                ' order.
                If Not vendasFuncoes.fiscal.Ecf.LocalizaIndiceFormaPagamento(formaRecebimentoResumidoCupom) Then
                    MsgBox("Não foi possível selecionar o indice da forma de pagamento no ecf:" & vbNewLine &
                           rst_produtos.Rows(i).Item("tipo"), MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If

                If Not vendasFuncoes.fiscal.Ecf.EfetuaPagamento(vendasFuncoes.fiscal.Ecf.IndiceFormaPagamento,
                                                                rst_produtos.Rows(i).Item("valor"),
                                                                "",
                                                                False,
                                                                0) Then
                    MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
            Next


            'Montando mensagem de rodapé
            cupomPedido += cadastro.Produtos.Ncm.TextoRetorno & vbNewLine
            ' Each configured fiscal message is appended with its own line break only when it
            ' isn't empty, so blank settings leave no empty lines. This text follows the tax text
            ' built up by the NCM calculations.
            cupomPedido += IIf(configuracao.Geral.MensagemFiscal1 <> "", configuracao.Geral.MensagemFiscal1 & vbNewLine, "")
            cupomPedido += IIf(configuracao.Geral.MensagemFiscal2 <> "", configuracao.Geral.MensagemFiscal2 & vbNewLine, "")
            cupomPedido += IIf(configuracao.Geral.MensagemFiscal3 <> "", configuracao.Geral.MensagemFiscal3 & vbNewLine, "")
            ' The version line is the last line of the footer text handed to FechaCupom.
            cupomPedido += "<n>" & utilitarios.VersaoSistemaCompleto & " pdvsistema.example</n>" & vbNewLine


            'Fechando Recebimento do Cupom Fiscal Resumido
            If Not vendasFuncoes.fiscal.Ecf.FechaCupom(cupomPedido) Then

                ' If closing fails, the database record below is never written.
                MsgBox(vendasFuncoes.fiscal.Ecf.Ocorrencia, MsgBoxStyle.Critical, "Cydarel")
                Return False

            Else
                Try

                    ' This uses the data the ECF object reports for the closed coupon: time,
                    ' number, serial and total. Where the SAT path passes the key, file location,
                    ' module and table, this call passes empty strings and zeros.
                    vendasFuncoes.fiscal.GravaDadosFiscal(licenca.Cliente(0).DadosFiscais.IdLoja,
                                                          licenca.Cliente(0).DadosFiscais.NumeroCaixa,
                                                          vendasFuncoes.LancamentoDados.NumeroPedido,
                                                          0,
                                                          vendasFuncoes.Abertura.CodigoOperadorAbertura,
                                                          vendasFuncoes.Abertura.NomeCompletoOperadorAbertura,
                                                          vendasFuncoes.fiscal.Ecf.DadosCupomFiscal.DataHoraEmissor,
                                                          vendasFuncoes.Abertura.DataBaseMovimento,
                                                          TipoEmissorSistema.ECF,
                                                          "",
                                                          vendasFuncoes.fiscal.Ecf.DadosCupomFiscal.NumeroCupom,
                                                          vendasFuncoes.fiscal.Ecf.DadosCupomFiscal.NumeroSerieEquipamento,
                                                          vendasFuncoes.fiscal.Ecf.DadosCupomFiscal.TotalCupomFiscal,
                                                          StatusOperacao.EMITIDO, "", "", 0, 0)
                Catch ex As Exception
                    ' A recording failure is only reported; the coupon is already closed, so the
                    ' method still returns True.
                    MsgBox("Não foi possível realizar a gravação dos dados do cupom fiscal no banco de dados, porem a emissão foi concluída com sucesso!" & vbNewLine &
                           ex.Message, MsgBoxStyle.Critical, "Cydarel")
                End Try

            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This runs when the form is first displayed. The Visible check skips all setup if the form
    ''' isn't visible at that moment.
    ''' </summary>
    Private Sub frm_recebimento_venda_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Me.Visible Then

            ' fecharAutomatico starts False and is switched on only when an order number was
            ' handed in before showing.
            fecharAutomatico = False

            ' Initial focus depends on the sale module: CPF entry for counter sales, and the table
            ' or order box otherwise.
            Select Case vendasFuncoes.LancamentoDados.Modulo

                    Case Balcao
                        txtCpf.Focus()
                    Case Restaurante
                        txtMesa.Select()
                    Case Padrao, Tele
                        txtMesa.Select()

            End Select

            ' This runs after the module focus, so when settling a pendura credit the payment list
            ' takes the focus.
            If baixaCreditoPendura Then
                tvFormasPagamento.Focus()
            End If

            ' A preset order number is copied into the table box and loaded straight away. It is
            ' reset to 0 before loading, so a later show won't load it again.
            If numeroControleOuPedido > 0 Then
                txtMesa.Text = numeroControleOuPedido
                numeroControleOuPedido = 0
                fecharAutomatico = True
                CarregaMesaCartaoBaixa()
            End If

        End If
    End Sub

    ''' <summary>
    ''' All form setup happens in NovoFormLoad.
    ''' </summary>
    Private Sub frm_recebimento_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovoFormLoad()
    End Sub

    ''' <summary>
    ''' Each shortcut is tested with its own If rather than ElseIf, so one key event checks them
    ''' all. Ctrl shortcuts compare Modifiers with Keys.Control exactly, so Ctrl+Shift combinations
    ''' don't fire them.
    ''' </summary>
    Private Sub frm_recebimento_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        'Ignorando teclas se o controle não estiver habilitado
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then
            NovaVenda(True)
        End If

        ' F9 and F10 call the same settlement routine and differ only in the third argument, which
        ' is True for F9.
        If e.KeyCode = Keys.F9 Then
            BaixaRecebimento(False, False, True, False)
        End If

        If e.KeyCode = Keys.F10 Then
            BaixaRecebimento(False, False, False, False)
        End If

        If e.KeyCode = Keys.F4 Then
            DescontoProduto()
        End If

        If e.KeyCode = Keys.M AndAlso e.Modifiers = Keys.Control Then
            AbreContadorMoedas()
        End If

        If e.KeyCode = Keys.N AndAlso e.Modifiers = Keys.Control Then
            CadastroCliente()
        End If

        If e.KeyCode = Keys.C AndAlso e.Modifiers = Keys.Control Then
            Calculadora()
        End If

        If e.KeyCode = Keys.D AndAlso e.Modifiers = Keys.Control Then
            DivisaoCupom()
        End If

        If e.KeyCode = Keys.F8 Then
            ' F8 recalculates the service charge only for counter sales with the counter service
            ' option on. And evaluates both sides even when the first is False.
            If configuracao.Geral.HabilitarServicoBalcao And vendasFuncoes.LancamentoDados.Modulo = Balcao Then
                RecalcularServico()
            End If
        End If

        'Menus rapios
        If e.KeyCode = Keys.F12 Then
            AbrirEstacionamento()
        End If

        If e.KeyCode = Keys.T AndAlso e.Modifiers = Keys.Control Then
            ' Ctrl+T runs F9's settlement with the first argument True, and only when the licence
            ' includes the SatContingencia module.
            If licenca.Cliente(0).Modulos.SatContingencia Then BaixaRecebimento(True, False, True, False)
        End If

        ' Escape closes through Fechar(True) rather than closing the form directly.
        If e.KeyCode = Keys.Escape Then
            Fechar(True)
        End If
    End Sub

End Class
