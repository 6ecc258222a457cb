' Records cash-drawer payments and withdrawals, adds and reverses extra change (troco extra)
' against the open cash session, lists tips (repique), and provides some sales and delivery
' helpers, all through SQL text sent to utilitarios.RealizaConecaoMysqlDataTable. Most methods
' call Inicializar, then load license data in licenca and require Abertura.VerificaCaixaAberto
' before touching data, and every store and drawer filter comes from
' licenca.Cliente(0).DadosFiscais and Abertura.NumeroFechamento. The listing methods accumulate
' totals into the shared Recebimento object, and PagamentoRetiradaGravacao reads those totals,
' including RepiqueManual set by RepiqueCarregaListagem, to decide whether the drawer can cover a
' new amount. New rows are written by inserting only the key columns, re-selecting the newest
' matching id, then updating the remaining columns on that id. Most handlers rethrow failures as a
' new Exception carrying only the original message.
Imports CytaRio.Funcoes
Imports MireVel
Imports System.Data
Imports GwLicenca
Imports GwCadastro
Imports GwTef
Imports GwEnum
Imports GwEstoque
Imports GwFiscal
Imports GwUtil
Imports GwValetDLL

Partial Public Class Vendas
    'Instancias de outras classes
    '----------------------------

    ''' <summary>
    ''' Grava pagamentos de contas e retiradas efetuadas no caixa
    ''' </summary>
    Public Function PagamentoRetiradaGravacao(descricaoForma As String, tipoForma As String, opcao As PagamentoRetiradaOpcao, valor As Double, motivo As String) As Boolean
        ' Any failure, including the balance checks below, surfaces to the caller as a plain
        ' Exception with only the message text, so the original exception type and stack trace are
        ' lost.
        Try
            Inicializar()

            Dim tabela As New DataTable
            Dim dinheiro As Double = 0
            Dim total As Double = 0

            ' Unlike the other methods here, license data is reloaded only when no client is
            ' loaded yet, and the result of ObterDadosLicenca is not checked.
            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            If Abertura.VerificaCaixaAberto() = False Then Throw New Exception("Nao foi possível carregar os dados do caixa!")

            'parte dos valores permitidos em caixa
            CarregaValoresCaixa()
            ' Cash balance after this amount. Example: Dinheiro 200, RepiqueManual 10,
            ' PagamentoEmDinheiro 150, valor 80 gives 200 + 10 - 230 = -20, so a payment is
            ' refused.
            dinheiro = Recebimento.Dinheiro + Recebimento.RepiqueManual - (Recebimento.PagamentoEmDinheiro + valor)
            ' Overall balance across all forms of receipt, reduced by payments and withdrawals
            ' already made and by the new amount; withdrawals are tested against this figure.
            total = Recebimento.TotalRecebimento + Recebimento.RepiqueManual - (Recebimento.Pagamento + Recebimento.Retirada + valor)

            ' A payment must fit in the cash figure whatever its tipoForma, while a withdrawal
            ' only needs the overall total to stay at or above zero; an amount that brings a
            ' balance to exactly zero is still allowed.
            If opcao = PagamentoRetiradaOpcao.PAGAMENTO Then
                If dinheiro < 0 Then Throw New Exception("Não há dinheiro suficiente em caixa para realizar este pagamento!")
            Else
                If total < 0 Then Throw New Exception("Não há valores suficiente em caixa para realizar esta retirada!")
            End If

            ' First step of the insert, re-select, update sequence: only the key columns are
            ' written so the new row can be found again by the same keys.
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_pagamento_caixa (idloja,numero_caixa,codigo_operador,numero_abertura)" & _
                                                     " values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & Abertura.CodigoOperadorAbertura & "','" & Abertura.NumeroFechamento & "')")

            ' The newest non-deleted row with the same store, drawer, operator and opening keys is
            ' taken as the row just inserted.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_pagamento_caixa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'" & _
                                                              " and codigo_operador='" & Abertura.CodigoOperadorAbertura & "' and numero_abertura='" & Abertura.NumeroFechamento & "' order by id desc limit 0,1")

            ' The update that follows fills the rest of that row: tipo is 0 for RETIRADA and 1 for
            ' anything else, the reason has accents stripped with a 499 limit passed, and setor
            ' holds the text from PagamentoRetiradaOpcaoTexto, which PagamentoRetiradaListagem
            ' later matches.
            If tabela.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados lançados!")

            'atualiza estes dados
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pagamento_caixa set cod_gerente='" & Abertura.CodigoGerente & "',nome_gerente='" & EscapaAspasSql(Abertura.NomeCompletoGerente) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'," & _
                                                     "nome_operador='" & EscapaAspasSql(Abertura.NomeCompletoOperadorAbertura) & "',valor='" & utilitarios.FormataMoedaMysql(valor, 2, True) & "',tipo='" & IIf(opcao = PagamentoRetiradaOpcao.RETIRADA, 0, 1) & "',descricao='" & EscapaAspasSql(utilitarios.TrataTextoSemAcentuacaoComLimitador(motivo, 499)) & "',setor='" & PagamentoRetiradaOpcaoTexto(opcao) & "',forma_pagamento='" & EscapaAspasSql(descricaoForma) & "',tipo_pagamento='" & EscapaAspasSql(tipoForma) & "' where id='" & tabela.Rows(0)("id") & "'")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#If DUPLICADO Then ' one copy is built: EscapaAspasSql in Vendas.LancamentoProduto.vb
    ''' <summary>
    ''' Text fragments passed through here are placed inside single-quoted SQL literals by the
    ''' methods in this file.
    ''' </summary>
    Private Function EscapaAspasSql(texto As String) As String
        ' Nothing is passed back unchanged rather than turned into an empty string.
        If texto Is Nothing Then Return texto
        ' Backslashes are doubled before quotes so a backslash in the input cannot combine with a
        ' quote. Example: O'Neil becomes O''Neil and a\b becomes a\\b.
        Return texto.Replace("\", "\\").Replace("'", "''")
    End Function
#End If

    ''' <summary>
    ''' Carrega listagem de pagamentos e retiradas
    ''' </summary>
    Public Function PagamentoRetiradaListagem() As DataTable
        ' Lists the payments and withdrawals of the current opening, newest first, and adds their
        ' values into the Recebimento totals.
        Try
            Inicializar()

            ' ObterDadosLicenca is always called here and must return True, unlike the conditional
            ' load in PagamentoRetiradaGravacao.
            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Abertura.VerificaCaixaAberto() = False Then Throw New Exception("Nao foi possível carregar os dados do caixa!")

            Dim tabela As New DataTable
            ' The filter uses the store and opening number only, not the drawer number.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_pagamento_caixa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura='" & Abertura.NumeroFechamento & "' order by id desc")

            ' Each row adds onto the current Recebimento values rather than replacing them.
            For a = 0 To tabela.Rows.Count - 1
                'dados para os totais
                Select Case tabela.Rows(a)("setor")
                    ' The setor texts match those written by PagamentoRetiradaGravacao; rows with
                    ' any other setor add nothing to these two totals.
                    Case "RETIRADA" : Recebimento.Retirada += CDbl(tabela.Rows(a)("valor"))
                    Case "PAGAMENTO" : Recebimento.Pagamento += CDbl(tabela.Rows(a)("valor"))
                End Select

                ' This second Select runs for every row whatever its setor, so an ESPECIE
                ' withdrawal also raises PagamentoEmDinheiro. Other tipo_pagamento values are
                ' counted only in the setor totals.
                Select Case tabela.Rows(a)("tipo_pagamento")
                    Case "ESPECIE" : Recebimento.PagamentoEmDinheiro += CDbl(tabela.Rows(a)("valor"))
                    Case "CHEQUE" : Recebimento.PagamentoEmCheque += CDbl(tabela.Rows(a)("valor"))
                End Select
            Next

            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gives the setor text stored in gw_pagamento_caixa for an option.
    ''' </summary>
    Public Function PagamentoRetiradaOpcaoTexto(opcao As PagamentoRetiradaOpcao) As String
        Try
            Inicializar()

            ' An option not listed here leaves the Select without a Return, so the function yields
            ' Nothing.
            Select Case opcao
                Case PagamentoRetiradaOpcao.PAGAMENTO : Return "PAGAMENTO"
                Case PagamentoRetiradaOpcao.RETIRADA : Return "RETIRADA"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Faz a exclusão logica do troco
    ''' </summary>
    Public Function TrocoExclusao(idExclusao As Integer) As Boolean
        ' Reverses an extra-change entry by subtracting its value from the opening's troco and
        ' then marking the entry as deleted.
        Try
            Inicializar()
            Dim tabela As New DataTable
            Dim troco As Double = 0

            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Abertura.VerificaCaixaAberto() = False Then Throw New Exception("Nao foi possível carregar os dados do caixa!")

            ' Only non-deleted entries are found, so excluding the same id twice fails at the
            ' check below instead of subtracting a second time.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select valor from gw_troco_extra where excluido=0 and id='" & idExclusao & "'")
            If tabela.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados do troco extra!")

            ' The new troco starts from the in-memory Abertura.Troco, not from the database.
            ' Example: Troco 100 and entry 30 give 70.
            troco = utilitarios.FormataMoedaBrasil(Abertura.Troco - CDbl(tabela.Rows(0)("valor")), True, 2)
            ' Example: Troco 100 and entry 120 give -20, and the message lists both values on
            ' separate lines.
            If troco < 0 Then Throw New Exception("Troco fica negativo: " & Abertura.Troco & vbNewLine & tabela.Rows(0)("valor"))

            'atualiza o troco no arquivo da abertura de caixa
            utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set troco='" & utilitarios.FormataMoedaMysql(troco, 2, True) & "' where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'" & _
                                       " and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and id='" & Abertura.NumeroFechamento & "'")

            'exclusao logica
            utilitarios.RealizaConecaoMysqlDataTable("update gw_troco_extra set excluido=1,datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & EscapaAspasSql(Abertura.NomeCompletoOperadorAbertura) & "' where id='" & idExclusao & "'")
            'atualiza os dados na classe de abertura
            Abertura.TrocoExtraAjustaValores()

            ' After the deletion flag is written, TrocoExtraAjustaValores is called so the
            ' Abertura object reflects the change.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds extra change to the open cash session and records it as a new gw_troco_extra entry.
    ''' </summary>
    Public Function TrocoGravacao(valor As Double) As Boolean
        Try
            Inicializar()
            Dim tabela As New DataTable
            ' troco starts as the amount being added and then receives the stored troco of the
            ' opening.
            Dim troco As Double = valor

            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Abertura.VerificaCaixaAberto() = False Then Throw New Exception("Nao foi possível carregar os dados do caixa!")

            ' The current troco is read from the database, and only while the opening is not
            ' closed (fechado=0).
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select troco from gw_abertura_caixa where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and fechado=0 and id='" & Abertura.NumeroFechamento & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")
            ' Example: stored troco 50 and valor 20 write 70 to the opening, while the entry
            ' created below records only the 20.
            If tabela.Rows.Count > 0 Then troco += CDbl(tabela.Rows(0)("troco")) Else Throw New Exception("Não foi possível obter os dados da abertura do caixa!")
            'atualiza o troco no arquivo da abertura de caixa
            utilitarios.RealizaConecaoMysqlDataTable("update gw_abertura_caixa set troco='" & utilitarios.FormataMoedaMysql(troco, 2, True) & "' where numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and fechado=0 and id='" & Abertura.NumeroFechamento & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'")

            'grava um novo lancamento de troco extra
            utilitarios.RealizaConecaoMysqlDataTable("insert into gw_troco_extra (idloja,numero_caixa,numero_abertura)" & _
                                                     " values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & Abertura.NumeroFechamento & "')")

            ' Same insert, re-select, update sequence as in PagamentoRetiradaGravacao; the newest
            ' non-deleted entry with these keys is taken as the row just inserted.
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_troco_extra where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'" & _
                                                              " and numero_abertura='" & Abertura.NumeroFechamento & "' order by id desc limit 0,1")
            ' At this point the opening's troco has already been raised, so a failure here leaves
            ' that update in place without a matching entry.
            If tabela.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar os dados do troco extra!")

            'atualiza os dados
            utilitarios.RealizaConecaoMysqlDataTable("update gw_troco_extra set cod_gerente='" & Abertura.CodigoGerente & "',nome_gerente='" & EscapaAspasSql(Abertura.NomeCompletoGerente) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'," & _
                                                     "codigo_operador='" & Abertura.CodigoOperadorAbertura & "',nome_operador='" & EscapaAspasSql(Abertura.NomeCompletoOperadorAbertura) & "',valor='" & utilitarios.FormataMoedaMysql(valor, 2, True) & "',setor='" & Abertura.ObtemModuloTexto & "' where id='" & tabela.Rows(0)("id") & "'")
            'atualiza os dados na classe de abertura
            Abertura.TrocoExtraAjustaValores()

            ' setor for the entry comes from Abertura.ObtemModuloTexto, and
            ' TrocoExtraAjustaValores runs after the entry is complete.
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Carrega listagem do troco extra
    ''' </summary>
    Public Function TrocoListagem() As DataTable
        ' Returns the non-deleted extra-change entries of the current store, drawer and opening,
        ' newest first, without changing any totals.
        Try
            Inicializar()

            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Abertura.VerificaCaixaAberto() = False Then Throw New Exception("Nao foi possível carregar os dados do caixa!")

            Return utilitarios.RealizaConecaoMysqlDataTable("select * from gw_troco_extra where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_abertura='" & Abertura.NumeroFechamento & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and excluido=0 order by id desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads tip rows for the chosen filter and recomputes Recebimento.Repique and
    ''' Recebimento.RepiqueManual from them.
    ''' </summary>
    Public Function RepiqueCarregaListagem(Optional setor As GwEnum.Enuns.FiltroRepique = GwEnum.Enuns.FiltroRepique.Caixa_Especifico, Optional codigoAtendente As Long = 0) As DataTable
        Try
            ' Both Recebimento tip totals are reset before summing, so they reflect only the rows
            ' of this call; PagamentoRetiradaGravacao reads RepiqueManual afterwards.
            Inicializar()
            Dim tabela As New DataTable

            If licenca.ObterDadosLicenca = False Then Throw New Exception("Não foi possível obter os dados da licença!")
            If Abertura.VerificaCaixaAberto() = False Then Throw New Exception("Nao foi possível carregar os dados do caixa!")
            'limpa os dados anteriores
            Recebimento.RepiqueManual = 0
            Recebimento.Repique = 0

            ' A filter value not listed below leaves the table empty, so both totals end at zero.
            Select Case setor
                ' For this filter codigoAtendente is compared with the row id, not with an
                ' attendant code.
                Case GwEnum.Enuns.FiltroRepique.Ficha_Especifica
                    If codigoAtendente <= 0 Then Throw New Exception("Id inválido!")
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_controle_repique where excluido=0 and id='" & codigoAtendente & "' and fechado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc")
                ' The per-record and per-attendant filters look at open rows (fechado=0) of the
                ' whole store, not just this drawer or opening.
                Case GwEnum.Enuns.FiltroRepique.Atendente
                    If codigoAtendente <= 0 Then Throw New Exception("Código do atendente inválido!")
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_controle_repique where excluido=0 and codigo_atendente='" & codigoAtendente & "' and fechado=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc")
                ' The drawer filter takes every non-deleted row of the current drawer and opening,
                ' whether closed or not.
                Case GwEnum.Enuns.FiltroRepique.Caixa_Especifico
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("select * from gw_controle_repique where excluido=0 and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_abertura='" & Abertura.NumeroFechamento & "' and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' order by id desc")
            End Select

            'le os repiques
            For a = 0 To tabela.Rows.Count - 1
                ' Rows flagged manual add to RepiqueManual; rows with any other flag add only to
                ' the overall total.
                Select Case tabela.Rows(a)("manual")
                    Case "1" : Recebimento.RepiqueManual += CDbl(tabela.Rows(a)("valor"))
                    Case "0" 'Do Sistema
                End Select

                ' Repique takes every row's value, so it is always at least RepiqueManual when the
                ' values are positive.
                Recebimento.Repique += CDbl(tabela.Rows(a)("valor"))
            Next

            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a column list for selects on gw_vendas: numeric columns are wrapped in sum() and
    ''' aliased back to their own names, so the result keeps the same column names.
    ''' </summary>
    Public Function CamposGwVendas(opcao As OpcaoCamposTabelaEnum) As String
        Try
            Inicializar()

            ' Only the COMPLETO option returns text; any other option yields Nothing.
            ' produto_tempo_preparo_texto is built from the row value, for example 15 becomes "15
            ' min", not from the sum.
            Select Case opcao
                Case OpcaoCamposTabelaEnum.COMPLETO : Return "idloja,fantasia,razao,codigo_operador,nome_operador,codigo_atendente,nome_atendente,codigo_gerente,nome_gerente,setor_lancamento,modulo,periodo,baixa,pedido_finalizado,numero_caixa,numero_pedido,numero_abertura_caixa,numero_cupom_baixa,numero_item," & _
                                               "numero_terminal_lancamento,excluido,numero_mesa,senha_pedido,datahora_pedido,datahora_base_abertura,data_base_abertura,datahora_exclusao,motivo_exclusao,codigo_produto,descricao_produto,observacao_pedido,grupo,subgrupo,unidade_venda,unidade_compra," & _
                                               "plano1,plano2,plano3,plano4,plano1_compra,plano2_compra,plano3_compra,plano4_compra,local_impressao,ecf_tributo,ecf_aliquota,ecf_iat,ecf_iptt,grupo_fiscal,cfop,origem_mercadoria,codigo_ncm,codigo_cest,texto_fiscal,emissor_fiscal,emissor_numero_doc,emissor_datahora," & _
                                               "emissor_data_base,valor_unitario,sum(quantidade) as quantidade,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(desconto_automatico) as desconto_automatico,sum(acrescimo_automatico) as acrescimo_automatico," & _
                                               "sum(servico) as servico,sum(total_com_servico) as total_com_servico,obrigatorio_id,adicionais_id,quantidade_texto,montagem_id,tipo_produto,principal_id,titulo_especial,sum(numero_pessoas) as numero_pessoas,espera,espera_identificacao,espera_datahora,espera_codigo_operador," & _
                                               "espera_nome_operador,codigo_cliente,nome_cliente,sobrenome_cliente,nome_completo_cliente,endereco,endereco_numero,bairro,cidade,obs_endereco,ddd,telefone,cpf_cnpj,mesa,posicao,custo,lucro_prejuizo,setor_impressao,impressao,impressao_log,sum(servico_percentual) as servico_percentual," & _
                                               "sum(impressao_qtd) as impressao_qtd,produto_fracionado,sum(desconto_manual) as desconto_manual,desconto_tipo,sum(desconto_valor_digitado) as desconto_valor_digitado,desconto_codigo_operador,desconto_nome_operador,desconto_codigo_gerente,desconto_id_cadastro,desconto_acrescimo,desconto_nome_gerente,desconto_grupo,desconto_motivo," & _
                                               "desconto_data_base,desconto_datahora,fechada,fechada_datahora,fechada_operador,sms_enviado,sms_enviado_data,sms_codigo_operador,sms_nome_operador,sum(sms_qtd_envio) as sms_qtd_envio,sum(produto_tempo_preparo) as produto_tempo_preparo,sum(produto_tempo_realizado) as produto_tempo_realizado," & _
                                               "CAST(concat(produto_tempo_preparo,' min') as char) as produto_tempo_preparo_texto,produto_tempo_realizado_texto,sum(servico_esperado) as servico_esperado,bloqueio,numero_controle_delivery,complemento_endereco,cliente_latitude,cliente_longitude,cliente_distancia,tempo_entrega,previsao_entrega,retirada_balcao,delivery_expedido," & _
                                               "delivery_codigo_entregador,delivery_nome_entregador,delivery_data_saida,delivery_data_chegada,delivery_tempo_entrega,cep,uf"

            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads delivery fee history for a closing number, an order number or a date range of the
    ''' store; no Inicializar or license load is done, so licenca.Cliente must already be filled.
    ''' </summary>
    Public Function HistoricoTaxasEntregaApp(opcao As OpcaoConsultaRelatorioVendas) As DataTable
        Try
            ' An option not listed leaves this empty table, which is still named and returned.
            Dim tabela As New DataTable

            Select Case opcao
                Case OpcaoConsultaRelatorioVendas.NUMERO_FECHAMENTO
                    ' Closing and order numbers are placed in the SQL without quotes, unlike most
                    ' queries in this file.
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("Select * From gw_vendas_taxas_historico where numero_abertura=" & FechamentoCaixa.NumeroFechamento & " And idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja)

                Case OpcaoConsultaRelatorioVendas.NUMERO_PEDIDO
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("Select * From gw_vendas_taxas_historico where numero_pedido_sistema=" & LancamentoDados.NumeroPedido & " And idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja)

                Case OpcaoConsultaRelatorioVendas.DATA_PEDIDO
                    ' The date range is inclusive at both ends and is taken from
                    ' Relatorios.VendasProdutos.
                    tabela = utilitarios.RealizaConecaoMysqlDataTable("SELECT * FROM gw_vendas_taxas_historico WHERE data_base>='" & utilitarios.FormataDataMysql(Relatorios.VendasProdutos.DataInicial) & "' AND data_base <= '" & utilitarios.FormataDataMysql(Relatorios.VendasProdutos.DataFinal) & "' And idloja=" & licenca.Cliente(0).DadosFiscais.IdLoja)

            End Select

            ' The table name is set so a consumer can find the result by name.
            tabela.TableName = "gw_vendas_taxas_historico"
            Return tabela

        Catch ex As Exception
            ' Here the exception is rethrown as is, keeping its type and stack trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Marks the lines of an order as imported by setting importado and a timestamp.
    ''' </summary>
    Public Function DeliveryConfirmaImportacaoAppExterno(numeroPedidoImportacao As Integer) As Boolean
        Try
            Inicializar()

            If licenca.Cliente.Count <= 0 Then licenca.ObterDadosLicenca()
            ' Zero or negative order numbers are refused before any query.
            If numeroPedidoImportacao <= 0 Then Throw New Exception("Numero do pedido inválido!")

            ' Only non-deleted lines not yet settled (baixa=0) are updated; if none match, the
            ' method still returns True.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set importado=1,importado_data='" & utilitarios.ObterDataHoraPadraoMysql & "' where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & numeroPedidoImportacao & "'")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Moves the whole delivery fee onto a single line of the current order.
    ''' </summary>
    Public Function DeliveryAlteraTaxaEntregaVersaoAntiga(taxa As Decimal) As Boolean
        Try
            Inicializar()

            Dim tabela As New DataTable
            ' The order number comes from LancamentoDados, and licenca.Cliente is used without
            ' being loaded here.
            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não foi informado!")
            'verifica novamente a existencia do produto com o id
            tabela = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "' order by id asc limit 0,1")
            ' The lowest non-deleted id is the line that will carry the fee.
            If tabela.Rows.Count <= 0 Then Throw New Exception("Nenhum produto selecionado!")

            utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set taxa_entrega=0 where excluido=0 and baixa=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & LancamentoDados.NumeroPedido & "'")
            ' The fee is written on the line chosen above even if that line is already settled,
            ' since this update filters by id only.
            utilitarios.RealizaConecaoMysqlDataTable("update gw_pedidodelivery_local set taxa_entrega='" & utilitarios.FormataMoedaMysql(taxa, 2, True) & "' where id='" & tabela.Rows(0)("id") & "'")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
