' Settles self-service orders for a table or card from online payments, cancels link orders and
' lists them through the provider web service, checks scale and counter products, and runs the
' daily BI export. Every public method first calls Inicializar, then works through shared instance
' state: LancamentoDados and Recebimento describe the sale and the receipt, Abertura holds the
' cash session, and cadastro.FormasRecebimento resolves the payment method. A settlement runs in
' this order: find the order number, optionally store the CPF/CNPJ, read the total and module,
' make sure a cash session is open for operator 9997, record the receipts, issue the fiscal
' coupon, conclude the settlement and adjust stock. Settlements report failure as a Retorno.Geral
' with status erro, while the other methods rethrow.
Imports GwCadastro
Imports GwEnum
Imports GwEstoque
Imports GwFiscal
Imports GwUtil
Imports CytaRio
Imports System.Net
Imports RestSharp
Imports Newtonsoft.Json
Imports GwOffice
Imports MireVel
Imports GwValetDLL

Partial Public Class Vendas

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted MySQL
    ''' literal, for example O'Neil becomes O''Neil; Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function TextoLiteralSql(valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

#Region "auto atendimento"

    ''' <summary>
    ''' Settles the whole order with one payment: the receipt is written for the order's summed
    ''' total_com_servico, not for any amount carried in dadosPagamento.
    ''' </summary>
    Public Function BaixaAutoAtendimento(mesaCartao As Long, dadosPagamento As GwOffice.Models.gw_caixa_detalha, cpf As String) As GwEnum.Retorno.Geral
        Try
            Dim numeroPedido As Long = 0
            Dim modulo As GwFiscal.ModuloVenda = ModuloVenda.Mesa
            ' Both preconditions fail before Inicializar, so no shared state is touched when the
            ' table/card number or the transaction code is missing.
            If mesaCartao <= 0 Then Throw New Exception("Numero da mesa\cartão inválido!")
            If String.IsNullOrEmpty(dadosPagamento.tef_CodigoRedeAutorizada) Then Throw New Exception("Numero da transação é inválido!")
            Inicializar()

            LancamentoDados.MesaCartao = mesaCartao
            ' Provisional module; it is overwritten below once the stored sale lines reveal
            ' whether the order is MESA or CARTAO.
            LancamentoDados.Modulo = ModuloSistema.MESA
            numeroPedido = MesaObterNumeroPedidoPelaMesa(mesaCartao)
            LancamentoDados.NumeroPedido = numeroPedido

            If numeroPedido <= 0 Then Throw New Exception("Número do pedido não encontrado!")

            ' The CPF/CNPJ is written only when ValidacaoCPFCNPJ accepts it, so an empty or
            ' invalid value is skipped silently and the settlement goes on.
            If utilitarios.ValidacaoCPFCNPJ(cpf) Then utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set cpf_cnpj='" & TextoLiteralSql(cpf) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.Idloja & "' and numero_pedido='" & numeroPedido & "'")

            ' An ungrouped SUM returns a single row even when no lines match, with modulo NULL, so
            ' the DBNull check below is what rejects an order with no live lines.
            Dim dtVendas As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select sum(total_com_servico) as total_com_servico,modulo from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.Idloja & "' and numero_pedido='" & numeroPedido & "'")

            If dtVendas.Rows.Count = 0 Then Throw New Exception("Nenhum produto encontrado!")

            If IsDBNull(dtVendas.Rows(0)("modulo")) Then Throw New Exception("Módulo não encontrado!")
            ' Any modulo other than MESA or CARTAO keeps the Mesa defaults set earlier.
            Select Case dtVendas.Rows(0)("modulo")
                Case "MESA"
                    modulo = ModuloVenda.Mesa
                    LancamentoDados.Modulo = ModuloSistema.MESA
                Case "CARTAO"
                    modulo = ModuloVenda.Cartao
                    LancamentoDados.Modulo = ModuloSistema.CARTAO
            End Select

            ' Opens a cash session under operator 9997, named GW AUTO ATENDIMENTO, only when none
            ' is open for it, so repeated settlements reuse the same session.
            If Abertura.VerificaCaixaAberto(9997) = False Then
                Abertura.CodigoOperadorAbertura = 9997
                Abertura.NomeOperadorAbertura = "GW AUTO ATENDIMENTO"
                Abertura.NomeCompletoOperadorAbertura = "GW AUTO ATENDIMENTO"
                Abertura.GravaAberturaCaixa(9997)
            End If

            ' The method is looked up as type CREDITO with description PAGAMENTO ONLINE; if
            ' missing it is created with GravarFormasRecebimento(0) and reloaded, and a second
            ' failed load aborts.
            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.Idloja
            cadastro.FormasRecebimento.Tipo = "CREDITO"
            cadastro.FormasRecebimento.Descricao = "PAGAMENTO ONLINE"

            If String.IsNullOrEmpty(dadosPagamento.integracao_codigo_pagamento) Then
                If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then
                    cadastro.FormasRecebimento.GravarFormasRecebimento(0)
                    If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then Throw New Exception("erro ao consultar a forma de recebimento")
                End If
            Else
                ' With an integration code the lookup by external app code comes first, and the
                ' description lookup and creation are used only as a fallback.
                cadastro.FormasRecebimento.IntegracaoCodigo = dadosPagamento.integracao_codigo_pagamento
                If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO) = False Then
                    If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then
                        cadastro.FormasRecebimento.GravarFormasRecebimento(0)
                        If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then Throw New Exception("erro ao consultar a forma de recebimento")
                    End If
                End If
            End If

            Recebimento.IdCadastro = cadastro.FormasRecebimento.IdFormaRecebimento
            Recebimento.Valor = dtVendas.Rows(0)("total_com_servico")
            Recebimento.TransacaoId = dadosPagamento.tef_CodigoRedeAutorizada
            LancamentoDados.NumeroPessoas = 1
            ' Uses the order total, the transaction id and one person from the fields set just
            ' above.
            GravaRecebimentoCaixa(False)

            ' A failure to issue the fiscal coupon is only logged, so the order is still concluded
            ' without a coupon.
            Try
                fiscal.EmitirCupom(licenca.Cliente(0).DadosFiscais.Idloja, modulo, numeroPedido, mesaCartao, 9997, "GW AUTO ATENDIMENTO")
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GeralDll)
            End Try

            ConcluiBaixa(9997)
            GravaNumeroPessoas(False)

            ' Stock and sector updates run after the order is concluded, and their errors are only
            ' logged, so a failure here does not undo the settlement.
            Try
                EditaSetorEstoqueVenda(0, numeroPedido)
                FechamentoCaixa.Aberttura = Abertura
                FechamentoCaixa.IdLoja = licenca.Cliente(0).DadosFiscais.Idloja
                FechamentoCaixa.BaixaEstoque(numeroPedido, OperadorEstoqueEnum.IdOperador, OperacaoEstoqueEnum.AumentaEstoque)
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GeralDll)
            End Try

            Return New GwEnum.Retorno.Geral With {.status = TipoRetornoApi.sucesso, .msg = "ok"}
        Catch ex As Exception
            Return New GwEnum.Retorno.Geral With {.status = TipoRetornoApi.erro, .msg = ex.Message}
        End Try
    End Function
    ''' <summary>
    ''' Settles the order with several payments: it applies their summed discounts, rejects payments
    ''' below the total, writes one receipt per payment and records the turnstile pass.
    ''' </summary>
    Public Function BaixaAutoAtendimento(mesaCartao As Long, dadosPagamento As List(Of GwOffice.Models.gw_caixa_detalha), cpf As String) As GwEnum.Retorno.Geral
        Try
            Dim numeroPedido As Long = 0
            Dim modulo As GwFiscal.ModuloVenda = ModuloVenda.Mesa
            If mesaCartao <= 0 Then Throw New Exception("Numero da mesa\cartão inválido!")
            Inicializar()
            LancamentoDados.MesaCartao = mesaCartao
            LancamentoDados.NumeroPessoas = 1
            LancamentoDados.Modulo = ModuloSistema.MESA
            numeroPedido = MesaObterNumeroPedidoPelaMesa(mesaCartao)
            LancamentoDados.NumeroPedido = numeroPedido

            If numeroPedido <= 0 Then Throw New Exception("Número do pedido não encontrado!")
            If utilitarios.ValidacaoCPFCNPJ(cpf) Then utilitarios.RealizaConecaoMysqlDataTable("update gw_vendas set cpf_cnpj='" & TextoLiteralSql(cpf) & "' where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.Idloja & "' and numero_pedido='" & numeroPedido & "'")
            modulo = MesaGetModulo(mesaCartao)

            ' The gross amount is the payments plus their discounts, for example values 60 and 30
            ' with discounts 10 and 0 give 100, and the discount share of 10 out of 100 is passed
            ' to AchaPorcentagem with 2 as its last argument.
            Dim totalValorLancado As Double = dadosPagamento.Sum(Function(p) p.valor) + dadosPagamento.Sum(Function(p) p.desconto)
            Dim porcentaDesconto = Me.utilitarios.AchaPorcentagem(totalValorLancado, dadosPagamento.Sum(Function(p) p.desconto), 2)

            ' The discount is applied before the total is read, so total_com_servico below already
            ' reflects it.
            FinalizaDesconto(modulo, mesaCartao, True, "", "DESCONTO NA BAIXA AUTO ATENDIMENTO", dadosPagamento.Sum(Function(p) p.desconto), porcentaDesconto)

            Dim dtVendas As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select sum(total_com_servico) as total_com_servico,modulo from gw_vendas where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.Idloja & "' and numero_pedido='" & numeroPedido & "'")

            ' A paid sum equal to or above the total passes; any shortfall aborts before a cash
            ' session is opened or a receipt is written.
            If dadosPagamento.Sum(Function(p) p.valor) < CDbl(dtVendas.Rows(0)("total_com_servico")) Then Throw New Exception("O valor recebido e menor que o total da compra!")

            If dtVendas.Rows.Count = 0 Then Throw New Exception("Nenhum produto encontrado!")
            If IsDBNull(dtVendas.Rows(0)("modulo")) Then Throw New Exception("Módulo não encontrado!")
            Select Case dtVendas.Rows(0)("modulo")
                Case "MESA"
                    modulo = ModuloVenda.Mesa
                    LancamentoDados.Modulo = ModuloSistema.MESA
                Case "CARTAO"
                    modulo = ModuloVenda.Cartao
                    LancamentoDados.Modulo = ModuloSistema.CARTAO
            End Select

            If Abertura.VerificaCaixaAberto(9997) = False Then
                Abertura.CodigoOperadorAbertura = 9997
                Abertura.NomeOperadorAbertura = "GW AUTO ATENDIMENTO"
                Abertura.NomeCompletoOperadorAbertura = "GW AUTO ATENDIMENTO"
                Abertura.GravaAberturaCaixa(9997)
            End If

            cadastro.FormasRecebimento.IdLoja = licenca.Cliente(0).DadosFiscais.Idloja
            ' Any overpayment becomes the repique: payments of 60 and 50 against a total of 100
            ' give 10, which goes only on the first receipt because the field is reset to 0 after
            ' each write.
            Dim repique As Double = dadosPagamento.Sum(Function(p) p.valor) - CDbl(dtVendas.Rows(0)("total_com_servico"))
            If repique > 0 Then Recebimento.Repique = repique
            For Each item In dadosPagamento

                ' Checked per payment inside the loop, so receipts for earlier payments are
                ' already written when a later one lacks its transaction code.
                If String.IsNullOrEmpty(item.tef_CodigoRedeAutorizada) Then Throw New Exception("Numero da transação é inválido!")
                cadastro.FormasRecebimento.Tipo = "CREDITO"
                cadastro.FormasRecebimento.Descricao = "PAGAMENTO ONLINE"

                ' Resolves the payment method per item in the same way as the single-payment
                ' overload, because items may carry different integration codes.
                If String.IsNullOrEmpty(item.integracao_codigo_pagamento) Then
                    If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then
                        cadastro.FormasRecebimento.GravarFormasRecebimento(0)
                        If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then Throw New Exception("erro ao consultar a forma de recebimento")
                    End If
                Else
                    cadastro.FormasRecebimento.IntegracaoCodigo = item.integracao_codigo_pagamento
                    If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.CODIGO_APP_EXTERNO) = False Then
                        If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then
                            cadastro.FormasRecebimento.GravarFormasRecebimento(0)
                            If cadastro.FormasRecebimento.CarregaVariaveisFormaRecebimento(OpcaoConsultaFormaRecebimentoEnum.DESCRICAO) = False Then Throw New Exception("erro ao consultar a forma de recebimento")
                        End If
                    End If
                End If
                Recebimento.IdCadastro = cadastro.FormasRecebimento.IdFormaRecebimento
                Recebimento.Valor = item.valor
                Recebimento.TransacaoId = item.tef_CodigoRedeAutorizada
                GravaRecebimentoCaixa(False)
                Recebimento.Repique = 0
            Next

            Try
                fiscal.EmitirCupom(licenca.Cliente(0).DadosFiscais.Idloja, modulo, numeroPedido, mesaCartao, 9997, "GW AUTO ATENDIMENTO")
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GeralDll)
            End Try

            ConcluiBaixa(9997)
            GravaNumeroPessoas(False)
            ' Runs only after the order is concluded, so the pass is recorded only once the
            ' settlement itself has succeeded.
            CatracaGravacao(mesaCartao)

            Try
                EditaSetorEstoqueVenda(0, numeroPedido)
                FechamentoCaixa.Aberttura = Abertura
                FechamentoCaixa.IdLoja = licenca.Cliente(0).DadosFiscais.Idloja
                FechamentoCaixa.BaixaEstoque(numeroPedido, OperadorEstoqueEnum.IdOperador, OperacaoEstoqueEnum.AumentaEstoque)
            Catch ex As Exception
                utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GeralDll)
            End Try

            Return New GwEnum.Retorno.Geral With {.status = TipoRetornoApi.sucesso, .msg = "ok"}
        Catch ex As Exception
            Return New GwEnum.Retorno.Geral With {.status = TipoRetornoApi.erro, .msg = ex.Message}
        End Try
    End Function
    ''' <summary>
    ''' Posts idloja, motivo_exclusao and numero_pedido as JSON to /AutoAtendimento/CancelarPedido
    ''' and throws when the HTTP status is not OK (with the transport error) or when the returned
    ''' status is erro (with the server message).
    ''' </summary>
    Public Sub LinkPedidoCancelaPagamento(idLoja As Long, numeroPedido As Long, motivo As String)

        Try
            Inicializar()

            Dim dadosVenda As New GwOffice.Models.gw_vendas_integracao
            With dadosVenda
                .idloja = idLoja
                .motivo_exclusao = motivo
                .numero_pedido = numeroPedido
            End With

            Dim rest As New RestSharp.RestRequest(RestSharp.Method.POST)
            rest.AddParameter("application/json", JsonConvert.SerializeObject(dadosVenda, Formatting.Indented), RestSharp.ParameterType.RequestBody)

            Dim rep = utilitarios.WebService(Urls.UrlProvedorBase & "/AutoAtendimento/CancelarPedido", rest)
            If rep.StatusCode = Net.HttpStatusCode.OK Then
                Dim jsonRetorno = JsonConvert.DeserializeObject(Of Retorno.Geral)(rep.Content)
                If jsonRetorno.status = TipoRetornoApi.erro Then Throw New Exception(jsonRetorno.msg)
            Else
                Throw New Exception(rep.ErrorMessage)
            End If

        Catch ex As Exception
            ' Rethrows with the original stack, so the caller handles every failure.
            Throw
        End Try
    End Sub
#End Region
#Region "link pedido"
    ''' <summary>
    ''' Asks the provider dashboard for the store's link orders in the date range and returns an
    ''' empty MeusPedidos when there is no response or the status is not OK.
    ''' </summary>
    Public Function GetPedidosLink(idLoja As Long, dataInicial As Date, dataFinal As Date) As GwUtil.Model.MeusPedidos
        Try
            Dim rest As New RestRequest(Method.POST)
            Dim dados As New GwEnum.Requisicoes.LinkPedido
            Dim retOferta As New GwUtil.Model.MeusPedidos
            Inicializar()
            ' Widens the range to whole days, so a start at 14:30 becomes 00:00:00 and an end at
            ' 09:00 becomes 23:59:59 of the same day; the string built here is converted back to
            ' Date implicitly.
            dataInicial = dataInicial.Date & " 00:00:00"
            dataFinal = dataFinal.Date & " 23:59:59"
            With dados
                .idloja = idLoja
                .data_inicial = utilitarios.FormataDataHoraMysql(dataInicial)
                .data_final = utilitarios.FormataDataHoraMysql(dataFinal)
            End With

            rest.AddParameter("application/json", JsonConvert.SerializeObject(dados, Formatting.Indented), ParameterType.RequestBody)
            Dim req = utilitarios.WebService(Urls.UrlProvedorBase & "/Dashboard/GetPedidos", rest)
            If Not IsNothing(req) Then
                If req.StatusCode = HttpStatusCode.OK Then
                    retOferta = JsonConvert.DeserializeObject(Of GwUtil.Model.MeusPedidos)(req.Content)
                End If
            End If

            Return retOferta
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region
#Region "balanca"
    ''' <summary>
    ''' True when the comanda (the mesa column) already has a live, unsettled, finalized line for
    ''' the product; the query does not filter by store.
    ''' </summary>
    Public Function ProdutoBalancaJaLancado(numeroComanda As Long, codigoProduto As Long) As Boolean
        Try
            Inicializar()
            Dim dt As DataTable = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_vendas where excluido=0 and baixa=0 and pedido_finalizado = 1 And mesa ='" & numeroComanda & "' and codigo_produto='" & codigoProduto & "'")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns normally when the product exists and is not blocked; otherwise it throws, and a
    ''' blocked product's message carries its reason, the blocking operator and the date.
    ''' </summary>
    Public Sub AutoAtendimentoValidacaoBalcao(codigoProduto As Long, idLoja As Long)
        Try
            Inicializar()
            If codigoProduto <= 0 Then Throw New Exception("Código produto inválido!")
            If idLoja <= 0 Then Throw New Exception("id loja inválido!")

            cadastro.Produtos.IdLoja = idLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = codigoProduto

            ' The lookup runs against the local database connection.
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(CytaRio.TipoConexaoBancoDados.Local, True, True, False, False, "", False) = False Then Throw New Exception("Código " & codigoProduto & " não foi encontrado!")
            If cadastro.Produtos.DadosGerais.Bloqueado Then Throw New Exception("Produto " & cadastro.Produtos.DadosGerais.DescricaoProduto & " bloqueado!" & vbCrLf & "Motivo: " & cadastro.Produtos.DadosGerais.BloqueadoMotivo & vbCrLf & "Operador: " & cadastro.Produtos.DadosGerais.BloqueadoNomeOperador & vbCrLf & "Data: " & cadastro.Produtos.DadosGerais.BloqueadoData)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region
#Region "bi"
    ''' <summary>
    ''' Exports BI data per store listed in BiLojas, separated by semicolons and trimmed, and keeps
    ''' the next day to export in the INI key SERVIDOR/BI so each run resumes where the last one
    ''' stopped.
    ''' </summary>
    Public Sub ExportacaoBi()
        Try

            Dim dtInicial As Date = Date.Now
            Dim CarregandoImagemProdutos As Boolean = True
            Inicializar()
            ' Does nothing unless the export is enabled and at least one store is configured.
            If configuracao.Geral.BiHabitadoExportacao = False Then Return
            If String.IsNullOrEmpty(configuracao.Geral.BiLojas) Then Return

            Dim dadosBi As String() = Split(configuracao.Geral.BiLojas, ";")

            utilitarios.CriaPastaPadraoSistema()

            ' With no date stored yet, the export catches up from the first day of the current
            ' month.
            If Not IsDate(utilitarios.LeArquivoINI("", "SERVIDOR", "BI")) Then
                ' Built as day/month/year text and converted implicitly to Date.
                dtInicial = "01/" & dtInicial.Month & "/" & dtInicial.Year

                ' The flag only ends the day loop: with today as the 5th, days 1 to 4 are
                ' exported, the date steps to the 5th, the loop stops and the date returns to the
                ' 4th, which is then stored.
                While CarregandoImagemProdutos
                    Try

                        If String.IsNullOrEmpty(configuracao.Geral.BiLojas) = False Then
                            For Each item As String In dadosBi
                                Try
                                    item = Trim(item)
                                    ' A failing store is logged and the remaining stores are still
                                    ' exported for that day.
                                    ExportacaoBi(item, dtInicial, ";")
                                Catch ex As Exception
                                    utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GeralDll)
                                End Try
                            Next
                            dtInicial = dtInicial.AddDays(1)
                            If dtInicial.Date >= Date.Now.Date Then
                                CarregandoImagemProdutos = False
                                dtInicial = dtInicial.AddDays(-1)
                            End If
                        End If
                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GeralDll)
                    End Try
                End While
            Else
                ' With a stored date, at most one day is exported per run, and only while that
                ' date is before today.
                dtInicial = utilitarios.LeArquivoINI("", "SERVIDOR", "BI")
                For Each item As String In dadosBi
                    Try
                        If dtInicial.Date < Date.Now.Date Then
                            item = Trim(item)
                            ExportacaoBi(item, dtInicial, ";")
                        End If
                    Catch ex As Exception
                        utilitarios.GravaErroGeral(ex, CytaRio.ModuloSistema.GeralDll)
                    End Try
                Next

                ' The date advances only after an export, so a stored date of today or later stays
                ' until the day has passed.
                If dtInicial.Date < Date.Now.Date Then dtInicial = dtInicial.AddDays(1)
            End If

            ' Only the date part is stored, and it is read back as the resume point on the next
            ' run.
            utilitarios.GravaArquivoINI("", "SERVIDOR", "BI", dtInicial.Date)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region
End Class
