' Records delivery orders from an app or web channel in local MySQL tables and tells a remote
' service when a club-app order has been paid. DeliveryGravaProdutoVersaoAntiga writes one item
' row per call from the shared LancamentoDados state, together with the product and client it
' loads into cadastro. The payment and settlement routines take a
' cls_recebimento_pagamento_delivery and follow the same pattern: find the row for the store and
' order number, insert a bare row if none exists, read it back, then fill it with one UPDATE. Each
' routine calls Inicializar and reads licenca.Cliente(0) for the store and register, and the
' payment and settlement routines also read Abertura for the movement date.
' DeliveryBaixaPedidoAppClube looks up the sale's integration locator and posts it to the remote
' endpoint.
Imports System.Data.OleDb
Imports GwEnum.Retorno
Imports Newtonsoft.Json
Imports RestSharp
Imports Newtonsoft.Json.Linq
Imports GwEnum

Partial Public Class Vendas

    ''' <summary>
    ''' Writes one order item for a delivery order. The caller must fill LancamentoDados first,
    ''' including quantity, price, discount, surcharge, attendant and identifiers. The pizza, combo
    ''' and add-on ids are written unchanged into their own columns, so a multi-part item is stored
    ''' as several calls that share these ids. The row is created in two steps: a minimal INSERT
    ''' keyed by store, app order id, channel and integration guid, then a lookup of that id and one
    ''' UPDATE that sets every other column.
    ''' </summary>
    Public Function DeliveryGravaProdutoVersaoAntiga(ByVal idPizzaMaster As Integer, ByVal idPizzaPedacos As Integer, ByVal pedadosPizza As Integer, ByVal itemPizzaTag As Boolean, id_pizza_adicional As Integer, id_adicional_inteiro_master As Integer, id_adicional_inteiro_filho As Integer, ByVal idComboPrincipal As Integer, ByVal idComboMontagem As Integer) As Boolean
        Try

            Inicializar()

            Dim dt As New DataTable

            Dim setor = ""

            Dim blnEnviarCozinha As Integer = 0

            ' All five identifiers must be set before anything is written. A zero, negative or
            ' empty value throws before any table is touched.
            If LancamentoDados.CodigoCliente <= 0 Then Throw New Exception("Código do cliente não informado!")

            If LancamentoDados.CodigoProduto <= 0 Then Throw New Exception("Código do produto não informado!")

            If LancamentoDados.NumeroPedido <= 0 Then Throw New Exception("Numero do pedido não informado!")

            If LancamentoDados.NumeroControleDelivery <= 0 Then Throw New Exception("Numero do controle não informado!")

            If LancamentoDados.IdPedidoIdentificacao = "" Then Throw New Exception("Numero do pedido App não foi identificado!")

            ' Product codes 10000 and 10001 are reported as recorded even though nothing is
            ' inserted for them.
            If LancamentoDados.CodigoProduto = 10000 Or LancamentoDados.CodigoProduto = 10001 Then Return True

            ' A scheduled order keeps whatever InicioPreparoPedido the caller set. Any other order
            ' gets the server's current time, which is later written to datahora_preparo.
            If LancamentoDados.PedidoAgendado = False Then
                LancamentoDados.InicioPreparoPedido = utilitarios.DataHoraServidor
            End If

            ' Loading the product fills cadastro.Produtos.DadosGerais. The UPDATE later reads
            ' description, sale unit, print location, group, subgroup and the four account plans
            ' from there, so this load must come first.
            cadastro.Produtos.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Produtos.DadosGerais.CodigoProduto = LancamentoDados.CodigoProduto
            If cadastro.Produtos.PesquisaProdutoVendaPeloCodigoProduto(, True, False, False, False, "", False) = False Then
                Throw New Exception("Código: " & LancamentoDados.CodigoProduto & " Não cadastrado!")
            End If

            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = LancamentoDados.CodigoCliente

            ' The client load fills the active phone, address and full name that the UPDATE copies
            ' into the item row.
            If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) = False Then
                Throw New Exception("Não foi possível carregar os dados do cliente!")
            End If

            ' For example, Quantidade 2 and PrecoVenda 12.50 give SubTotal 25.00. With Acrescimo
            ' 3.00 and Desconto 1.00, Total becomes 27.00.
            LancamentoDados.SubTotal = LancamentoDados.Quantidade * LancamentoDados.PrecoVenda
            LancamentoDados.Total = (LancamentoDados.SubTotal + LancamentoDados.Acrescimo) - LancamentoDados.Desconto

            ' An invalid CPF/CNPJ does not reject the item. It is blanked, and the row is stored
            ' with an empty cpf_cnpj.
            If LancamentoDados.CpfCnpj <> "" Then

                If utilitarios.ValidacaoCPFCNPJ(LancamentoDados.CpfCnpj) = False Then
                    LancamentoDados.CpfCnpj = ""
                End If

            End If

            If LancamentoDados.TipoProduto = TipoProdutoVenda.PIZZA Then
                blnEnviarCozinha = 1
            End If

            ' The sales-sector enum name has its underscores replaced by spaces, so a member named
            ' A_B becomes "A B". The same text is used in the insert key, the lookup and the
            ' setor_venda and app_web columns, so all of them must agree.
            setor = Replace(LancamentoDados.SetorLancamentoPedido.ToString, "_", " ")

            ' Several items of the same app order share this key, so each call inserts its own
            ' row. The lookup below orders by id descending and takes one row, which picks the row
            ' just inserted.
            Dim sql = "insert into gw_pedidodelivery_local (idloja,numero_pedido_app,app_web,integracao_guid) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "',@numero_pedido_app,'" & setor & "',@integracao_guid)"

            utilitarios.ExecutaConsulta(sql, {New MySql.Data.MySqlClient.MySqlParameter("@numero_pedido_app", If(LancamentoDados.IdPedidoIdentificacao, "")), New MySql.Data.MySqlClient.MySqlParameter("@integracao_guid", If(LancamentoDados.IntegracaoGuid, ""))}, "", "evrafen")

            ' Null identifiers are sent as empty strings, the same as in the INSERT, so the lookup
            ' matches what was stored.
            dt = utilitarios.ExecutaConsulta("select id from gw_pedidodelivery_local where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido_app=@numero_pedido_app and app_web='" & setor & "' and integracao_guid=@integracao_guid order by id desc limit 0,1",
                                             {New MySql.Data.MySqlClient.MySqlParameter("@numero_pedido_app", If(LancamentoDados.IdPedidoIdentificacao, "")), New MySql.Data.MySqlClient.MySqlParameter("@integracao_guid", If(LancamentoDados.IntegracaoGuid, ""))}, "", "evrafen")

            ' If the row just inserted cannot be read back, the routine stops before the UPDATE
            ' rather than writing to an unknown id.
            If dt.Rows.Count <= 0 Then

                Throw New Exception("Não foi possível obter os dados do registro na gravação!")

            End If

            ' Numbers go through FormataMoedaMysql: quantity with 4 decimals and money with 2.
            ' Free text from the product, client and order is sent as parameters. The item is
            ' stored as finalizado=1 and pedido_web=1, with a zero delivery fee and no online card
            ' payment, and pizza holds 1 or 0 from itemPizzaTag.
            sql = "update gw_pedidodelivery_local set " & _
                "idlojapedido='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'," & _
                "numero_pedido='" & LancamentoDados.NumeroPedido & "'," & _
                "numero_pedido_temp='" & LancamentoDados.NumeroPedido & "'," & _
                "codigo_cliente='" & cadastro.Cliente.CodigoCliente & "'," & _
                "codigo_produto='" & LancamentoDados.CodigoProduto & "'," & _
                "descricao=@descricao," & _
                "qtd='" & utilitarios.FormataMoedaMysql(LancamentoDados.Quantidade, 4, True) & "'," & _
                "total_produto='" & utilitarios.FormataMoedaMysql(LancamentoDados.Total, 2, True) & "'," & _
                "obs_produto=@obs_produto," & _
                "datahora_pedido='" & utilitarios.ObterDataHoraPadraoMysql & "'," & _
                "data_pedido='" & utilitarios.ObterDataAtualPadraoMysql & "'," & _
                "codigo_operador='" & LancamentoDados.CodigoAtendente & "'," & _
                "nome_operador=@nome_operador," & _
                "numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," & _
                "datahora_operacao='" & utilitarios.ObterDataHoraPadraoMysql & "'," & _
                "ddd=@ddd," & _
                "telefone=@telefone," & _
                "unitario='" & utilitarios.FormataMoedaMysql(LancamentoDados.PrecoVenda, 2, True) & "'," & _
                "und_venda='" & cadastro.Produtos.DadosGerais.UnidadeVenda & "'," & _
                "local_impressao=@local_impressao," & _
                "grupo=@grupo," & _
                "subgrupo=@subgrupo," & _
                "qtd_pessoas='1',pedido_web=1," & _
                "desconto='" & utilitarios.FormataMoedaMysql(LancamentoDados.Desconto, 2, True) & "'," & _
                "acrescimo='" & utilitarios.FormataMoedaMysql(LancamentoDados.Acrescimo, 2, True) & "'," & _
                "plano1=@plano1," & _
                "plano2=@plano2," & _
                "plano3=@plano3," & _
                "plano4=@plano4," & _
                "numero_controle='" & LancamentoDados.NumeroControleDelivery & "'," & _
                "finalizado=1," & _
                "subtotal='" & utilitarios.FormataMoedaMysql(LancamentoDados.SubTotal, 2, True) & "'," & _
                "nome_cliente=@nome_cliente," & _
                "cpf_cnpj=@cpf_cnpj," & _
                "taxa_entrega='0'," & _
                "setor_venda='" & setor & "'," & _
                "app_web='" & setor & "'," & _
                "cartao_pagamento_online='0'," & _
                "cep=@cep," & _
                "endereco=@endereco," & _
                "numero_end=@numero_end," & _
                "complemento_endereco=@complemento_endereco," & _
                "bairro=@bairro," & _
                "cidade=@cidade," & _
                "estado=@estado," & _
                "modulo='DELIVERY'," & _
                "numero_portal=@numero_portal," & _
                "id_adicional_inteiro_master='" & id_adicional_inteiro_master & "'," & _
                "id_adicional_inteiro_filho='" & id_adicional_inteiro_filho & "'," & _
                "pizza='" & IIf(itemPizzaTag = True, 1, 0) & "'," & _
                "pizza_master='" & idPizzaPedacos & "'," & _
                "id_pizza_master='" & idPizzaMaster & "'," & _
                "pizza_pedaco='" & pedadosPizza & "'," & _
                "id_pizza_adicional='" & id_pizza_adicional & "'," & _
                "combo='" & idComboPrincipal & "'," & _
                "id_combo='" & idComboMontagem & "'," & _
                "entregar_mesa='" & LancamentoDados.EntregarMesa & "'," & _
                "local_pedido=@local_pedido," & _
                "sequencia_app='" & LancamentoDados.NumeroSequenciaPedido & "'," & _
                "integracao_id='" & LancamentoDados.IntegracaoId & "'," & _
                "agendado=" & LancamentoDados.PedidoAgendado & "," & _
                "datahora_preparo='" & utilitarios.FormataDataHoraMysql(LancamentoDados.InicioPreparoPedido) & "'" & _
                " where id='" & dt.Rows(0)("id") & "'"

            ' Any Nothing value is replaced with an empty string. The order note goes through
            ' TrataTextoSemAcentuacaoComLimitador with a limit of 499 before it is stored.
            utilitarios.ExecutaConsulta(sql, {New MySql.Data.MySqlClient.MySqlParameter("@descricao", If(cadastro.Produtos.DadosGerais.DescricaoProduto, "")), New MySql.Data.MySqlClient.MySqlParameter("@obs_produto", If(utilitarios.TrataTextoSemAcentuacaoComLimitador(LancamentoDados.ObservacaoPedido, 499), "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_operador", If(LancamentoDados.NomeAtendente, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@ddd", If(cadastro.Cliente.DddAtivo, "")), New MySql.Data.MySqlClient.MySqlParameter("@telefone", If(cadastro.Cliente.TelefoneAtivo, "")), New MySql.Data.MySqlClient.MySqlParameter("@local_impressao", If(cadastro.Produtos.DadosGerais.LocalImpressao, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@grupo", If(cadastro.Produtos.DadosGerais.Grupo, "")), New MySql.Data.MySqlClient.MySqlParameter("@subgrupo", If(cadastro.Produtos.DadosGerais.SubGrupo, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano1", If(cadastro.Produtos.DadosGerais.PlanoContaVenda1, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@plano2", If(cadastro.Produtos.DadosGerais.PlanoContaVenda2, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano3", If(cadastro.Produtos.DadosGerais.PlanoContaVenda3, "")), New MySql.Data.MySqlClient.MySqlParameter("@plano4", If(cadastro.Produtos.DadosGerais.PlanoContaVenda4, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@nome_cliente", If(cadastro.Cliente.NomeCompleto, "")), New MySql.Data.MySqlClient.MySqlParameter("@cpf_cnpj", If(LancamentoDados.CpfCnpj, "")), New MySql.Data.MySqlClient.MySqlParameter("@cep", If(cadastro.Cliente.EnderecoAtivoCep, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@endereco", If(cadastro.Cliente.EnderecoAtivoEndereco, "")), New MySql.Data.MySqlClient.MySqlParameter("@numero_end", If(cadastro.Cliente.EnderecoAtivoNumero, "")), New MySql.Data.MySqlClient.MySqlParameter("@complemento_endereco", If(cadastro.Cliente.EnderecoAtivoComplemento, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@bairro", If(cadastro.Cliente.EnderecoAtivoBairro, "")), New MySql.Data.MySqlClient.MySqlParameter("@cidade", If(cadastro.Cliente.EnderecoAtivoCidade, "")), New MySql.Data.MySqlClient.MySqlParameter("@estado", If(cadastro.Cliente.EnderecoAtivoEstado, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@numero_portal", If(LancamentoDados.AppNumeroPedido, "")), New MySql.Data.MySqlClient.MySqlParameter("@local_pedido", If(LancamentoDados.LocalPedido, ""))}, "", "evrafen")

            Return True

        Catch ex As Exception

            ' Any failure, whether from validation, a lookup or the database, reaches the caller
            ' as a new Exception that carries only the original message.
            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Keeps one payment header per store and order number. Calling the routine again for the same
    ''' order overwrites that row instead of adding another. Totals, change, delivery time,
    ''' online-card details and pickup flag all come from recebimento, while phone, name and address
    ''' come from the client loaded here.
    ''' </summary>
    Public Function DeliveryGravaPagamentoVersaoAntiga(ByVal recebimento As cls_recebimento_pagamento_delivery) As Boolean
        Try

            Inicializar()

            Dim dt As New DataTable

            ' Both times take nine characters from position 11 of the current date-time string.
            ' With a dd/MM/yyyy HH:mm:ss rendering, that gives the separating space plus HH:mm:ss.
            ' They are read in the same instant, so hora_inicial, hora_final and dif_hora all get
            ' the same value.
            Dim hora_inicial As String = Mid(Date.Now, 11, 9)

            Dim hora_final As String = Mid(Date.Now, 11, 9)

            Dim id = 0

            ' Unlike the item routine, this one reloads the license data before reading the store
            ' id and register number.
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If recebimento.codigo_cliente <= 0 Then
                Throw New Exception("Código do cliente não foi informado!")
            End If

            If recebimento.numero_pedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            cadastro.Cliente.IdLoja = licenca.Cliente(0).DadosFiscais.IdLoja
            cadastro.Cliente.CodigoCliente = recebimento.codigo_cliente

            ' Client data is taken from the registry rather than from recebimento, so the client
            ' code must exist for the store.
            If cadastro.Cliente.CarregaVariavelCliente(GwCadastro.OpcaoPesquisaCliente.CODIGO) = False Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If


            ' Find-or-create: an existing payment row for this order is reused. Otherwise a bare
            ' row is inserted and selected again to obtain its id.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_pagamento_delivery_local where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & recebimento.numero_pedido & "'", , "", "evrafen")

            If dt.Rows.Count > 0 Then
                id = dt.Rows(0)("id")
            Else

                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_pagamento_delivery_local (idloja,numero_pedido) values ('" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & recebimento.numero_pedido & "')", , "", "evrafen")

                dt = utilitarios.RealizaConecaoMysqlDataTable("select id from gw_pagamento_delivery_local where idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_pedido='" & recebimento.numero_pedido & "'", , "", "evrafen")

                ' If the row cannot be found after the insert, the routine throws instead of
                ' updating id 0.
                If dt.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar o registro na tabela pagamento_delivery_local!")
                End If

                id = dt.Rows(0)("id")

            End If

            ' The payment code is fixed at 0 with an empty description, and the method text goes
            ' to tipo_pag and formaweb. data_base comes from Abertura.DataBaseMovimento, so the
            ' register opening must already be loaded. pedido_web, cartao_pagamento_online and
            ' retira_balcao are concatenated without quotes, so their text form must be something
            ' MySQL accepts as a value.
            utilitarios.ExecutaConsulta("update gw_pagamento_delivery_local set " & _
                 "cod_pag='" & 0 & "'," & _
                 "descricao_pag='" & "" & "'," & _
                 "troco='" & utilitarios.FormataMoedaMysql(recebimento.troco, 2, True) & "'," & _
                 "previsao_entrega='" & recebimento.previsao_entrega & "'," & _
                 "codigo_operador='" & recebimento.codigo_operador & "'," & _
                 "nome_operador=@nome_operador," & _
                 "numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "'," & _
                 "tempo_entrega='" & recebimento.tempo_entrega & "'," & _
                 "tipo_pag=@tipo_pag," & _
                 "total_pedido='" & utilitarios.FormataMoedaMysql(recebimento.total_pedido, 2, True) & "'," & _
                 "total_desconto='" & utilitarios.FormataMoedaMysql(recebimento.total_desconto, 2, True) & "'," & _
                 "total_geral='" & utilitarios.FormataMoedaMysql(recebimento.total_geral, 2, True) & "'," & _
                 "taxa_entrega='" & utilitarios.FormataMoedaMysql(recebimento.taxa_entrega, 2, True) & "'," & _
                 "numero_pedido_temp='" & recebimento.numero_pedido & "'," & _
                   "hora_inicial='" & hora_inicial & "'," & _
                   "hora_final='" & hora_final & "'," & _
                 "dif_hora='" & hora_inicial & "'," & _
                 "data_operacao='" & utilitarios.ObterDataHoraPadraoMysql & "'," & _
                 "data_delivery='" & utilitarios.ObterDataHoraPadraoMysql & "'," & _
                 "data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "'," & _
                 "codigo_cliente='" & cadastro.Cliente.CodigoCliente & "'," & _
                 "idlojaentrega='" & licenca.Cliente(0).DadosFiscais.IdLoja & "'," & _
                  "numero_pedido_alterado='" & recebimento.numero_pedido & "'," & _
                  "ddd=@ddd," & _
                  "telefone=@telefone," & _
                  "pedido_web=" & recebimento.pedido_web & "," & _
                  "formaweb=@formaweb," & _
                  "obsweb=@obsweb," & _
                  "numero_portal_web=@numero_portal_web," & _
                  "nome_cliente=@nome_cliente," & _
                  "numero_controle='" & recebimento.numero_controle & "'," & _
                  "endereco=@endereco," & _
                  "bairro=@bairro," & _
                  "cidade=@cidade,app_web='" & recebimento.app_web & "'," & _
                  "cartao_pagamento_online=" & recebimento.DadosCartaoCredito.cartao_pagamento_online & "," & _
                  "cartao_nome=@cartao_nome," & _
                  "cartao_validade=@cartao_validade," & _
                  "cartao_datahora='" & utilitarios.FormataDataHoraMysql(recebimento.DadosCartaoCredito.cartao_datahora) & "'," & _
                  "cartao_valor='" & utilitarios.FormataMoedaMysql(recebimento.DadosCartaoCredito.cartao_valor, 2, True) & "'," & _
                  "cartao_ProofOfSale=@cartao_ProofOfSale," & _
                  "cartao_Tid=@cartao_Tid," & _
                  "cartao_AuthorizationCode=@cartao_AuthorizationCode," & _
                  "cartao_PaymentId=@cartao_PaymentId," & _
                  "cartao_ECI=@cartao_ECI," & _
                  "cartao_Status=@cartao_Status," & _
                  "cartao_ReturnCode=@cartao_ReturnCode," & _
                  "cartao_ReturnMessage=@cartao_ReturnMessage," & _
                  "cartao_operadora=@cartao_operadora," & _
                  "cartao_numero=@cartao_numero," & _
                  "retira_balcao=" & recebimento.retira_balcao & _
                  " where id='" & id & "'", {New MySql.Data.MySqlClient.MySqlParameter("@nome_operador", If(recebimento.nome_operador, "")), New MySql.Data.MySqlClient.MySqlParameter("@tipo_pag", If(recebimento.tipo_pag, "")), New MySql.Data.MySqlClient.MySqlParameter("@ddd", If(cadastro.Cliente.DddAtivo, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@telefone", If(cadastro.Cliente.TelefoneAtivo, "")), New MySql.Data.MySqlClient.MySqlParameter("@formaweb", If(recebimento.formaweb, "")), New MySql.Data.MySqlClient.MySqlParameter("@obsweb", If(recebimento.obsweb, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@numero_portal_web", If(recebimento.numero_portal_web, "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_cliente", If(cadastro.Cliente.NomeCompleto, "")), New MySql.Data.MySqlClient.MySqlParameter("@endereco", If(cadastro.Cliente.EnderecoAtivoEndereco, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@bairro", If(cadastro.Cliente.EnderecoAtivoBairro, "")), New MySql.Data.MySqlClient.MySqlParameter("@cidade", If(cadastro.Cliente.EnderecoAtivoCidade, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_nome", If(recebimento.DadosCartaoCredito.cartao_nome, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@cartao_validade", If(recebimento.DadosCartaoCredito.cartao_validade, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_ProofOfSale", If(recebimento.DadosCartaoCredito.cartao_ProofOfSale, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_Tid", If(recebimento.DadosCartaoCredito.cartao_Tid, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@cartao_AuthorizationCode", If(recebimento.DadosCartaoCredito.cartao_AuthorizationCode, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_PaymentId", If(recebimento.DadosCartaoCredito.cartao_PaymentId, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_ECI", If(recebimento.DadosCartaoCredito.cartao_ECI, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@cartao_Status", If(recebimento.DadosCartaoCredito.cartao_Status, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_ReturnCode", If(recebimento.DadosCartaoCredito.cartao_ReturnCode, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_ReturnMessage", If(recebimento.DadosCartaoCredito.cartao_ReturnMessage, "")),
                New MySql.Data.MySqlClient.MySqlParameter("@cartao_operadora", If(recebimento.DadosCartaoCredito.cartao_operadora, "")), New MySql.Data.MySqlClient.MySqlParameter("@cartao_numero", If(recebimento.DadosCartaoCredito.cartao_numero, ""))}, "", "evrafen")

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Settles a delivery order in the cash-receipt table as paid entirely by card, booked to
    ''' operator and attendant 9999. One receipt row is kept per store, register and order, found or
    ''' created the same way as the payment header.
    ''' </summary>
    Public Function DeliveryBaixaAutomaticaVersaoAntiga(ByVal recebimento As cls_recebimento_pagamento_delivery) As Boolean
        Try

            Inicializar()

            Dim dt As New DataTable
            Dim cupom As Integer = 0

            ' The license is reloaded so that the register number used in the receipt key is
            ' current.
            If licenca.ObterDadosLicenca() = False Then
                Throw New Exception("Não foi possível obter os dados da licença!")
            End If

            If recebimento.codigo_cliente <= 0 Then
                Throw New Exception("Código do cliente não foi informado!")
            End If

            If recebimento.numero_pedido <= 0 Then
                Throw New Exception("Numero do pedido não foi informado!")
            End If

            ' Only rows not marked excluido are matched. When duplicates exist, the highest cupom
            ' is used.
            dt = utilitarios.RealizaConecaoMysqlDataTable("select cupom from gw_recebimento_caixa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_pedido='" & recebimento.numero_pedido & "' order by cupom desc limit 0,1", , "", "evrafen")

            If dt.Rows.Count > 0 Then

                cupom = dt.Rows(0)("cupom")

            Else

                ' The bare insert sets only the register, store and order. The re-select can find
                ' it only if the table fills cupom and leaves excluido at 0 for new rows.
                utilitarios.RealizaConecaoMysqlDataTable("insert into gw_recebimento_caixa (numero_caixa,idloja,numero_pedido) values ('" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "','" & licenca.Cliente(0).DadosFiscais.IdLoja & "','" & recebimento.numero_pedido & "')", , "", "evrafen")

                dt = utilitarios.RealizaConecaoMysqlDataTable("select cupom from gw_recebimento_caixa where excluido=0 and idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and numero_caixa='" & licenca.Cliente(0).DadosFiscais.NumeroCaixa & "' and numero_pedido='" & recebimento.numero_pedido & "' order by cupom desc limit 0,1", , "", "evrafen")

                If dt.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível selecionar os dados do cupom!")
                End If

                cupom = dt.Rows(0)("cupom")

            End If


            ' The whole total_geral is booked as card, received, net and their gross counterparts,
            ' while cash, cheque, ticket and other media are 0. For example, total_pedido 40.00
            ' with taxa_entrega 5.00 and total_geral 45.00 gives cartao 45.00, total_produto
            ' 40.00, servico 5.00 and liquido 45.00. The module comes from the shared
            ' LancamentoDados, and period and closing number come from Abertura.
            Dim sql = "update gw_recebimento_caixa set codigo_operador='9999',nome_operador='GW MONITOR',data_base='" & utilitarios.FormataDataMysql(Abertura.DataBaseMovimento) & "',datahora='" & utilitarios.ObterDataHoraPadraoMysql & "',cpf=@cpf,dinheiro='" & 0 & "',cheque=0,cartao='" & utilitarios.FormataMoedaMysql(recebimento.total_geral, 2, True) & "',ticket=0,cortesia=0,pendura=0,total_recebimento='" & utilitarios.FormataMoedaMysql(recebimento.total_geral, 2, True) & "',troco='" & utilitarios.FormataMoedaMysql(recebimento.troco, 2, True) & "',total_produto='" & utilitarios.FormataMoedaMysql(recebimento.total_pedido, 2, True) & "',servico='" & utilitarios.FormataMoedaMysql(recebimento.taxa_entrega, 2, True) & "',desconto=0,liquido='" & utilitarios.FormataMoedaMysql(recebimento.total_geral, 2, True) & "',numero_abertura='" & Abertura.NumeroFechamento & "',fechado=0,modulo='" & LancamentoDados.Modulo.ToString & "',periodo='" & Abertura.Periodo.ToString & "',codigo_atendente='9999',nome_atendente='GW MONITOR',dinheiro_bruto=0,cheque_bruto=0,cartao_bruto='" & utilitarios.FormataMoedaMysql(recebimento.total_geral, 2, True) & "',total_recebimento_bruto='" & utilitarios.FormataMoedaMysql(recebimento.total_geral, 2, True) & "',total_produto_bruto='" & utilitarios.FormataMoedaMysql(recebimento.total_pedido, 2, True) & "',liquido_bruto='" & utilitarios.FormataMoedaMysql(recebimento.total_geral, 2, True) & "',codigo_cliente='" & recebimento.codigo_cliente & "',nome_cliente=@nome_cliente,pedido_web=1,numero_portal_web=@numero_portal_web,app_web='" & recebimento.app_web & "',cartao_pagamento_online=1 where cupom='" & cupom & "'"

            ' Name, CPF and portal number are sent as parameters, with any Nothing value replaced
            ' by an empty string.
            utilitarios.ExecutaConsulta(sql, {New MySql.Data.MySqlClient.MySqlParameter("@cpf", If(recebimento.cpfCnpj, "")), New MySql.Data.MySqlClient.MySqlParameter("@nome_cliente", If(recebimento.nome_operador, "")), New MySql.Data.MySqlClient.MySqlParameter("@numero_portal_web", If(recebimento.numero_portal_web, ""))}, "", "evrafen")

            Return True

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Tells the remote self-service endpoint that a club-app delivery order has been paid, using
    ''' the integration locator saved on the sale rather than the local order number.
    ''' </summary>
    Public Sub DeliveryBaixaPedidoAppClube(ByVal numeroPedido As Long, ByVal codigoCliente As Long, ByVal modulo As ModuloSistema)

        Try

            ' Calls from any module other than delivery return silently, before the arguments are
            ' checked.
            If modulo <> ModuloSistema.DELIVERY Then Exit Sub

            If numeroPedido <= 0 Then Throw New Exception("Numero do pedido inválido!")

            If codigoCliente <= 0 Then Throw New Exception("Código de cliente inválido!")

            Inicializar()

            ' Only a non-deleted sale of app type CLUBE for this store, order and client
            ' qualifies, and only the first match is used.
            Dim dt = utilitarios.RealizaConecaoMysqlDataTable("select integracao_localizador from gw_vendas where " &
                                                     "excluido=0 and " &
                                                     "idloja='" & licenca.Cliente(0).DadosFiscais.IdLoja & "' and " &
                                                     "numero_pedido='" & numeroPedido & "' and " &
                                                     "codigo_cliente='" & codigoCliente & "' and " &
                                                     "tipo_app='CLUBE' limit 0,1", , "", "evrafen")

            ' A missing sale, a non-numeric locator, or a locator of zero or less means there is
            ' nothing to notify, so the routine returns without error.
            If dt.Rows.Count <= 0 Then Exit Sub

            If IsNumeric(dt.Rows(0)("integracao_localizador")) = False Then Exit Sub

            If CLng(dt.Rows(0)("integracao_localizador")) <= 0 Then Exit Sub

            ' The request carries the store id and the integration locator in its numero_pedido
            ' field.
            Dim requisicao As New GwEnum.Requisicoes.BaixaPedidoEpp() With
                {
                    .idloja = licenca.Cliente(0).DadosFiscais.IdLoja,
                    .numero_pedido = dt.Rows(0)("integracao_localizador")
                }

            Dim body As New RestRequest(Method.POST)

            ' The request is serialized with indentation and attached as the JSON request body.
            body.AddParameter("application/json", JsonConvert.SerializeObject(requisicao, Formatting.Indented), ParameterType.RequestBody)

            ' The endpoint path is appended to Urls.UrlProvedorBase.
            Dim retorno = utilitarios.WebService(Urls.UrlProvedorBase & "/AutoAtendimento/PagamentoPdv", body, 0, False)

            ' Success requires both HTTP 200 and a deserialized Geral whose status is Sucesso. Any
            ' other outcome throws with the raw response content as the message.
            If retorno.StatusCode = 200 Then

                Dim objRetorno As Geral = JsonConvert.DeserializeObject(Of Geral)(retorno.Content)

                If objRetorno.status <> RetornoX.StatusRetornoX.Sucesso Then Throw New Exception(retorno.Content)

            Else

                Throw New Exception(retorno.Content)

            End If

        Catch ex As Exception

            ' Validation, database and remote failures all propagate to the caller; none are
            ' swallowed here.
            Throw ex

        End Try

    End Sub
End Class
