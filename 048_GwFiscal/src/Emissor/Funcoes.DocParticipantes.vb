' Fills parts of an ACBrLib NotaFiscal: the COFINS group of one product item, then the payments
' and installments, carrier, recipient, authorised XML readers and issuer of the note. Each Doc
' method takes the note and a cls_fiscal_parametro. It first picks its data source by
' parametros.Modulo: local gw_vendas or gw_caixa_detalha rows for sales modules, or gw_nota_* rows
' found by numero_controle for ORCAMENTO. It then maps the fields by parametros.ModuloFiscal. The
' methods share class state: licenca.Cliente(0) for store data, cadastro.Produtos.GrupoFiscal for
' the current product's tax group, and _bcCofins as the COFINS base. DocFaturamento reads
' nota.Total, so the totals must be filled before it runs.
Imports ACBrLib.NFe
Imports GwCadastro
Imports GwEnum
Imports GwLicenca
Imports CytaRio

Namespace Emissor
Partial Public Class Funcoes

    ''' <summary>
    ''' Reads the tax group from cadastro.Produtos.GrupoFiscal, not from the item, so the caller
    ''' must load the product being processed before calling this. Only groups 01 and 02 write
    ''' anything to item.COFINS.
    ''' </summary>
    Private Sub ObterCofins(item As ProdutoNFe)
        Try
            Select Case cadastro.Produtos.GrupoFiscal.Grupo_cofins
                Case Is = GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo, GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada
                    ' The outer Case has already narrowed the group to 01 or 02. This inner Select
                    ' only chooses the matching CST code, cof01 or cof02.
                    Select Case cadastro.Produtos.GrupoFiscal.Grupo_cofins
                        Case Is = GrupoPisCofinsEnum._01_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_normal_cumulativo_não_cumulativo
                            item.COFINS.CST = ACBrLib.Core.DFe.CSTCofins.cof01
                        Case Is = GrupoPisCofinsEnum._02_Operação_Tributável_base_de_cálculo_valor_da_operação_alíquota_diferenciada
                            item.COFINS.CST = ACBrLib.Core.DFe.CSTCofins.cof02
                        Case Else
                    End Select
                    'Cofins tributado pela aliquota
                    Cofins01_02Calculo(item)
                ' Group 03 is accepted but sets neither a CST nor any values on item.COFINS.
                Case Is = GrupoPisCofinsEnum._03_Operação_Tributável_base_de_cálculo_quantidade_vendida_x_alíquota_por_unidade_de_produto
                    'Cofins tributado por produto

                Case Is = GrupoPisCofinsEnum._04_Operação_Tributável_tributação_monofásica_alíquota_zero,
                        GrupoPisCofinsEnum._06_Operação_Tributável_alíquota_zero,
                        GrupoPisCofinsEnum._07_Operação_Isenta_da_Contribuição,
                        GrupoPisCofinsEnum._08_Operação_Sem_Incidência_da_Contribuição,
                        GrupoPisCofinsEnum._09_Operação_com_Suspensão_da_Contribuição

                ' These groups pass without error and leave item.COFINS as the caller built it.
                Case Is = GrupoPisCofinsEnum._49_Outras_Operações_de_Saída,
                        GrupoPisCofinsEnum._50_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno,
                        GrupoPisCofinsEnum._51_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno,
                        GrupoPisCofinsEnum._52_Operação_com_Direito_a_Crédito_Vinculada_Exclusivamente_a_Receita_de_Exportação,
                        GrupoPisCofinsEnum._53_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno,
                        GrupoPisCofinsEnum._54_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação,
                        GrupoPisCofinsEnum._55_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação,
                        GrupoPisCofinsEnum._56_Operação_com_Direito_a_Crédito_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação,
                        GrupoPisCofinsEnum._60_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Tributada_no_Mercado_Interno,
                        GrupoPisCofinsEnum._61_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_Não_Tributada_no_Mercado_Interno,
                        GrupoPisCofinsEnum._62_Crédito_Presumido_Operação_de_Aquisição_Vinculada_Exclusivamente_a_Receita_de_Exportação,
                        GrupoPisCofinsEnum._63_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno,
                        GrupoPisCofinsEnum._64_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_no_Mercado_Interno_e_de_Exportação,
                        GrupoPisCofinsEnum._65_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Não_Tributadas_no_Mercado_Interno_e_de_Exportação,
                        GrupoPisCofinsEnum._66_Crédito_Presumido_Operação_de_Aquisição_Vinculada_a_Receitas_Tributadas_e_Não_Tributadas_no_Mercado_Interno_e_de_Exportação,
                        GrupoPisCofinsEnum._67_Crédito_Presumido_Outras_Operações,
                        GrupoPisCofinsEnum._70_Operação_de_Aquisição_sem_Direito_a_Crédito,
                        GrupoPisCofinsEnum._71_Operação_de_Aquisição_com_Isenção,
                        GrupoPisCofinsEnum._72_Operação_de_Aquisição_com_Suspensão,
                        GrupoPisCofinsEnum._73_Operação_de_Aquisição_a_Alíquota_Zero,
                        GrupoPisCofinsEnum._74_Operação_de_Aquisição_sem_Incidência_da_Contribuição,
                        GrupoPisCofinsEnum._75_Operação_de_Aquisição_por_Substituição_Tributária,
                        GrupoPisCofinsEnum._98_Outras_Operações_de_Entrada,
                        GrupoPisCofinsEnum._99_Outras_Operações
                'Cofins não mapeados no Garçom Web

                Case Else
                    ' Any group not listed above stops the item with an error that carries the
                    ' group's text.
                    Throw New Exception("Grupo pis não homologado: " & cadastro.Produtos.GrupoFiscal.GrupoPisTexto)
            End Select

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' vBC is _bcCofins formatted to 2 decimals. vCOFINS is the Cofins_pCOFINS percentage of that
    ''' already formatted base, also formatted to 2 decimals, so the value is derived from the same
    ''' base that is written to the note.
    ''' </summary>
    Private Sub Cofins01_02Calculo(item As ProdutoNFe)
        Try
            With item.COFINS
                .pCOFINS = cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS
                .vBC = utilitarios.FormataMoedaBrasil(_bcCofins, True, 2)
                .vCOFINS = utilitarios.FormataMoedaBrasil(utilitarios.CalculaPorcentagem(utilitarios.FormataMoedaBrasil(_bcCofins, True, 2), cadastro.Produtos.GrupoFiscal.Cofins_pCOFINS), True, 2)
            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds payments, and for ORCAMENTO also duplicates and the invoice block. It reads
    ''' nota.Total.vNF and vDesc, so those totals must already be set. Modules not handled below add
    ''' no payment.
    ''' </summary>
    Private Sub DocFaturamento(nota As NotaFiscal, parametros As cls_fiscal_parametro)
        Try
            Dim dt As New DataTable()
            Dim numero_duplicata As Integer = 0
            Dim sql As String = ""
            Dim obs As String = ""
            Dim l_troco_parcial_diferenca As Decimal = 0

            Select Case parametros.Modulo
                Case Is = ModuloVenda.DELIVERY, ModuloVenda.BALCAO, ModuloVenda.MESA, ModuloVenda.CARTAO
                    ' MESA and CARTAO take their filter from MesaMontaSqlMesaCartao for the whole
                    ' table or card. The other sales modules filter by the single order number.
                    ' Both group the rows by payment type, so each type becomes one payment.
                    If parametros.Modulo = ModuloVenda.MESA Or parametros.Modulo = ModuloVenda.CARTAO Then
                        dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_bruto) as valor,tipo,sum(troco_diferenca) as troco,descricao from gw_caixa_detalha where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.TOTAL_POR_MESA_CARTAO_PEDIDO, licenca.Cliente(0).DadosFiscais.IdLoja, parametros.MesaCartao, False, True, False, "") & " group by tipo order by id asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Else
                        dt = utilitarios.RealizaConecaoMysqlDataTable("select sum(valor_bruto) as valor,tipo,sum(troco_diferenca) as troco,descricao from gw_caixa_detalha where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & parametros.NumeroPedido & "' group by tipo order by id asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    End If

                    ' A sale with no payment rows cannot be issued, so the method stops here.
                    If dt.Rows.Count <= 0 Then
                        Throw New Exception("Forma de pagamento não foi informada!")

                    End If
                    For x As Long = 0 To dt.Rows.Count - 1
                        Dim pagamento As New PagamentoNFe
                        With pagamento

                            ' Only CREDITO, DEBITO and ESPECIE have their own codes. Any other
                            ' type is sent as fpOutro, with the row's descricao as its text.
                            Select Case dt.Rows(x)("tipo")
                                Case Is = "CREDITO"
                                    .tPag = FormaPagamento.fpCartaoCredito
                                Case Is = "DEBITO"
                                    .tPag = FormaPagamento.fpCartaoDebito
                                Case Is = "ESPECIE"
                                    .tPag = FormaPagamento.fpDinheiro
                                Case Else
                                    .tPag = FormaPagamento.fpOutro
                                    .xPag = dt.Rows(x)("descricao")
                            End Select

                            ' Only card payments are marked as paid on sight and not integrated.
                            ' Cash and other payments keep the PagamentoNFe defaults.
                            Select Case .tPag
                                Case FormaPagamento.fpCartaoCredito, FormaPagamento.fpCartaoDebito
                                    .indPag = IndicadorPagamento.ipVista
                                    .tpIntegra = TpIntegra.tiPagNaoIntegrado

                            End Select

                            .vPag = dt.Rows(x)("valor")

                            ' Change starts at zero on every payment. The total change is placed
                            ' on one payment after the loop.
                            .vTroco = 0

                        End With

                        nota.Pagamentos.Add(pagamento)
                        ' Keeps a running sum of all amounts paid, which is compared with the note
                        ' total after the loop.
                        l_troco_parcial_diferenca += CDec(dt.Rows(x)("valor"))

                    Next

                    ' The change is the amount paid minus vNF, formatted to 2 decimals. For
                    ' example, 50.00 in cash plus 30.00 on credit against a vNF of 70.00 gives
                    ' 10.00.
                    l_troco_parcial_diferenca = utilitarios.FormataMoedaBrasil(l_troco_parcial_diferenca - nota.Total.vNF, True, 2)

                    ' Only a positive difference becomes change, and it goes on the first entry of
                    ' nota.Pagamentos. If the amount paid is short or exact, no change is
                    ' recorded.
                    If l_troco_parcial_diferenca > 0 Then
                        nota.Pagamentos(0).vTroco = l_troco_parcial_diferenca

                    End If

                ' ORCAMENTO reads its installments from gw_nota_faturamento by control number. The
                ' rows come in due-date order, so duplicate 001 is the earliest one.
                Case Is = ModuloVenda.ORCAMENTO
                    'O orçamento não pode ser para presumido, a saida de nota do cliente para um prestado de serviço seja compatível ao valor
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_faturamento where excluido=0 and numero_controle='" & parametros.NumeroPedido & "' order by data_vencimento asc", TipoConexaoBancoDados.LOCAL, "", "evrafen")


                    With nota.Pagamentos
                        ' With no installment rows, the note gets a single "no payment" entry and
                        ' no invoice block.
                        If dt.Rows.Count <= 0 Then
                            .Add(New PagamentoNFe With {.tpIntegra = TpIntegra.tiNaoInformado, .indPag = IndicadorPagamento.ipNenhum, .tPag = FormaPagamento.fpSemPagamento})
                        Else


                            ' A single payment entry stands for all installments. It is marked as
                            ' on credit when there is more than one row, and as paid on sight when
                            ' there is exactly one.
                            .Add(New PagamentoNFe With {.indPag = IIf(dt.Rows.Count > 1, IndicadorPagamento.ipPrazo, IndicadorPagamento.ipVista)})

                            For x As Long = 0 To dt.Rows.Count - 1

                                ' Duplicate numbers start at 1 and follow the row position.
                                numero_duplicata = x + 1

                                sql = numero_duplicata

                                If String.IsNullOrEmpty(sql) Then
                                    sql = 1
                                End If

                                ' nDup is zero-padded on the left to three characters. For
                                ' example, row 0 gives "001" and row 11 gives "012", while a
                                ' number of three or more digits is used as it is.
                                With nota.Duplicatas
                                    .Add(New DuplicataNFe With {.dVenc = CDate(dt.Rows(x)("data_vencimento")),
                                            .nDup = IIf(Len(sql) >= 3, sql, utilitarios.PreencheValorComCaracter(sql, "0", 3, PosicaoConteudo.ESQUERDA)),
                                            .vDup = dt.Rows(x)("valor_duplicata")})
                                End With

                            Next

                            ' The invoice takes the note number. Its original value adds the
                            ' discount back, so a vNF of 90.00 with a vDesc of 10.00 gives a vOrig
                            ' of 100.00 and a vLiq of 90.00.
                            With nota.Fatura
                                .nFat = nota.Identificacao.nNF
                                .vOrig = nota.Total.vNF + nota.Total.vDesc
                                .vDesc = nota.Total.vDesc
                                .vLiq = nota.Total.vNF
                            End With

                        End If

                    End With

            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub DocTransportadora(nota As NotaFiscal, parametros As cls_fiscal_parametro)
        Try
            'Aqui está a configuração da maneira que o frete será feito, seja por correio, BR Honda, autorizada ou outros
            Dim dt As New DataTable()

            ' Every sales module is issued without freight and returns at once. Only ORCAMENTO
            ' goes on to read a freight record.
            Select Case parametros.Modulo
                Case Is = ModuloVenda.MESA, ModuloVenda.CARTAO, ModuloVenda.BALCAO
                    nota.Transportador.modFrete = ModalidadeFrete.mfSemFrete
                    Exit Sub
                Case Is = ModuloVenda.DELIVERY
                    nota.Transportador.modFrete = ModalidadeFrete.mfSemFrete
                    Exit Sub

                Case Is = ModuloVenda.ORCAMENTO
                    'O orçamento não pode ser para presumido, a saida de nota do cliente para um prestado de serviço seja compatível ao valor
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_frete where excluido=0 and numero_controle='" & parametros.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    ' For ORCAMENTO, a control number with no freight row stops the issue.
                    If dt.Rows.Count <= 0 Then
                        Throw New Exception("Nº de controle não foi encontrado!")

                    End If

            End Select

            With nota.Transportador
                ' The freight mode comes from the stored modulo_frete column of the first row.
                .modFrete = dt.Rows(0)("modulo_frete")

            End With

            ' Carrier data is filled in only when the record says there is freight.
            If Not nota.Transportador.modFrete = ModalidadeFrete.mfSemFrete Then


                With nota.Transportador
                    .CNPJCPF = dt.Rows(0)("CNPJ")
                    .xNome = dt.Rows(0)("xNome")
                    .IE = dt.Rows(0)("IE")
                    .xEnder = dt.Rows(0)("xEnder")
                    .xMun = dt.Rows(0)("xMun")
                    .UF = dt.Rows(0)("UF")
                    ' This overwrites the xNome set a few lines above, so the carrier name that is
                    ' sent is the razao column.
                    .xNome = dt.Rows(0)("razao")

                End With

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Fills the recipient. For NFCE the data is optional and is taken from the sale. For NFE every
    ''' listed column is read from the first row.
    ''' </summary>
    Private Sub DocDestinatario(nota As NotaFiscal, parametros As cls_fiscal_parametro)
        Try
            Dim dt As New DataTable()

            Select Case parametros.Modulo
                Case Is = ModuloVenda.DELIVERY, ModuloVenda.BALCAO
                    ' A sale linked to a table or card reads every open sale of that table through
                    ' MesaMontaSqlMesaCartao. Only the first row is used later.
                    If parametros.MesaCartao > 0 Then
                        Dim sql As String = "select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.PECORRER_VENDAS_ABERTA, licenca.Cliente(0).DadosFiscais.IdLoja, parametros.MesaCartao, False, True, False, "") & " order by id asc"
                        dt = utilitarios.RealizaConecaoMysqlDataTable(sql, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Else
                        ' An order with no table (a counter sale: EmissaoDfe turns one with a table into MESA) is read by its number, as DocProdutos does.
                        dt = utilitarios.ExecutaConsulta("select * from gw_vendas where excluido=0 and idloja=@idloja and numero_pedido=@numero_pedido order by id asc",
                                                         {New MySql.Data.MySqlClient.MySqlParameter("@idloja", licenca.Cliente(0).DadosFiscais.IdLoja), New MySql.Data.MySqlClient.MySqlParameter("@numero_pedido", parametros.NumeroPedido)})
                    End If

                    ' For DELIVERY and BALCAO, no matching sale row stops the issue.
                    If dt.Rows.Count <= 0 Then
                        Throw New Exception("Nº de controle não foi encontrado!")

                    End If

                Case Is = ModuloVenda.ORCAMENTO
                    'O orçamento não pode ser para presumido, a saida de nota do cliente para um prestado de serviço seja compatível ao valor
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_destinatario where excluido=0 and numero_controle='" & parametros.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    If dt.Rows.Count <= 0 Then
                        Throw New Exception("Nº de controle não foi encontrado!")

                    End If
                Case Else
                    ' Other modules read the sale by order number without checking for rows.
                    ' Below, the NFCE branch skips the data when there are no rows.
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & parametros.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")


            End Select

            With nota.Destinatario

                ' Each fiscal model maps different fields. Any other model leaves the recipient
                ' unchanged.
                Select Case parametros.ModuloFiscal
                    Case Is = TipoEmissorSistema.NFCE
                        If dt.Rows.Count > 0 Then
                            ' A document shorter than 11 characters is blanked in the in-memory
                            ' row only, so no CNPJCPF is sent. For example, "1234567" is dropped,
                            ' while an 11-character CPF is kept.
                            If dt.Rows(0)("cpf_cnpj").ToString().Length < 11 Then
                                dt.Rows(0)("cpf_cnpj") = ""
                            End If

                            If dt.Rows(0)("cpf_cnpj") <> "" Then
                                .CNPJCPF = dt.Rows(0)("cpf_cnpj")
                            End If

                            ' A name is sent without accents and cut to 60 characters. A blank
                            ' name becomes NAO INFORMADO.
                            If dt.Rows(0)("nome_completo_cliente") <> "" Then
                                .xNome = utilitarios.TrataTextoSemAcentuacaoComLimitador(dt.Rows(0)("nome_completo_cliente"), 60)

                            Else
                                .xNome = "NAO INFORMADO"

                            End If

                        End If

                        'Regia para indicador de tipo ie
                        '9 - Não Contribuinte, que pode ou não possuir Inscrição Estadual no Cadastro de Contribuintes do ICMS Assinala com o dígito 9 os
                        'contribuintes pessoas físicas por fazerem uso de aquisições destinadas ao consumo próprio com dispensa da inscrição
                        .indIEDest = ACBrLib.Core.DFe.IndicadorIE.inNaoContribuinte


                    ' NFE needs full address data. These columns are read from the first row with
                    ' no check that it exists.
                    Case Is = TipoEmissorSistema.NFE
                        .CEP = dt.Rows(0)("cep")
                        .cMun = dt.Rows(0)("codigo_municpio")
                        .CNPJCPF = dt.Rows(0)("cnpj_cpf")
                        .cPais = dt.Rows(0)("codigo_pais")
                        .Email = dt.Rows(0)("email")
                        .Fone = dt.Rows(0)("telefone")
                        .IE = dt.Rows(0)("inscricao_estadual")
                        .indIEDest = dt.Rows(0)("indicador_ie")
                        .nro = dt.Rows(0)("numero")
                        .UF = dt.Rows(0)("estado")
                        .xBairro = dt.Rows(0)("bairro")
                        ' The complement is optional and is set only when the row has one.
                        If Not String.IsNullOrEmpty(dt.Rows(0)("complemento")) Then
                            .xCpl = dt.Rows(0)("complemento")
                        End If

                        .xLgr = dt.Rows(0)("endereco")
                        .xMun = dt.Rows(0)("nome_municipio")
                        .xNome = dt.Rows(0)("razao_social")
                        .xPais = dt.Rows(0)("nome_pais")

                End Select

            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Adds one authorised XML reader only when the issuer's state is BA, so nota.Emitente must
    ''' already be filled. parametros is not read.
    ''' </summary>
    Private Sub DocAutorizacao(nota As NotaFiscal, parametros As cls_fiscal_parametro)
        Try
            'Autorização é usada pra quando é preciso vender uma nota em nome de outra empresa, por exemplo, é usado para um posto de gasolina emitir nota em nome da matriz da sua distribuidora

            Select Case nota.Emitente.UF
                Case Is = "BA"
                    nota.AutXML.Add(New ACBrLib.Core.DFe.AutXML With {.CNPJCPF = "11222333000181"})
            End Select

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' For NFCE, the issuer comes entirely from licenca.Cliente(0). For NFE, it comes from the
    ''' first row of the table queried here. The query results are used only in the NFE branch.
    ''' </summary>
    Private Sub DocEmitente(nota As NotaFiscal, parametros As cls_fiscal_parametro)
        Try
            Dim dt As New DataTable()

            Select Case parametros.Modulo
                Case Is = ModuloVenda.DELIVERY, ModuloVenda.BALCAO
                    ' As in DocDestinatario, a sale with a table or card reads the open sales of
                    ' that table, and a sale without one is read by its order number.
                    If parametros.MesaCartao > 0 Then
                        Dim sql As String = "select * from gw_vendas where " & utilitarios.MesaMontaSqlMesaCartao(OpcaoConsultaVendasEnum.PECORRER_VENDAS_ABERTA, licenca.Cliente(0).DadosFiscais.IdLoja, parametros.MesaCartao, False, True, False, "") & " order by id asc"
                        dt = utilitarios.RealizaConecaoMysqlDataTable(sql, TipoConexaoBancoDados.LOCAL, "", "evrafen")
                    Else
                        ' An order with no table (a counter sale: EmissaoDfe turns one with a table into MESA) is read by its number, as DocProdutos does.
                        dt = utilitarios.ExecutaConsulta("select * from gw_vendas where excluido=0 and idloja=@idloja and numero_pedido=@numero_pedido order by id asc",
                                                         {New MySql.Data.MySqlClient.MySqlParameter("@idloja", licenca.Cliente(0).DadosFiscais.IdLoja), New MySql.Data.MySqlClient.MySqlParameter("@numero_pedido", parametros.NumeroPedido)})
                    End If

                    If dt.Rows.Count <= 0 Then
                        Throw New Exception("Nº de controle não foi encontrado!")

                    End If

                Case Is = ModuloVenda.ORCAMENTO
                    'O orçamento não pode ser para presumido, a saida de nota do cliente para um prestado de serviço seja compatível ao valor
                    dt = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_nota_emitente where excluido=0 and numero_controle='" & parametros.NumeroPedido & "'", TipoConexaoBancoDados.LOCAL, "", "evrafen")

                    ' For ORCAMENTO, a missing issuer record for the control number stops the
                    ' issue.
                    If dt.Rows.Count <= 0 Then
                        Throw New Exception("Nº de controle não foi encontrado!")

                    End If

            End Select

            With nota.Emitente
                Select Case parametros.ModuloFiscal
                    Case Is = TipoEmissorSistema.NFCE
                        .CEP = Me.licenca.Cliente(0).Endereco.Cep
                        ' The 7-digit municipality code is looked up from the licence's city and
                        ' state names.
                        .cMun = utilitarios.ObterCodigoMunicipio7Digitos(Me.licenca.Cliente(0).Endereco.Cidade, Me.licenca.Cliente(0).Endereco.Estado)
                        .CNPJCPF = Me.licenca.Cliente(0).DadosFiscais.Cnpj
                        ' The country is fixed to Brazil, with code 1058 here and the name BRASIL
                        ' below.
                        .cPais = 1058
                        ' Lucro presumido maps to the normal regime and Simples Nacional to its
                        ' own CRT. Any other regime leaves CRT unset.
                        Select Case Me.licenca.Cliente(0).DadosFiscais.RegimeEmpresa
                            Case Is = RegimeEmpresaEnum.LUCRO_PRESUMIDO
                                .CRT = ACBrLib.Core.NFe.CRT.crtRegimeNormal

                            Case Is = RegimeEmpresaEnum.SIMPLES_NACIONAL
                                .CRT = ACBrLib.Core.NFe.CRT.crtSimplesNacional

                            Case Else

                        End Select
                        .cUF = utilitarios.ObterCodigoEstado2Digitos(Me.licenca.Cliente(0).Endereco.Estado)
                        ' The phone is the area code followed by the number, with no separator.
                        .Fone = Me.licenca.Cliente(0).DadosFiscais.DddFixo & Me.licenca.Cliente(0).DadosFiscais.TelefoneFixo
                        .IE = Me.licenca.Cliente(0).DadosFiscais.InscricaoEstadual

                        ' The municipal registration is optional and is sent only when the licence
                        ' has one.
                        If Not String.IsNullOrEmpty(Me.licenca.Cliente(0).DadosFiscais.InscricaoMunicipal) Then
                            .IM = Me.licenca.Cliente(0).DadosFiscais.InscricaoMunicipal
                        End If

                        .nro = Me.licenca.Cliente(0).Endereco.Numero
                        .UF = Me.licenca.Cliente(0).Endereco.Estado
                        .xBairro = Me.licenca.Cliente(0).Endereco.Bairro
                        If Not String.IsNullOrEmpty(Me.licenca.Cliente(0).Endereco.Complemento) Then
                            .xCpl = Me.licenca.Cliente(0).Endereco.Complemento
                        End If
                        .xFant = Me.licenca.Cliente(0).DadosFiscais.Fantasia
                        .xLgr = Me.licenca.Cliente(0).Endereco.Endereco
                        .xMun = Me.licenca.Cliente(0).Endereco.Cidade
                        ' In homologation mode, the corporate name is replaced by the fixed text
                        ' that marks the document as having no fiscal value.
                        If configuracaoDll.Geral.NfceHomologacao Then
                            .xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                        Else
                            .xNome = Me.licenca.Cliente(0).DadosFiscais.RazaoSocial
                        End If
                        .xPais = "BRASIL"


                    Case Is = TipoEmissorSistema.NFE
                        .CEP = dt.Rows(0)("cep")
                        .cMun = dt.Rows(0)("codigo_municpio")
                        .CNPJCPF = dt.Rows(0)("cnpj_cpf")
                        ' NFE also fixes the country code. The CRT still comes from the licence,
                        ' not from the queried row.
                        .cPais = 1058
                        Select Case Me.licenca.Cliente(0).DadosFiscais.RegimeEmpresa
                            Case Is = RegimeEmpresaEnum.LUCRO_PRESUMIDO
                                .CRT = ACBrLib.Core.NFe.CRT.crtRegimeNormal

                            Case Is = RegimeEmpresaEnum.SIMPLES_NACIONAL
                                .CRT = ACBrLib.Core.NFe.CRT.crtSimplesNacional

                            Case Else

                        End Select
                        .cUF = utilitarios.ObterCodigoEstado2Digitos(dt.Rows(0)("estado"))
                        .Fone = dt.Rows(0)("telefone")
                        .IE = dt.Rows(0)("inscricao_estadual")
                        ' The ST registration, municipal registration and complement are optional
                        ' and are set only when the row has a value.
                        If Not String.IsNullOrEmpty(dt.Rows(0)("ie_st")) Then
                            .IEST = dt.Rows(0)("ie_st")
                        End If

                        If Not String.IsNullOrEmpty(dt.Rows(0)("im")) Then
                            .IM = dt.Rows(0)("im")
                        End If
                        .nro = dt.Rows(0)("numero")
                        .UF = dt.Rows(0)("estado")
                        .xBairro = dt.Rows(0)("bairro")
                        If Not String.IsNullOrEmpty(dt.Rows(0)("complemento")) Then
                            .xCpl = dt.Rows(0)("complemento")
                        End If

                        .xFant = dt.Rows(0)("nome_fantasia")
                        .xLgr = dt.Rows(0)("endereco")
                        .xMun = dt.Rows(0)("nome_municipio")
                        .xNome = dt.Rows(0)("razao_social")
                        .xPais = dt.Rows(0)("nome_pais")

                End Select

            End With

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
End Namespace
