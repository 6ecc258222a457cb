' Manages a store's loyalty points across MySQL and the loyalty app. Every query goes through
' Consulta and every app call through App, and each public operation leaves its outcome in
' gwResponseJson. Falha replaces that object with just a message and returns False, while App
' fills it from the app's answer. A credit is inserted first, and afterwards every pending credit
' is sent and cleared once accepted; a voucher, in contrast, is redeemed in the app first and only
' then recorded here as a debit. Deletions set excluido=1 instead of removing rows, and the
' balance counts only rows where excluido=0.
Imports MySql.Data.MySqlClient
Imports GwFidelidadeDll.Models

Namespace Classes

    ''' <summary>
    ''' The loyalty program of a store. Settings come from mirevel, points are kept in gw_fidelidade
    ''' (credits wait there with envio_pendente=1 to be sent to the loyalty app) and customers are
    ''' found in gw_clientes. Registering customers, crediting points and redeeming vouchers happen
    ''' in the loyalty app at [URLS] FIDELIDADE of Gwconfig.ini: without it those calls fail and say
    ''' so in gwResponseJson.mensagem (credits stay pending).
    ''' </summary>
    Public Class Cls_fidelidade

        ''' <summary>
        ''' App reports this through Falha, whereas EnviaCreditosPendentes returns quietly and
        ''' leaves the credits pending.
        ''' </summary>
        Private Const SemAppFidelidade As String = "O aplicativo de fidelidade não está configurado neste computador."

        ''' <summary>
        ''' The single helper for database queries, API calls and table-to-list conversion; every
        ''' method here reaches MySQL and the app through it.
        ''' </summary>
        Private ReadOnly utilitarios As New CytaRio.Funcoes

        ''' <summary>
        ''' Replaced by a fresh object on each ObterConfigFidelidade call, so it holds the settings
        ''' of the last store loaded.
        ''' </summary>
        Public Property config As New cls_Config_Fidelidade
        ''' <summary>
        ''' The result channel of the class. Callers read it after a call, and each operation
        ''' replaces it, so a value from an earlier call is lost once another runs.
        ''' </summary>
        Public Property gwResponseJson As New GwResponseJson

        ''' <summary>
        ''' Used for SELECT, UPDATE and INSERT alike; for the latter two the returned table is
        ''' ignored. Variable values always go in as parameters.
        ''' </summary>
        Private Function Consulta(sql As String, ParamArray parametros() As MySqlParameter) As DataTable
            Return utilitarios.ExecutaConsulta(sql, parametros)
        End Function

        ''' <summary>
        ''' Lets every guard be written as Return Falha(...): gwResponseJson then holds only the
        ''' message, and the caller gets False.
        ''' </summary>
        Private Function Falha(mensagem As String) As Boolean
            gwResponseJson = New GwResponseJson With {.mensagem = mensagem}
            Return False
        End Function

        ''' <summary>Posts dados to rota of the loyalty app; its answer fills gwResponseJson. False when it refuses.</summary>
        Private Function App(rota As String, dados As Object) As Boolean
            ' With no address configured, the call fails without touching the network.
            If GwEnum.Urls.UrlFidelidade = "" Then Return Falha(SemAppFidelidade)
            Try
                ' A new object is handed to ChamarApi to fill, so the result reflects this answer.
                gwResponseJson = New GwResponseJson
                ' Success means a StatusCode of exactly 200; any other code, 201 included, returns
                ' False. A thrown error, including one from a missing or non-numeric StatusCode,
                ' goes to Falha.
                Return CInt(utilitarios.ChamarApi(GwEnum.Urls.UrlFidelidade & rota, gwResponseJson, dados)("StatusCode")) = 200
            Catch ex As Exception
                Return Falha(ex.Message)
            End Try
        End Function

        ''' <summary>Sends the credits waiting in gw_fidelidade to the loyalty app; each one taken keeps the points it gave.</summary>
        Private Sub EnviaCreditosPendentes()
            ' Without the app, credits keep envio_pendente=1, and the next AdicionarCredito picks
            ' them up once the address is configured.
            If GwEnum.Urls.UrlFidelidade = "" Then Return
            ' Deleted rows and debits are never selected. Each pending credit is posted on its
            ' own, and since App catches its own errors, one refusal does not stop the rest.
            For Each c As DataRow In Consulta("SELECT id, idloja, cpf_cnpj_cliente, valor_compra, numero_pedido FROM gw_fidelidade " &
                                              "WHERE envio_pendente=1 AND excluido=0 AND tipo_operacao='CREDITO'").Rows
                If App("/creditos", New With {.idLoja = c("idloja"), .CpfCnpj = c("cpf_cnpj_cliente"), .ValorCompra = c("valor_compra"), .NumeroNotaFiscal = c("numero_pedido")}) Then
                    ' Only an accepted credit is cleared, and its points are overwritten with the
                    ' app's gwResponseJson.pontos. A refused credit stays pending for the next
                    ' run.
                    Consulta("UPDATE gw_fidelidade SET envio_pendente=0, pontos_cashback_credito=@pontos WHERE id=@id",
                             New MySqlParameter("@pontos", gwResponseJson.pontos), New MySqlParameter("@id", c("id")))
                End If
            Next
        End Sub

        ''' <summary>Loads the settings of the store (the first store when idLoja is 0).</summary>
        Public Sub ObterConfigFidelidade(Optional idLoja As Long = 0)
            Dim sql As String = "SELECT fidelidade_ativo, fidelidade_gerar_credito_auto, fidelidade_base_calculo FROM mirevel"
            ' An idLoja of 0 or less takes the lowest idloja; any other value reads that store
            ' only. For example, idLoja 7 queries WHERE idloja=7.
            Dim dt = If(idLoja > 0, Consulta(sql & " WHERE idloja=@idloja LIMIT 1", New MySqlParameter("@idloja", idLoja)), Consulta(sql & " ORDER BY idloja LIMIT 1"))
            ' Reset before the row is checked, so a store with no row leaves a new default config
            ' rather than the previous store's settings.
            config = New cls_Config_Fidelidade
            If dt.Rows.Count = 0 Then Return
            Dim linha = dt.Rows(0)
            ' NULL or 0 gives False, and any other number gives True; for example, 2 counts as
            ' active.
            config.fidelidade_ativo = Not IsDBNull(linha("fidelidade_ativo")) AndAlso CInt(linha("fidelidade_ativo")) <> 0
            config.fidelidade_gerar_credito_auto = Not IsDBNull(linha("fidelidade_gerar_credito_auto")) AndAlso CInt(linha("fidelidade_gerar_credito_auto")) <> 0
            ' NULL becomes an empty string, never Nothing.
            config.fidelidade_baseCalculo = If(IsDBNull(linha("fidelidade_base_calculo")), "", linha("fidelidade_base_calculo").ToString())
        End Sub

        Public Sub CarregarConfig()
            ' Same as ObterConfigFidelidade with no store, so it loads the store with the lowest
            ' idloja.
            ObterConfigFidelidade()
        End Sub

        Public Function HabilitadoFidelidade(idLoja As Long) As Boolean
            ' Reloads config as a side effect, so after this call config belongs to idLoja.
            ObterConfigFidelidade(idLoja)
            Return config.fidelidade_ativo
        End Function

        ''' <summary>The payment rows (gw_caixa_detalha) of an id.</summary>
        Public Function GetIdPagamento(idPagamento As Object) As List(Of GwOffice.Models.gw_caixa_detalha)
            ' Numeric input is converted and non-numeric input queries id 0. For example, "15"
            ' finds id 15, while "abc" searches for id 0.
            Dim dt = Consulta("SELECT * FROM gw_caixa_detalha WHERE id=@id", New MySqlParameter("@id", If(IsNumeric(idPagamento), CLng(idPagamento), 0)))
            Return utilitarios.ConvertDataTableToListObject(Of GwOffice.Models.gw_caixa_detalha)(dt)
        End Function

        ''' <summary>The point balance of cliente.CpfCnpj (credits less debits not deleted) in gwResponseJson.pontos.</summary>
        Public Function ConsultarSaldo(cliente As GwClienteModel) As Boolean
            If cliente Is Nothing OrElse String.IsNullOrWhiteSpace(cliente.CpfCnpj) Then Return Falha("CPF/CNPJ do cliente não informado!")
            ' Sums over every store, since there is no idloja filter, and IFNULL turns the NULL of
            ' an empty SUM into 0. For example, credits of 50 and 30 with a debit of 20 give 60,
            ' and a customer with no rows gives 0.
            Dim dt = Consulta("SELECT IFNULL(SUM(pontos_cashback_credito),0) - IFNULL(SUM(pontos_cashback_debito),0) FROM gw_fidelidade WHERE excluido=0 AND cpf_cnpj_cliente=@cpf",
                              New MySqlParameter("@cpf", cliente.CpfCnpj.Trim()))
            ' CpfCnpj is echoed back untrimmed, exactly as given, although the query used the
            ' trimmed value.
            gwResponseJson = New GwResponseJson With {.CpfCnpj = cliente.CpfCnpj, .pontos = If(dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)), 0D, CDec(dt.Rows(0)(0)))}
            Return True
        End Function

        ''' <summary>Finds the customer of cliente.CpfCnpj in gw_clientes and puts the data in gwResponseJson.</summary>
        Public Function ConsultarCliente(cliente As GwClienteModel) As Boolean
            If cliente Is Nothing OrElse String.IsNullOrWhiteSpace(cliente.CpfCnpj) Then Return Falha("CPF/CNPJ do cliente não informado!")
            ' Matches column cpf against the trimmed value and takes the newest row by id when
            ' there are several.
            Dim dt = Consulta("SELECT * FROM gw_clientes WHERE cpf=@cpf ORDER BY id DESC LIMIT 1", New MySqlParameter("@cpf", cliente.CpfCnpj.Trim()))
            If dt.Rows.Count = 0 Then Return Falha("Cliente não encontrado!")
            Dim c = dt.Rows(0)
            ' A missing column or a NULL value yields an empty string, so changes to the
            ' gw_clientes columns do not make this throw.
            Dim campo = Function(nome As String) If(dt.Columns.Contains(nome) AndAlso Not IsDBNull(c(nome)), c(nome).ToString(), "")
            gwResponseJson = New GwResponseJson With {
                .CpfCnpj = cliente.CpfCnpj.Trim(), .NomeCliente = campo("nome_completo"), .DDD = campo("ddd"), .Telefone = campo("telefone"),
                .Email = campo("email"), .Endereco = campo("endereco"), .Cep = campo("cep"), .Bairro = campo("bairro"),
                .Cidade = campo("cidade"), .Estado = campo("estado")}
            Return True
        End Function

        ''' <summary>Registers the customer in the loyalty app.</summary>
        Public Function CadastrarCliente(cliente As GwClienteModel, atualizar As Boolean) As Boolean
            If cliente Is Nothing Then Return Falha("Cliente não informado!")
            ' The anonymous object takes its member names from cliente, plus Atualizar, and is
            ' posted as it is. An empty CpfCnpj is not checked here and goes on to the app.
            Return App("/clientes", New With {cliente.idLoja, cliente.CpfCnpj, cliente.NomeCliente, cliente.DDD, cliente.Telefone, cliente.Email,
                                              cliente.Endereco, cliente.Cep, cliente.Bairro, cliente.Cidade, cliente.Estado, .Atualizar = atualizar})
        End Function

        ''' <summary>Redeems a voucher of the loyalty app on the sale; its value (gwResponseJson.pontos) is kept as a debit of the voucher.</summary>
        Public Function ValidarVoucher(cliente As GwClienteModel, venda As GwOffice.Models.gw_fidelidade) As Boolean
            If cliente Is Nothing OrElse String.IsNullOrWhiteSpace(cliente.NumVoucher) Then Return Falha("Voucher não informado!")
            If venda Is Nothing Then Return Falha("Venda não informada!")
            ' The app is asked first; if it refuses, nothing is written and False is returned.
            If Not App("/vouchers/resgate", New With {.NumVoucher = cliente.NumVoucher.Trim(), .idLoja = venda.idloja, .NumeroPedido = venda.numero_pedido}) Then Return False
            Try
                ' The debit is recorded as finished and not pending, because the app made the
                ' redemption, and its points come from the app's answer. If this insert fails,
                ' Falha reports it after the app has already redeemed the voucher.
                Consulta("INSERT INTO gw_fidelidade (idloja, nome_fantasia, razao_social, codigo_cliente, nome_completo_cliente, cpf_cnpj_cliente, valor_compra, tipo_operacao, " &
                         "pontos_cashback_debito, numero_voucher, numero_pedido, data_base, datahora_pedido, codigo_atendente, nome_atendente, finalizado, excluido, envio_pendente) " &
                         "VALUES (@idloja, @fantasia, @razao, @cliente, @completo, @cpf, @valor, 'DEBITO', @pontos, @voucher, @pedido, @database, NOW(), @atendente, @nomeAtendente, 1, 0, 0)",
                         New MySqlParameter("@idloja", venda.idloja), New MySqlParameter("@fantasia", If(venda.nome_fantasia, "")),
                         New MySqlParameter("@razao", If(venda.razao_social, "")), New MySqlParameter("@cliente", venda.codigo_cliente),
                         New MySqlParameter("@completo", If(venda.nome_completo_cliente, "")), New MySqlParameter("@cpf", If(venda.cpf_cnpj_cliente, "")),
                         New MySqlParameter("@valor", venda.valor_compra), New MySqlParameter("@pontos", gwResponseJson.pontos),
                         New MySqlParameter("@voucher", cliente.NumVoucher.Trim()), New MySqlParameter("@pedido", venda.numero_pedido),
                         New MySqlParameter("@database", If(venda.data_base = Date.MinValue, CObj(DBNull.Value), venda.data_base)),
                         New MySqlParameter("@atendente", venda.codigo_atendente), New MySqlParameter("@nomeAtendente", If(venda.nome_atendente, "")))
                Return True
            Catch ex As Exception
                Return Falha(ex.Message)
            End Try
        End Function

        ''' <summary>Records the credit of a sale, pending, and sends the pending credits to the loyalty app.</summary>
        Public Function AdicionarCredito(cliente As GwClienteModel, venda As GwOffice.Models.gw_fidelidade) As Boolean
            Try
                ' Inside the Try, so a null venda and any database error both come back as False
                ' with a message.
                If venda Is Nothing Then Return Falha("Venda não informada!")
                ' The credit is written as finished but pending (envio_pendente=1), with the
                ' points the caller computed in venda.pontos_cashback_credito. The app's figure
                ' replaces them when it accepts the credit.
                Consulta("INSERT INTO gw_fidelidade (idloja, nome_fantasia, razao_social, codigo_cliente, nome_cliente, sobrenome_cliente, nome_completo_cliente, cpf_cnpj_cliente, " &
                         "ddd_cliente, telefone_cliente, valor_compra, tipo_operacao, pontos_cashback_credito, numero_pedido, data_base, datahora_pedido, codigo_atendente, nome_atendente, " &
                         "finalizado, excluido, envio_pendente) VALUES (@idloja, @fantasia, @razao, @cliente, @nome, @sobrenome, @completo, @cpf, @ddd, @telefone, @valor, 'CREDITO', " &
                         "@pontos, @pedido, @database, NOW(), @atendente, @nomeAtendente, 1, 0, 1)",
                         New MySqlParameter("@idloja", venda.idloja), New MySqlParameter("@fantasia", If(venda.nome_fantasia, "")),
                         New MySqlParameter("@razao", If(venda.razao_social, "")), New MySqlParameter("@cliente", venda.codigo_cliente),
                         New MySqlParameter("@nome", If(venda.nome_cliente, "")), New MySqlParameter("@sobrenome", If(venda.sobrenome_cliente, "")),
                         New MySqlParameter("@completo", If(venda.nome_completo_cliente, "")), New MySqlParameter("@cpf", If(venda.cpf_cnpj_cliente, "")),
                         New MySqlParameter("@ddd", If(venda.ddd_cliente, "")), New MySqlParameter("@telefone", If(venda.telefone_cliente, "")),
                         New MySqlParameter("@valor", venda.valor_compra), New MySqlParameter("@pontos", venda.pontos_cashback_credito),
                         New MySqlParameter("@pedido", venda.numero_pedido),
                         New MySqlParameter("@database", If(venda.data_base = Date.MinValue, CObj(DBNull.Value), venda.data_base)),
                         New MySqlParameter("@atendente", venda.codigo_atendente), New MySqlParameter("@nomeAtendente", If(venda.nome_atendente, "")))
                ' Set before sending. If any pending credit is then posted, App replaces
                ' gwResponseJson with the app's last answer, and the caller sees that instead.
                gwResponseJson = New GwResponseJson With {.mensagem = "Crédito registrado.", .pontos = venda.pontos_cashback_credito, .CpfCnpj = venda.cpf_cnpj_cliente}
                ' Sends every pending credit, older ones included, not just the one inserted here.
                ' Its failures do not change the True that is returned.
                EnviaCreditosPendentes()
                Return True
            Catch ex As Exception
                Return Falha(ex.Message)
            End Try
        End Function

        ''' <summary>Deletes the points of a voucher (or, without one, of the order of venda).</summary>
        Public Function DeletarCreditos(cliente As GwClienteModel, venda As GwOffice.Models.gw_fidelidade) As Boolean
            Try
                If venda Is Nothing Then Return Falha("Venda não informada!")
                ' A voucher number takes precedence: only rows of that voucher are marked. Without
                ' one, every non-deleted row with the order number is marked, credits and debits
                ' alike, in any store.
                If Not String.IsNullOrEmpty(venda.numero_voucher) Then
                    Consulta("UPDATE gw_fidelidade SET excluido=1, datahora_exclusao=NOW() WHERE excluido=0 AND numero_voucher=@voucher",
                             New MySqlParameter("@voucher", venda.numero_voucher))
                Else
                    Consulta("UPDATE gw_fidelidade SET excluido=1, datahora_exclusao=NOW() WHERE excluido=0 AND numero_pedido=@pedido",
                             New MySqlParameter("@pedido", venda.numero_pedido))
                End If
                Return True
            Catch ex As Exception
                Return Falha(ex.Message)
            End Try
        End Function

        ''' <summary>Deletes the points of a cancelled coupon, with the manager and the reason.</summary>
        Public Function CancelarFidelidade(venda As GwOffice.Models.gw_fidelidade) As Boolean
            Try
                ' Rows are matched by order and store and also set to envio_pendente=1, but
                ' EnviaCreditosPendentes skips rows with excluido=1, so it never sends them. A
                ' null venda throws inside the Try and returns False.
                Consulta("UPDATE gw_fidelidade SET excluido=1, datahora_exclusao=NOW(), motivo_exclusao=@motivo, codigo_gerente=@gerente, nome_gerente=@nomeGerente, envio_pendente=1 " &
                         "WHERE excluido=0 AND numero_pedido=@pedido AND idloja=@idloja",
                         New MySqlParameter("@motivo", If(venda.motivo_exclusao, "")), New MySqlParameter("@gerente", venda.codigo_gerente),
                         New MySqlParameter("@nomeGerente", If(venda.nome_gerente, "")), New MySqlParameter("@pedido", venda.numero_pedido),
                         New MySqlParameter("@idloja", venda.idloja))
                Return True
            Catch ex As Exception
                Return Falha(ex.Message)
            End Try
        End Function

        ''' <summary>Deletes the unfinished loyalty entries of the attendant at the counter when the sale is given up.</summary>
        Public Sub CancelamentoVendaBalcao(idLoja As Long, numeroCaixa As Long, nomeAtendente As String, codigoAtendente As Long)
            ' Only rows with finalizado=0 are affected, and the inserts in this class always write
            ' finalizado=1, so none of their rows are touched. There is no Try here, so a database
            ' error reaches the caller.
            Consulta("UPDATE gw_fidelidade SET excluido=1, datahora_exclusao=NOW(), motivo_exclusao='VENDA BALCAO CANCELADA' " &
                     "WHERE excluido=0 AND finalizado=0 AND idloja=@idloja AND codigo_atendente=@atendente",
                     New MySqlParameter("@idloja", idLoja), New MySqlParameter("@atendente", codigoAtendente))
        End Sub

    End Class

End Namespace
